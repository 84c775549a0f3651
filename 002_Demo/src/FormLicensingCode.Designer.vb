<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicensingCode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ctlOK = New System.Windows.Forms.Button
        Me.ctlCancel = New System.Windows.Forms.Button
        Me.ctlSerialKey = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ctlOK
        '
        Me.ctlOK.Location = New System.Drawing.Point(144, 55)
        Me.ctlOK.Name = "ctlOK"
        Me.ctlOK.Size = New System.Drawing.Size(75, 23)
        Me.ctlOK.TabIndex = 19
        Me.ctlOK.Text = "OK"
        '
        'ctlCancel
        '
        Me.ctlCancel.Location = New System.Drawing.Point(228, 55)
        Me.ctlCancel.Name = "ctlCancel"
        Me.ctlCancel.Size = New System.Drawing.Size(75, 23)
        Me.ctlCancel.TabIndex = 18
        Me.ctlCancel.Text = "Cancel"
        '
        'ctlSerialKey
        '
        Me.ctlSerialKey.Location = New System.Drawing.Point(76, 23)
        Me.ctlSerialKey.Name = "ctlSerialKey"
        Me.ctlSerialKey.Size = New System.Drawing.Size(228, 20)
        Me.ctlSerialKey.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "&Serial Key:"
        '
        'FormLicensingCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 96)
        Me.Controls.Add(Me.ctlOK)
        Me.Controls.Add(Me.ctlCancel)
        Me.Controls.Add(Me.ctlSerialKey)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLicensingCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter Serial Key"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ctlOK As System.Windows.Forms.Button
    Friend WithEvents ctlCancel As System.Windows.Forms.Button
    Friend WithEvents ctlSerialKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
