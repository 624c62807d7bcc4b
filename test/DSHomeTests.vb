''' <summary>
''' Starts the site with start.sh, as a user would, and stops it after the tests.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public ReadOnly Client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}
    ''' <summary>
    ''' Field initializers run before the constructor, so start.sh is already launched when polling
    ''' begins; the path climbs four folders up from the test binaries.
    ''' </summary>
    Private ReadOnly Site As Process = Process.Start("bash", IO.Path.Combine(AppContext.BaseDirectory, "../../../../start.sh"))

    Public Sub New()
        ' Polls up to 120 times, 500 ms apart (about 60 seconds), until the site serves a static
        ' script.
        For i = 1 To 120
            Try
                ' While the server is still starting, the refused connection surfaces through
                ' .Result as an AggregateException.
                If Client.GetAsync("Scripts/jquery-1.10.2.min.js").Result.IsSuccessStatusCode Then Return
            Catch ex As AggregateException
            End Try
            Threading.Thread.Sleep(500)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing True kills the whole process tree, so processes started by start.sh stop too.
        Site.Kill(True)
    End Sub
End Class

''' <summary>
''' xUnit builds one SiteFixture for every test in this class and disposes it after the last one.
''' </summary>
Public Class DSHomeTests
    Implements IClassFixture(Of SiteFixture)

    Private ReadOnly Client As HttpClient

    Public Sub New(site As SiteFixture)
        Client = site.Client
    End Sub

    Private Function StatusOf(url As String) As HttpStatusCode
        Return Client.GetAsync(url).Result.StatusCode
    End Function

    <Fact>
    Public Sub HomePageSendsTheBrowserOnToPatientSearch()
        Dim page = Client.GetStringAsync("DischargeSummary/DSHome.aspx").Result
        Assert.Contains("window.location.href = 'DSPatientSearch.aspx';", page)
        Assert.Contains("<script type=""text/javascript"" src=""/Scripts/jquery-1.10.2.min.js"">", page)
        Assert.Equal(HttpStatusCode.OK, StatusOf("Scripts/jquery-1.10.2.min.js"))
        ' The redirect target must also answer with OK.
        Assert.Equal(HttpStatusCode.OK, StatusOf("DischargeSummary/DSPatientSearch.aspx"))
    End Sub

    <Fact>
    Public Sub MarkupInTheQueryStringIsRefused()
        Dim response = Client.GetAsync("DischargeSummary/DSHome.aspx?q=<script>").Result
        ' ASP.NET request validation rejects the markup, and the error page names the exception.
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("HttpRequestValidationException", response.Content.ReadAsStringAsync().Result)
    End Sub
End Class
