''' <summary>
''' Shows the scripting component's build and license expiration date in a licensing window and lets
''' the user activate the component with a serial key. On load it creates one scripting object and
''' one serial-entry dialog, which live as long as the form and are shared by the handlers. Register
''' pre-fills that dialog with a key read from the registry. Only when the dialog returns OK does it
''' pass the entered key to Activate and refresh the expiration label. The link labels open support,
''' mail and sales addresses through the shell's default handler.
''' </summary>
Public Class FormLicensing

    Dim objScripting As AxScript.VBScript
    Dim objFormLicensingSerial As FormLicensingCode

    Private Sub FormLicensing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objScripting = New AxScript.VBScriptClass
        objFormLicensingSerial = New FormLicensingCode

        ctlVersion.Text = objScripting.Build

        UpdateLicensingInfo()
    End Sub

    Private Sub ctlUrlSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlUrlSupport.LinkClicked

        System.Diagnostics.Process.Start("http://www.toolkit-vendor.example/support/axscript")

    End Sub

    Private Sub ctlMailSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlMailSupport.LinkClicked

        System.Diagnostics.Process.Start("mailto:support@toolkit-vendor.example")

    End Sub

    Private Sub ctlUrlOrder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlUrlOrder.LinkClicked

        System.Diagnostics.Process.Start("http://www.toolkit-vendor.example/sales/order#ProductCode=AX006")

    End Sub

    Private Sub ctlUrlSales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlUrlSales.LinkClicked

        System.Diagnostics.Process.Start("http://www.toolkit-vendor.example/sales")

    End Sub

    ''' <summary>
    ''' Reads the expiration date from the component again, so the label is current after loading
    ''' and after each activation.
    ''' </summary>
    Private Sub UpdateLicensingInfo()
        ctlExpirationDate.Text = objScripting.ExpirationDate
    End Sub

    ''' <summary>
    ''' Opens a fixed key under HKEY_LOCAL_MACHINE read-only. If that key is missing, the passed-in
    ''' value is returned unchanged, which is "" from Register. If the key exists without a
    ''' RegistrationKey value, GetValue yields Nothing.
    ''' </summary>
    Private Function GetSerialKey(ByVal strSerial As String) As String
        Dim objkey As Microsoft.Win32.RegistryKey

        objkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\BradeNor\Scripting Toolkit", False)
        If objkey IsNot Nothing Then
            strSerial = objkey.GetValue("RegistrationKey")
            objkey.Close()
        End If

        Return strSerial
    End Function

    Private Sub ctlRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlRegister.Click
        Dim strSerialKey As String = ""

        objFormLicensingSerial.strSerialKey = GetSerialKey(strSerialKey)

        ' The same dialog instance is reused on every click, so its key is overwritten with the
        ' registry value before each showing.
        If objFormLicensingSerial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            objScripting.Activate(objFormLicensingSerial.strSerialKey, 0)
            UpdateLicensingInfo()
        End If
    End Sub

    Private Sub ctlClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlClose.Click
        Me.Close()
    End Sub
End Class
