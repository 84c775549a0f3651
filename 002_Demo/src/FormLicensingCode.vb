''' <summary>
''' A modal dialog for editing a serial key. The caller sets strSerialKey before showing it, and the
''' load handler copies that value into the text box. OK writes the edited text back and returns
''' DialogResult.OK. Cancel returns Cancel and leaves strSerialKey as it was.
''' </summary>
Public Class FormLicensingCode
    Public strSerialKey As String = ""

    Private Sub FormLicensingCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ctlSerialKey.Text = strSerialKey
    End Sub

    Private Sub ctlOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlOK.Click
        strSerialKey = ctlSerialKey.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ctlCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
