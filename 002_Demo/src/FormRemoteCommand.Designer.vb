<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRemoteCommand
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ctlView = New System.Windows.Forms.Button
        Me.textLogfile = New System.Windows.Forms.TextBox
        Me.label10 = New System.Windows.Forms.Label
        Me.textStdErr = New System.Windows.Forms.TextBox
        Me.textStdOut = New System.Windows.Forms.TextBox
        Me.textResult = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.textPassword = New System.Windows.Forms.TextBox
        Me.label12 = New System.Windows.Forms.Label
        Me.textTimeout = New System.Windows.Forms.TextBox
        Me.label11 = New System.Windows.Forms.Label
        Me.buttonRun = New System.Windows.Forms.Button
        Me.textUser = New System.Windows.Forms.TextBox
        Me.textCommand = New System.Windows.Forms.TextBox
        Me.textHost = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ctlView)
        Me.GroupBox2.Controls.Add(Me.textLogfile)
        Me.GroupBox2.Controls.Add(Me.label10)
        Me.GroupBox2.Controls.Add(Me.textStdErr)
        Me.GroupBox2.Controls.Add(Me.textStdOut)
        Me.GroupBox2.Controls.Add(Me.textResult)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 207)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(558, 212)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Result"
        '
        'ctlView
        '
        Me.ctlView.Location = New System.Drawing.Point(472, 48)
        Me.ctlView.Name = "ctlView"
        Me.ctlView.Size = New System.Drawing.Size(72, 21)
        Me.ctlView.TabIndex = 4
        Me.ctlView.Text = "&View"
        '
        'textLogfile
        '
        Me.textLogfile.Location = New System.Drawing.Point(122, 48)
        Me.textLogfile.Name = "textLogfile"
        Me.textLogfile.Size = New System.Drawing.Size(344, 20)
        Me.textLogfile.TabIndex = 3
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(16, 51)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(76, 16)
        Me.label10.TabIndex = 2
        Me.label10.Text = "&Logfile:"
        '
        'textStdErr
        '
        Me.textStdErr.Location = New System.Drawing.Point(122, 138)
        Me.textStdErr.Multiline = True
        Me.textStdErr.Name = "textStdErr"
        Me.textStdErr.ReadOnly = True
        Me.textStdErr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textStdErr.Size = New System.Drawing.Size(422, 60)
        Me.textStdErr.TabIndex = 8
        Me.textStdErr.Text = "N/A"
        '
        'textStdOut
        '
        Me.textStdOut.Location = New System.Drawing.Point(122, 72)
        Me.textStdOut.Multiline = True
        Me.textStdOut.Name = "textStdOut"
        Me.textStdOut.ReadOnly = True
        Me.textStdOut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textStdOut.Size = New System.Drawing.Size(422, 60)
        Me.textStdOut.TabIndex = 6
        Me.textStdOut.Text = "N/A"
        '
        'textResult
        '
        Me.textResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textResult.Location = New System.Drawing.Point(122, 24)
        Me.textResult.Name = "textResult"
        Me.textResult.ReadOnly = True
        Me.textResult.Size = New System.Drawing.Size(422, 20)
        Me.textResult.TabIndex = 1
        Me.textResult.Text = "N/A"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 20)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Std&Err:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Std&Out:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "&Result:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textPassword)
        Me.GroupBox1.Controls.Add(Me.label12)
        Me.GroupBox1.Controls.Add(Me.textTimeout)
        Me.GroupBox1.Controls.Add(Me.label11)
        Me.GroupBox1.Controls.Add(Me.buttonRun)
        Me.GroupBox1.Controls.Add(Me.textUser)
        Me.GroupBox1.Controls.Add(Me.textCommand)
        Me.GroupBox1.Controls.Add(Me.textHost)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 185)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Remote Session"
        '
        'textPassword
        '
        Me.textPassword.Location = New System.Drawing.Point(122, 100)
        Me.textPassword.Name = "textPassword"
        Me.textPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textPassword.Size = New System.Drawing.Size(366, 20)
        Me.textPassword.TabIndex = 7
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(16, 104)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(76, 16)
        Me.label12.TabIndex = 6
        Me.label12.Text = "Pass&word:"
        '
        'textTimeout
        '
        Me.textTimeout.Location = New System.Drawing.Point(122, 124)
        Me.textTimeout.Name = "textTimeout"
        Me.textTimeout.Size = New System.Drawing.Size(366, 20)
        Me.textTimeout.TabIndex = 9
        Me.textTimeout.Text = "10000"
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(16, 128)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(104, 16)
        Me.label11.TabIndex = 8
        Me.label11.Text = "Command &Timeout:"
        '
        'buttonRun
        '
        Me.buttonRun.Location = New System.Drawing.Point(122, 150)
        Me.buttonRun.Name = "buttonRun"
        Me.buttonRun.Size = New System.Drawing.Size(366, 22)
        Me.buttonRun.TabIndex = 10
        Me.buttonRun.Text = "&Run Command"
        '
        'textUser
        '
        Me.textUser.Location = New System.Drawing.Point(122, 76)
        Me.textUser.Name = "textUser"
        Me.textUser.Size = New System.Drawing.Size(366, 20)
        Me.textUser.TabIndex = 5
        Me.textUser.Text = "Administrator"
        '
        'textCommand
        '
        Me.textCommand.Location = New System.Drawing.Point(122, 48)
        Me.textCommand.Name = "textCommand"
        Me.textCommand.Size = New System.Drawing.Size(366, 20)
        Me.textCommand.TabIndex = 3
        Me.textCommand.Text = "dir c:\windows"
        '
        'textHost
        '
        Me.textHost.Location = New System.Drawing.Point(122, 24)
        Me.textHost.Name = "textHost"
        Me.textHost.Size = New System.Drawing.Size(366, 20)
        Me.textHost.TabIndex = 1
        Me.textHost.Text = "192.168.31.93"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "&User:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "&Command:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Host:"
        '
        'FormRemoteCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 432)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRemoteCommand"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remote Command Demo - Built with ActiveXperts Scripting Toolkit"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents ctlView As System.Windows.Forms.Button
    Private WithEvents textLogfile As System.Windows.Forms.TextBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents textStdErr As System.Windows.Forms.TextBox
    Friend WithEvents textStdOut As System.Windows.Forms.TextBox
    Friend WithEvents textResult As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents textPassword As System.Windows.Forms.TextBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents textTimeout As System.Windows.Forms.TextBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents buttonRun As System.Windows.Forms.Button
    Friend WithEvents textUser As System.Windows.Forms.TextBox
    Friend WithEvents textCommand As System.Windows.Forms.TextBox
    Friend WithEvents textHost As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
