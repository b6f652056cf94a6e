''' <summary>
''' Runs the README's start script on ports of its own, waits until the site answers, and ends it
''' with its servers after the tests.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot(AppContext.BaseDirectory)
    Private ReadOnly BaseAddress As New Uri("http://127.0.0.1:18080/")
    Private ReadOnly site As Process

    Public Sub New()
        Dim start As New ProcessStartInfo("bash", Path.Combine(Root, "start.sh")) With {
            .RedirectStandardOutput = True, .RedirectStandardError = True}
        start.Environment("PORT") = "18080"
        start.Environment("FASTCGI_PORT") = "19000"
        site = Process.Start(start)
        site.BeginOutputReadLine()
        site.BeginErrorReadLine()
        Dim deadline As Date = Date.Now.AddMinutes(3)
        Using client As New HttpClient With {.BaseAddress = BaseAddress, .Timeout = TimeSpan.FromSeconds(30)}
            Do
                Try
                    ' nginx answers 502 until the FastCGI server is up.
                    If client.GetAsync("stubs/SignIn.aspx").Result.StatusCode <> HttpStatusCode.BadGateway Then Return
                Catch ex As AggregateException
                End Try
                If site.HasExited OrElse Date.Now > deadline Then Throw New InvalidOperationException("The site did not start.")
                Threading.Thread.Sleep(500)
            Loop
        End Using
    End Sub

    Private Shared Function FindRoot(folder As String) As String
        Do Until File.Exists(Path.Combine(folder, "start.sh"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return folder
    End Function

    ''' <summary>
    ''' Signs in through the stand-in with a cookie jar of its own. Returns the client and the page
    ''' that the sign-in lands on.
    ''' </summary>
    Public Function SignIn(userName As String, realName As String, designation As String) As (Client As HttpClient, Page As String)
        Dim client As New HttpClient With {.BaseAddress = BaseAddress}
        Dim response As HttpResponseMessage = client.GetAsync("stubs/SignIn.aspx?UserName=" & Uri.EscapeDataString(userName) &
            "&UserRealName=" & Uri.EscapeDataString(realName) & "&Designation=" & Uri.EscapeDataString(designation)).Result
        Dim page As String = response.Content.ReadAsStringAsync().Result
        Assert.True(response.StatusCode = HttpStatusCode.OK, page)
        Assert.Equal("/SM/Default.aspx", response.RequestMessage.RequestUri.AbsolutePath)
        Return (client, page)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & site.Id).WaitForExit()
        If Not site.WaitForExit(30000) Then site.Kill(True)
    End Sub

End Class
