Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Drives the Demo's own forms on a display (run under xvfb-run), each test on a thread of its own.
Public Class FormTests

    Private Shared ReadOnly InTenDays As String = Date.Today.AddDays(10).ToString("yyyy-MM-dd")

    ' Windows Forms wants a single-threaded apartment.
    Private Shared Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Function Find(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Press(form As Form, name As String)
        DirectCast(Find(form, name), Button).PerformClick()
    End Sub

    ' Presses a button that shows a dialog modally and returns that dialog. Once it shows, answer
    ' runs on it and must close it; without an answer it is closed as it is.
    Private Shared Function PressForDialog(form As Form, name As String, Optional answer As Action(Of Form) = Nothing) As Form
        Dim dialog As Form = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   If answer Is Nothing Then dialog.Close() Else answer(dialog)
                               End Sub
        timer.Start()
        Press(form, name)
        timer.Dispose()
        Return dialog
    End Function

    <Fact>
    Public Sub MainWindow_OpensEachDialogAndTheSameOneAgain()
        OnUiThread(Sub()
                       Using main As New FormDemo()
                           main.Show()
                           Dim buttons = {"buttonScripting", "buttonRemoteCommand", "buttonLicensing"}
                           Dim dialogs = {GetType(FormScripting), GetType(FormRemoteCommand), GetType(FormLicensing)}
                           For i = 0 To 2
                               Dim first = PressForDialog(main, buttons(i))
                               Assert.IsType(dialogs(i), first)
                               Assert.Same(first, PressForDialog(main, buttons(i)))
                           Next
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub ScriptingDialog_RunsTheSampleAndClears()
        OnUiThread(Sub()
                       Using form As New FormScripting()
                           form.Show()
                           Assert.EndsWith("\Samples\Scripts\Date.vbs", Find(form, "textScriptfile").Text)
                           Assert.Equal("GetDateString", Find(form, "comboFunctions").Text)

                           Press(form, "buttonRun")
                           Assert.Equal("0", Find(form, "textCompletionCode").Text)
                           Assert.Equal("New date is: " & InTenDays, Find(form, "textReturnString").Text)
                           Assert.Equal("String", Find(form, "textReturnInfo").Text)
                           Assert.Equal("N/A", Find(form, "textErrorCode").Text)

                           Press(form, "buttonClear")
                           Assert.Equal("", Find(form, "textParam1").Text)
                           Assert.Equal("N/A", Find(form, "textReturnString").Text)
                           Assert.Equal("N/A", Find(form, "textCompletionCode").Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub ScriptingDialog_ListsAScriptsFunctionsAndShowsItsError()
        Dim script = Path.Combine(Path.GetTempPath(), "FormTests.vbs")
        File.WriteAllText(script, "Function Twice(n)" & vbCrLf & "    Twice = n * 2" & vbCrLf & "End Function" & vbCrLf &
                          "Function Fail()" & vbCrLf & "    Err.Raise 5, ""FormTests"", ""Bad call""" & vbCrLf & "End Function" & vbCrLf)
        OnUiThread(Sub()
                       Using form As New FormScripting()
                           form.Show()
                           Find(form, "textScriptfile").Text = script
                           Dim combo = DirectCast(Find(form, "comboFunctions"), ComboBox)
                           combo.DroppedDown = True
                           combo.DroppedDown = False
                           Assert.Equal({"Fail", "Twice"}, combo.Items.Cast(Of String)())

                           combo.Text = "Fail"
                           Find(form, "textParam1").Text = ""
                           Find(form, "textParam2").Text = ""
                           Press(form, "buttonRun")
                           Assert.Equal("3", Find(form, "textCompletionCode").Text)
                           Assert.Equal("00000005", Find(form, "textErrorCode").Text)
                           Assert.Equal("FormTests", Find(form, "textErrorSource").Text)
                           Assert.Equal("Bad call", Find(form, "textErrorDescription").Text)
                           Assert.Equal("N/A", Find(form, "textReturnString").Text)

                           ' A later run that succeeds sets the error fields back to N/A.
                           combo.Text = "Twice"
                           Find(form, "textParam1").Text = "21"
                           Press(form, "buttonRun")
                           Assert.Equal("42", Find(form, "textReturnCode").Text)
                           Assert.Equal("N/A", Find(form, "textErrorCode").Text)
                           Assert.Equal("N/A", Find(form, "textErrorDescription").Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub RemoteCommandDialog_RunsTheCommandOnThisMachine()
        OnUiThread(Sub()
                       Using form As New FormRemoteCommand()
                           form.Show()
                           Find(form, "textHost").Text = "127.0.0.1"
                           Find(form, "textCommand").Text = "echo hello; echo oops 1>&2"
                           Press(form, "buttonRun")
                           Assert.Equal("0 (Success)", Find(form, "textResult").Text)
                           Assert.Equal("hello", Find(form, "textStdOut").Text.Trim())
                           Assert.Equal("oops", Find(form, "textStdErr").Text.Trim())

                           ' An empty timeout leaves the component's own, and the dialog can run again.
                           Find(form, "textTimeout").Text = ""
                           Press(form, "buttonRun")
                           Assert.Equal("0 (Success)", Find(form, "textResult").Text)
                           Assert.True(Find(form, "buttonRun").Enabled)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub RemoteCommandDialog_ReportsAHostThatIsNotReachable()
        OnUiThread(Sub()
                       Using form As New FormRemoteCommand()
                           form.Show()
                           Find(form, "textHost").Text = "192.0.2.1"
                           Press(form, "buttonRun")
                           Assert.Equal("3 (Host not reachable)", Find(form, "textResult").Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub LicensingDialog_ShowsTheEvaluationAndRefusesAKey()
        OnUiThread(Sub()
                       Using form As New FormLicensing()
                           form.Show()
                           Dim component As New AxScript.VBScriptClass()
                           Assert.Equal(component.Build, Find(form, "ctlVersion").Text)
                           Dim expiration = Find(form, "ctlExpirationDate").Text
                           Assert.NotEqual("", expiration)
                           Assert.Equal(component.ExpirationDate, expiration)

                           PressForDialog(form, "ctlRegister", Sub(dialog)
                                                                   Find(dialog, "ctlSerialKey").Text = "TEST-1234-5678"
                                                                   Press(dialog, "ctlOK")
                                                               End Sub)
                           Assert.Equal(expiration, Find(form, "ctlExpirationDate").Text)
                           PressForDialog(form, "ctlRegister", Sub(dialog) Press(dialog, "ctlCancel"))
                           Assert.Equal(expiration, Find(form, "ctlExpirationDate").Text)
                       End Using
                   End Sub)
    End Sub
End Class
