' Runs a function from a script file through a script component and shows its result. On load it
' builds a sample script path from the registry and fills in one function name and two parameters.
' The user picks a function from the script and enters up to eight parameter strings. Run copies
' every box into the component, runs it, and shows either the return values or the error details,
' depending on the result code. The component is created in Load and shared by every handler, so
' Load must run before Clear, Run or the function drop-down use it.
Imports Microsoft.Win32
Imports System.IO

Public Class FormScripting

    ''' <summary>
    ''' Shared script component, created in Load and reset by Clear and by each run.
    ''' </summary>
    Public objVBScript As AxScript.VBScript
    ''' <summary>
    ''' Holds the latest run's result and is replaced on each Run click.
    ''' </summary>
    Public objVBScriptResult As AxScript.VBScriptResult
    Public registryKey As RegistryKey
    Public demoFile As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Empties the parameter boxes so no old argument reaches the next run. The result and error
    ''' boxes show "N/A" until a run fills them.
    ''' </summary>
    Private Sub Clear()
        objVBScript.Clear()
        textParam1.Text = ""
        textParam2.Text = ""
        textParam3.Text = ""
        textParam4.Text = ""
        textParam5.Text = ""
        textParam6.Text = ""
        textParam7.Text = ""
        textParam8.Text = ""
        textErrorChar.Text = "N/A"
        textErrorCode.Text = "N/A"
        textErrorDescription.Text = "N/A"
        textErrorLine.Text = "N/A"
        textErrorSource.Text = "N/A"
        textReturnCode.Text = "N/A"
        textReturnInfo.Text = "N/A"
        textReturnString.Text = "N/A"
        textCompletionCode.Text = "N/A"
        textCompletionDesc.Text = "N/A"
    End Sub

    ''' <summary>
    ''' Order matters here: the component must exist before Clear calls its Clear. The sample is
    ''' loaded after the reset so its values are not wiped. The log file defaults to LogFile.txt in
    ''' the user's temp folder.
    ''' </summary>
    Private Sub FormScripting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objVBScript = New AxScript.VBScriptClass
        Clear()
        LoadSample()
        textLogfile.Text = System.IO.Path.GetTempPath & "LogFile.txt"
    End Sub

    Private Sub LoadSample()
        'We will find out the root of the installation from the Windows Registry
        registryKey = Registry.LocalMachine.OpenSubKey("Software\BradeNor\Scripting Toolkit", False)
        'Set scriptfile to VBS location
        textScriptfile.Text = registryKey.GetValue("InstallRoot").ToString
        ' The script path is the InstallRoot value read from HKLM with the samples subpath
        ' appended.
        textScriptfile.Text &= "\Samples\Scripts\Date.vbs"
        'close registry key
        registryKey.Close()

        'set function in combobox
        comboFunctions.Items.Add("GetDateString")
        ' Selecting index 0 puts the name into the combo text, which Run reads as the function to
        ' call.
        comboFunctions.SelectedIndex = 0

        'set function parameters
        textParam1.Text = """New date is: """
        ' The first parameter keeps its double quotes inside the text, while this one is bare
        ' digits. Each is handed to the component exactly as typed.
        textParam2.Text = "10"

    End Sub

    Private Sub buttonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClear.Click
        Clear()
    End Sub

    Private Sub buttonRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRun.Click
        ' Run blocks the UI thread until it returns, so the button stays disabled and the wait
        ' cursor shows until the end of the handler.
        buttonRun.Enabled = False
        Cursor.Current = Cursors.WaitCursor

        ' Reset before assigning properties so nothing from the previous run carries over.
        objVBScript.Clear()
        objVBScript.ScriptFile = textScriptfile.Text
        objVBScript.Function = comboFunctions.Text
        objVBScript.Logfile = textLogfile.Text
        objVBScript.Parameter1 = textParam1.Text
        objVBScript.Parameter2 = textParam2.Text
        objVBScript.Parameter3 = textParam3.Text
        objVBScript.Parameter4 = textParam4.Text
        objVBScript.Parameter5 = textParam5.Text
        objVBScript.Parameter6 = textParam6.Text
        objVBScript.Parameter7 = textParam7.Text
        objVBScript.Parameter8 = textParam8.Text
        objVBScript.Timeout = 5000
        objVBScriptResult = objVBScript.Run()

        textCompletionCode.Text = objVBScriptResult.RunResultCode.ToString()
        textCompletionDesc.Text = objVBScriptResult.RunResultDescription.ToString()

        ' A result code of 0 counts as success and fills the return fields. Any other code fills
        ' the error fields instead, so each group is always reset to "N/A" when the other is
        ' shown.
        If (objVBScriptResult.RunResultCode = 0) Then
            textReturnCode.Text = objVBScriptResult.FunctionReturnNumber.ToString()
            textReturnInfo.Text = objVBScriptResult.FunctionReturnInfo.ToString()
            textReturnString.Text = objVBScriptResult.FunctionReturnString.ToString()
            textErrorChar.Text = "N/A"
            textErrorCode.Text = "N/A"
            textErrorDescription.Text = "N/A"
            textErrorLine.Text = "N/A"
            textErrorSource.Text = "N/A"
        Else
            textReturnCode.Text = "N/A"
            textReturnInfo.Text = "N/A"
            textReturnString.Text = "N/A"
            textErrorChar.Text = objVBScriptResult.ErrorCharPos.ToString()
            ' X8 gives eight zero-padded hex digits, so 255 is shown as 000000FF.
            textErrorCode.Text = objVBScriptResult.ErrorCode.ToString("X8")
            textErrorDescription.Text = objVBScriptResult.ErrorDescription.ToString()
            textErrorLine.Text = objVBScriptResult.ErrorLineNum.ToString()
            textErrorSource.Text = objVBScriptResult.ErrorSource.ToString()
        End If

        Cursor.Current = Cursors.Default
        buttonRun.Enabled = True
    End Sub

    Private Sub buttonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonBrowse.Click
        Dim openDialog As System.Windows.Forms.OpenFileDialog

        openDialog = New System.Windows.Forms.OpenFileDialog
        openDialog.Filter = "Script Files (*.vbs)|*vbs"
        ' The dialog opens at the path currently in the script box.
        openDialog.InitialDirectory = textScriptfile.Text

        If openDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            textScriptfile.Text = openDialog.FileName.ToString()
        End If
    End Sub

    Private Sub buttonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonEdit.Click
        If File.Exists(textScriptfile.Text) Then
            ' Quoted, so the path reaches Notepad whole, backslashes and spaces included.
            Diagnostics.Process.Start("notepad.exe", """" & textScriptfile.Text & """")
        End If
    End Sub

    Private Sub comboDropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFunctions.DropDown
        OnDropDown()
    End Sub

    ''' <summary>
    ''' Rebuilds the function list from the file named in the script box, stopping when the
    ''' component returns an empty name. Each name is inserted at the top, so the list is in reverse
    ''' order. If the script yields A, B, C, the list reads C, B, A and C is selected.
    ''' </summary>
    Private Sub OnDropDown()
        ' Set scriptfile to use
        objVBScript.ScriptFile = textScriptfile.Text

        ' Get first function
        Dim strFunction As String = objVBScript.GetFirstFunction().ToString()

        comboFunctions.Items.Clear()

        ' Enumerate all functions and add them to the combobox
        While (strFunction.Length <> 0)
            comboFunctions.Items.Insert(0, strFunction)
            strFunction = objVBScript.GetNextFunction()
            comboFunctions.SelectedIndex = 0
        End While
    End Sub


    Private Sub buttonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonView.Click
        If File.Exists(textLogfile.Text) Then
            ' Opens the log with whatever program the shell associates with its extension.
            Diagnostics.Process.Start(textLogfile.Text)
        End If
    End Sub
End Class
