Partial Class FormScripting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonView As System.Windows.Forms.Button
    Friend WithEvents textLogfile As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonBrowse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonRun As System.Windows.Forms.Button
    Friend WithEvents buttonClear As System.Windows.Forms.Button
    Friend WithEvents textScriptfile As System.Windows.Forms.TextBox
    Friend WithEvents textParam1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textParam8 As System.Windows.Forms.TextBox
    Friend WithEvents textParam7 As System.Windows.Forms.TextBox
    Friend WithEvents textParam6 As System.Windows.Forms.TextBox
    Friend WithEvents textParam5 As System.Windows.Forms.TextBox
    Friend WithEvents textParam4 As System.Windows.Forms.TextBox
    Friend WithEvents textParam3 As System.Windows.Forms.TextBox
    Friend WithEvents textParam2 As System.Windows.Forms.TextBox
    Friend WithEvents comboFunctions As System.Windows.Forms.ComboBox
    Friend WithEvents buttonEdit As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents textCompletionCode As System.Windows.Forms.TextBox
    Friend WithEvents textCompletionDesc As System.Windows.Forms.TextBox
    Friend WithEvents textReturnString As System.Windows.Forms.TextBox
    Friend WithEvents textReturnCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents textReturnInfo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents textErrorSource As System.Windows.Forms.TextBox
    Friend WithEvents textErrorDescription As System.Windows.Forms.TextBox
    Friend WithEvents textErrorLine As System.Windows.Forms.TextBox
    Friend WithEvents textErrorChar As System.Windows.Forms.TextBox
    Friend WithEvents textErrorCode As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.textParam8 = New System.Windows.Forms.TextBox
        Me.textParam7 = New System.Windows.Forms.TextBox
        Me.textParam6 = New System.Windows.Forms.TextBox
        Me.textParam5 = New System.Windows.Forms.TextBox
        Me.textParam4 = New System.Windows.Forms.TextBox
        Me.textParam3 = New System.Windows.Forms.TextBox
        Me.textParam2 = New System.Windows.Forms.TextBox
        Me.comboFunctions = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.textParam1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.buttonEdit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttonBrowse = New System.Windows.Forms.Button
        Me.textScriptfile = New System.Windows.Forms.TextBox
        Me.buttonClear = New System.Windows.Forms.Button
        Me.buttonRun = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.textReturnInfo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.textReturnCode = New System.Windows.Forms.TextBox
        Me.textReturnString = New System.Windows.Forms.TextBox
        Me.textCompletionDesc = New System.Windows.Forms.TextBox
        Me.textCompletionCode = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.textErrorCode = New System.Windows.Forms.TextBox
        Me.textErrorChar = New System.Windows.Forms.TextBox
        Me.textErrorLine = New System.Windows.Forms.TextBox
        Me.textErrorDescription = New System.Windows.Forms.TextBox
        Me.textErrorSource = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.buttonView = New System.Windows.Forms.Button
        Me.textLogfile = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textParam8)
        Me.GroupBox1.Controls.Add(Me.textParam7)
        Me.GroupBox1.Controls.Add(Me.textParam6)
        Me.GroupBox1.Controls.Add(Me.textParam5)
        Me.GroupBox1.Controls.Add(Me.textParam4)
        Me.GroupBox1.Controls.Add(Me.textParam3)
        Me.GroupBox1.Controls.Add(Me.textParam2)
        Me.GroupBox1.Controls.Add(Me.comboFunctions)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.textParam1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.buttonEdit)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.buttonBrowse)
        Me.GroupBox1.Controls.Add(Me.textScriptfile)
        Me.GroupBox1.Controls.Add(Me.buttonClear)
        Me.GroupBox1.Controls.Add(Me.buttonRun)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(670, 208)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Script and Parameters"
        '
        'textParam8
        '
        Me.textParam8.Location = New System.Drawing.Point(454, 144)
        Me.textParam8.Name = "textParam8"
        Me.textParam8.Size = New System.Drawing.Size(208, 20)
        Me.textParam8.TabIndex = 21
        '
        'textParam7
        '
        Me.textParam7.Location = New System.Drawing.Point(454, 120)
        Me.textParam7.Name = "textParam7"
        Me.textParam7.Size = New System.Drawing.Size(208, 20)
        Me.textParam7.TabIndex = 19
        '
        'textParam6
        '
        Me.textParam6.Location = New System.Drawing.Point(454, 96)
        Me.textParam6.Name = "textParam6"
        Me.textParam6.Size = New System.Drawing.Size(208, 20)
        Me.textParam6.TabIndex = 17
        '
        'textParam5
        '
        Me.textParam5.Location = New System.Drawing.Point(454, 72)
        Me.textParam5.Name = "textParam5"
        Me.textParam5.Size = New System.Drawing.Size(208, 20)
        Me.textParam5.TabIndex = 15
        '
        'textParam4
        '
        Me.textParam4.Location = New System.Drawing.Point(142, 144)
        Me.textParam4.Name = "textParam4"
        Me.textParam4.Size = New System.Drawing.Size(200, 20)
        Me.textParam4.TabIndex = 13
        '
        'textParam3
        '
        Me.textParam3.Location = New System.Drawing.Point(142, 120)
        Me.textParam3.Name = "textParam3"
        Me.textParam3.Size = New System.Drawing.Size(200, 20)
        Me.textParam3.TabIndex = 11
        '
        'textParam2
        '
        Me.textParam2.Location = New System.Drawing.Point(142, 96)
        Me.textParam2.Name = "textParam2"
        Me.textParam2.Size = New System.Drawing.Size(200, 20)
        Me.textParam2.TabIndex = 9
        '
        'comboFunctions
        '
        Me.comboFunctions.Location = New System.Drawing.Point(142, 48)
        Me.comboFunctions.Name = "comboFunctions"
        Me.comboFunctions.Size = New System.Drawing.Size(200, 21)
        Me.comboFunctions.Sorted = True
        Me.comboFunctions.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(374, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Parameter &8:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(374, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Parameter &7:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(374, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Parameter &6:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(374, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Parameter &5:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Parameter &4:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Parameter &3:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Parameter &2:"
        '
        'textParam1
        '
        Me.textParam1.Location = New System.Drawing.Point(142, 72)
        Me.textParam1.Name = "textParam1"
        Me.textParam1.Size = New System.Drawing.Size(200, 20)
        Me.textParam1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Parameter 1:"
        '
        'buttonEdit
        '
        Me.buttonEdit.Location = New System.Drawing.Point(587, 24)
        Me.buttonEdit.Name = "buttonEdit"
        Me.buttonEdit.Size = New System.Drawing.Size(75, 21)
        Me.buttonEdit.TabIndex = 3
        Me.buttonEdit.Text = "&Edit..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "&Function:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Scriptfile:"
        '
        'buttonBrowse
        '
        Me.buttonBrowse.Location = New System.Drawing.Point(510, 24)
        Me.buttonBrowse.Name = "buttonBrowse"
        Me.buttonBrowse.Size = New System.Drawing.Size(75, 21)
        Me.buttonBrowse.TabIndex = 2
        Me.buttonBrowse.Text = "&Browse..."
        '
        'textScriptfile
        '
        Me.textScriptfile.Location = New System.Drawing.Point(142, 24)
        Me.textScriptfile.Name = "textScriptfile"
        Me.textScriptfile.Size = New System.Drawing.Size(339, 20)
        Me.textScriptfile.TabIndex = 1
        '
        'buttonClear
        '
        Me.buttonClear.Location = New System.Drawing.Point(510, 176)
        Me.buttonClear.Name = "buttonClear"
        Me.buttonClear.Size = New System.Drawing.Size(75, 21)
        Me.buttonClear.TabIndex = 22
        Me.buttonClear.Text = "&Clear"
        '
        'buttonRun
        '
        Me.buttonRun.Location = New System.Drawing.Point(587, 176)
        Me.buttonRun.Name = "buttonRun"
        Me.buttonRun.Size = New System.Drawing.Size(75, 21)
        Me.buttonRun.TabIndex = 23
        Me.buttonRun.Text = "&Run"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.textReturnInfo)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.textReturnCode)
        Me.GroupBox3.Controls.Add(Me.textReturnString)
        Me.GroupBox3.Controls.Add(Me.textCompletionDesc)
        Me.GroupBox3.Controls.Add(Me.textCompletionCode)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(670, 152)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Completion Information"
        '
        'textReturnInfo
        '
        Me.textReturnInfo.Location = New System.Drawing.Point(142, 120)
        Me.textReturnInfo.Name = "textReturnInfo"
        Me.textReturnInfo.ReadOnly = True
        Me.textReturnInfo.Size = New System.Drawing.Size(520, 20)
        Me.textReturnInfo.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 16)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Function Return Info:"
        '
        'textReturnCode
        '
        Me.textReturnCode.Location = New System.Drawing.Point(142, 96)
        Me.textReturnCode.Name = "textReturnCode"
        Me.textReturnCode.ReadOnly = True
        Me.textReturnCode.Size = New System.Drawing.Size(520, 20)
        Me.textReturnCode.TabIndex = 7
        '
        'textReturnString
        '
        Me.textReturnString.Location = New System.Drawing.Point(142, 72)
        Me.textReturnString.Name = "textReturnString"
        Me.textReturnString.ReadOnly = True
        Me.textReturnString.Size = New System.Drawing.Size(520, 20)
        Me.textReturnString.TabIndex = 5
        '
        'textCompletionDesc
        '
        Me.textCompletionDesc.Location = New System.Drawing.Point(142, 48)
        Me.textCompletionDesc.Name = "textCompletionDesc"
        Me.textCompletionDesc.ReadOnly = True
        Me.textCompletionDesc.Size = New System.Drawing.Size(520, 20)
        Me.textCompletionDesc.TabIndex = 3
        '
        'textCompletionCode
        '
        Me.textCompletionCode.Location = New System.Drawing.Point(142, 24)
        Me.textCompletionCode.Name = "textCompletionCode"
        Me.textCompletionCode.ReadOnly = True
        Me.textCompletionCode.Size = New System.Drawing.Size(200, 20)
        Me.textCompletionCode.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 16)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Function Return Num:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Function Return String:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 16)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Run Result Desc:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Run Result Code:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.textErrorCode)
        Me.GroupBox2.Controls.Add(Me.textErrorChar)
        Me.GroupBox2.Controls.Add(Me.textErrorLine)
        Me.GroupBox2.Controls.Add(Me.textErrorDescription)
        Me.GroupBox2.Controls.Add(Me.textErrorSource)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 376)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(670, 104)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Completion Error"
        '
        'textErrorCode
        '
        Me.textErrorCode.Location = New System.Drawing.Point(562, 72)
        Me.textErrorCode.Name = "textErrorCode"
        Me.textErrorCode.ReadOnly = True
        Me.textErrorCode.Size = New System.Drawing.Size(100, 20)
        Me.textErrorCode.TabIndex = 9
        '
        'textErrorChar
        '
        Me.textErrorChar.Location = New System.Drawing.Point(334, 72)
        Me.textErrorChar.Name = "textErrorChar"
        Me.textErrorChar.ReadOnly = True
        Me.textErrorChar.Size = New System.Drawing.Size(100, 20)
        Me.textErrorChar.TabIndex = 7
        '
        'textErrorLine
        '
        Me.textErrorLine.Location = New System.Drawing.Point(142, 72)
        Me.textErrorLine.Name = "textErrorLine"
        Me.textErrorLine.ReadOnly = True
        Me.textErrorLine.Size = New System.Drawing.Size(100, 20)
        Me.textErrorLine.TabIndex = 5
        '
        'textErrorDescription
        '
        Me.textErrorDescription.Location = New System.Drawing.Point(142, 48)
        Me.textErrorDescription.Name = "textErrorDescription"
        Me.textErrorDescription.ReadOnly = True
        Me.textErrorDescription.Size = New System.Drawing.Size(520, 20)
        Me.textErrorDescription.TabIndex = 3
        '
        'textErrorSource
        '
        Me.textErrorSource.Location = New System.Drawing.Point(142, 24)
        Me.textErrorSource.Name = "textErrorSource"
        Me.textErrorSource.ReadOnly = True
        Me.textErrorSource.Size = New System.Drawing.Size(520, 20)
        Me.textErrorSource.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(495, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 16)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Error Code:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(251, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 16)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Error Char Pos.:"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Error Line Number:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Error Description:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Error Source:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.buttonView)
        Me.GroupBox4.Controls.Add(Me.textLogfile)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 488)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(670, 62)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "wierd"
        '
        'buttonView
        '
        Me.buttonView.Location = New System.Drawing.Point(580, 22)
        Me.buttonView.Name = "buttonView"
        Me.buttonView.Size = New System.Drawing.Size(70, 21)
        Me.buttonView.TabIndex = 2
        Me.buttonView.Text = "&View..."
        Me.buttonView.UseVisualStyleBackColor = True
        '
        'textLogfile
        '
        Me.textLogfile.Location = New System.Drawing.Point(132, 23)
        Me.textLogfile.Name = "textLogfile"
        Me.textLogfile.Size = New System.Drawing.Size(442, 20)
        Me.textLogfile.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(18, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Logging:"
        '
        'FormScripting
        '
        Me.ClientSize = New System.Drawing.Size(686, 560)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormScripting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VBScript Demo - Build with ActiveXperts Scripting Toolkit"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
