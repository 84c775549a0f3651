Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Imports AxScript
Imports Microsoft.Win32

''' <summary>
''' Lets a user pick a sample VBScript file, a function name, up to six parameters and a timeout,
''' run that function through the scripting component, and see every field of its result. On the
''' first request Page_Load fills the form with defaults, pointing the script box at Date.vbs under
''' the install root that GetInstallRoot reads from the registry. Each Run click copies the form
''' into objVBScript, calls Run, and writes the returned result into the output boxes. The component
''' object is created in the constructor, so each page instance, and thus each request, gets its
''' own, and every Run click sets all its inputs again.
''' </summary>
Public Class VBScriptForm
    Inherits System.Web.UI.Page

    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm
    Protected WithEvents Label20 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlInfo As System.Web.UI.WebControls.Label
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlScriptFile As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label2 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlFunction As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label3 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlTimeout As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label14 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter1 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label15 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter2 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label16 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter3 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label17 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter4 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label18 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter5 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label19 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlParameter6 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlRun As System.Web.UI.WebControls.Button
    Protected WithEvents Label5 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlRunResult As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label6 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlFunctionReturnNumber As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label7 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlFunctionReturnString As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label8 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlFunctionReturnInfo As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label9 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlErrorSource As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label10 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlErrorDescription As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label11 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlErrorLineNum As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label12 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlErrorCharPos As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label13 As System.Web.UI.WebControls.Label
    Protected WithEvents ctlErrorCode As System.Web.UI.WebControls.TextBox

    ''' <summary>
    ''' Created once per page instance in New, and holds the inputs set in ctlRun_Click until Run
    ''' reads them.
    ''' </summary>
    Dim objVBScript As AxScript.VBScript

#Region " Web Form Designer Generated Code "

    Public Sub New()
        MyBase.New()

        Me.objVBScript = New VBScriptClass()
    End Sub

#End Region


    Protected Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are filled only on the first request; on postbacks the boxes keep what the user
        ' typed, which ctlRun_Click then reads.
        If Not IsPostBack Then
            ctlInfo.Text = "Build: " & objVBScript.Build & "; Module: " & objVBScript.Module

            Dim strInstallRoot As String
            strInstallRoot = GetInstallRoot()
            ' When no install root is found, the script box stays empty instead of holding a path
            ' with nothing in front of it.
            If strInstallRoot <> "" Then
                strInstallRoot = strInstallRoot & "\Samples\Scripts\Date.vbs"

                ctlScriptFile.Text = strInstallRoot
            End If

            ctlFunction.Text = "GetDateString"
            ' The doubled quotes put literal quote characters into the box, so it shows
            ' "Calculated date string: " with its quotes, while Parameter2 holds a bare 10.
            ctlParameter1.Text = """Calculated date string: """
            ctlParameter2.Text = "10"
            ctlTimeout.Text = "10000"
        End If
    End Sub

    Protected Sub ctlRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlRun.Click
        ' Only the install's sample scripts run: the file of that name in its Samples\Scripts folder.
        ctlScriptFile.Text = GetInstallRoot() & "\Samples\Scripts\" & System.IO.Path.GetFileName(ctlScriptFile.Text)
        ' The box was rewritten just above, so it shows the exact path handed to the component;
        ' for example, an entered C:\Temp\Other.vbs becomes the install root followed by
        ' \Samples\Scripts\Other.vbs.
        objVBScript.ScriptFile = ctlScriptFile.Text
        objVBScript.Function = ctlFunction.Text
        ' A timeout that is empty or not a number leaves the component's own timeout.
        Dim nTimeout As Integer
        If Int32.TryParse(ctlTimeout.Text, nTimeout) Then objVBScript.Timeout = nTimeout
        objVBScript.Parameter1 = ctlParameter1.Text
        objVBScript.Parameter2 = ctlParameter2.Text
        objVBScript.Parameter3 = ctlParameter3.Text
        objVBScript.Parameter4 = ctlParameter4.Text
        objVBScript.Parameter5 = ctlParameter5.Text
        objVBScript.Parameter6 = ctlParameter6.Text

        Dim objResult As AxScript.VBScriptResult
        ' Run executes the configured function and returns every outcome in one result object,
        ' which the lines below read field by field.
        objResult = objVBScript.Run()

        ctlRunResult.Text = objResult.RunResultCode.ToString()
        ' A zero code is shown alone, as "0"; any other code gets a " - " separator and the
        ' component's description appended.
        If objResult.RunResultCode <> 0 Then
            ctlRunResult.Text = ctlRunResult.Text & " - "
            ctlRunResult.Text = ctlRunResult.Text & objResult.RunResultDescription
        End If
        ' The return and error fields are copied whatever the result code, so after a failure they
        ' show whatever values the component left in them.
        ctlFunctionReturnNumber.Text = objResult.FunctionReturnNumber.ToString()
        ctlFunctionReturnString.Text = objResult.FunctionReturnString
        ctlFunctionReturnInfo.Text = objResult.FunctionReturnInfo
        ctlErrorSource.Text = objResult.ErrorSource
        ctlErrorDescription.Text = objResult.ErrorDescription
        ctlErrorLineNum.Text = objResult.ErrorLineNum.ToString()
        ctlErrorCharPos.Text = objResult.ErrorCharPos.ToString()
        ctlErrorCode.Text = objResult.ErrorCode.ToString()
    End Sub

    Private Function GetInstallRoot() As String
        Dim objRegistryKey As RegistryKey

        ' The key is opened read-only because of the False argument; if it is missing, an empty
        ' string comes back, which Page_Load checks for.
        objRegistryKey = Registry.LocalMachine.OpenSubKey("Software\BradeNor\Scripting Toolkit", False)
        If objRegistryKey Is Nothing Then
            Return ""
        End If
        ' Assigning to the function name instead of using Return lets Close run before the value
        ' is handed back; a Return on this line would leave the key open.
        GetInstallRoot = CStr(objRegistryKey.GetValue("InstallRoot"))

        objRegistryKey.Close()
    End Function
End Class
