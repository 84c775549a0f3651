Imports System.Collections.Specialized
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

' Serves the page with its own start script (fastcgi-mono-server4 behind nginx) and uses it as a browser would.
Public Class PageTests

    Private Shared Function StartScript() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "Scripting.slnx"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(folder, "004_axscriptvb", "src", "start.sh")
    End Function

    ' The name and decoded value of each input on the page.
    Private Shared Function Inputs(page As String) As NameValueCollection
        Dim fields As New NameValueCollection()
        For Each tag As Match In Regex.Matches(page, "<input[^>]*>")
            Dim name = Regex.Match(tag.Value, "name=""([^""]*)""").Groups(1).Value
            fields(name) = WebUtility.HtmlDecode(Regex.Match(tag.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        Return fields
    End Function

    ' Presses Run: posts the page back with its own fields, the function set to functionName.
    Private Shared Function Run(client As WebClient, url As String, page As String, functionName As String) As NameValueCollection
        Dim fields = Inputs(page)
        fields("ctlFunction") = functionName
        Return Inputs(Encoding.UTF8.GetString(client.UploadValues(url, fields)))
    End Function

    <Fact>
    Public Sub Page_ShowsTheSampleAndRunsIt()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim url = "http://127.0.0.1:" & port & "/VBScriptForm.aspx"
        Using host = Process.Start(New ProcessStartInfo("bash", """" & StartScript() & """ " & port) With {.UseShellExecute = False})
            Try
                Using client As New WebClient()
                    Dim page As String = Nothing
                    For attempt = 1 To 120
                        Try
                            page = client.DownloadString(url)
                            Exit For
                        Catch ex As WebException
                            Thread.Sleep(500)
                        End Try
                    Next
                    Assert.Matches("Build: .+; Module: .+", page)
                    Dim defaults = Inputs(page)
                    Assert.EndsWith("\Samples\Scripts\Date.vbs", defaults("ctlScriptFile"))
                    Assert.Equal("GetDateString", defaults("ctlFunction"))
                    Assert.Equal("""Calculated date string: """, defaults("ctlParameter1"))
                    Assert.Equal("10", defaults("ctlParameter2"))
                    Assert.Equal("10000", defaults("ctlTimeout"))

                    Dim result = Run(client, url, page, "GetDateString")
                    Assert.Equal("0", result("ctlRunResult"))
                    Assert.Equal("Calculated date string: " & Date.Today.AddDays(10).ToString("yyyy-MM-dd"), result("ctlFunctionReturnString"))

                    Assert.Equal("2 - No function specified", Run(client, url, page, "")("ctlRunResult"))

                    ' A script outside the install's Samples\Scripts folder is not run.
                    Dim outside = Path.Combine(Path.GetTempPath(), "PageTests.vbs")
                    File.WriteAllText(outside, "Function GetDateString(a, b)" & vbCrLf & "    GetDateString = ""outside""" & vbCrLf & "End Function" & vbCrLf)
                    Dim fields = Inputs(page)
                    fields("ctlScriptFile") = outside
                    result = Inputs(Encoding.UTF8.GetString(client.UploadValues(url, fields)))
                    Assert.Equal("1 - Script file not found", result("ctlRunResult"))
                    Assert.EndsWith("\Samples\Scripts\PageTests.vbs", result("ctlScriptFile"))
                End Using
            Finally
                ' TERM lets the script stop nginx and the FastCGI server too.
                Process.Start("kill", "-TERM " & host.Id).WaitForExit()
                host.WaitForExit(10000)
            End Try
        End Using
    End Sub
End Class
