' Runs one command on a remote host through an AxScript.RemoteCommand component and shows the
' outcome. The load handler creates the component and proposes a log file in the temp folder. The
' Run handler copies every input field onto the component, calls Run synchronously, then shows the
' error code with its description and the captured output. View opens the log file only if it
' exists.
Imports System.IO

Public Class FormRemoteCommand

    Private objRemoteCmd As AxScript.RemoteCommand

    Private Sub FormRemoteCommand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objRemoteCmd = New AxScript.RemoteCommand
        textLogfile.Text = Path.GetTempPath() + "LogFile.txt"
    End Sub

    Private Sub buttonRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRun.Click
        buttonRun.Enabled = False
        Cursor.Current = Cursors.WaitCursor

        objRemoteCmd.Host = textHost.Text
        objRemoteCmd.UserName = textUser.Text
        objRemoteCmd.Password = textPassword.Text
        objRemoteCmd.Command = textCommand.Text
        objRemoteCmd.Logfile = textLogfile.Text
        ' A timeout that is empty or not a number leaves the component's own timeout.
        Dim nTimeout As Integer
        If Integer.TryParse(textTimeout.Text, nTimeout) Then objRemoteCmd.CommandTimeout = nTimeout

        ' Run is called on the UI thread, so the form stays unresponsive until it returns.
        objRemoteCmd.Run()

        UpdateResult()
        textStdErr.Text = objRemoteCmd.StdErr
        textStdOut.Text = objRemoteCmd.StdOut

        Cursor.Current = Cursors.Default
        buttonRun.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads LastError, which reflects the Run just made. It shows the code with its description,
    ''' for example "0 (…)", and returns the code, which the caller ignores.
    ''' </summary>
    Private Function UpdateResult() As Integer
        Dim nResult As Integer = objRemoteCmd.LastError
        textResult.Text = nResult.ToString() + " (" + objRemoteCmd.GetErrorDescription(nResult) + ")"
        Return nResult
    End Function

    Private Sub ctlView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlView.Click
        If Not File.Exists(textLogfile.Text) Then
            Return
        End If
        ' Process.Start with a file path opens it in the program associated with its extension.
        System.Diagnostics.Process.Start(textLogfile.Text)
    End Sub
End Class
