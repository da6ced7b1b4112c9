''' <summary>
''' Runs the start script with bash, polls the home page until it responds, then checks that the
''' page links four Kendo UI theme stylesheets in a fixed order and that each one returns OK as
''' text/css.
''' </summary>
Public Class ThemeTest
    <Xunit.Fact>
    Public Sub PageLinksTheFourSheetsInOrderAndEachLoads()
        Dim start = Process.Start("bash", IO.Path.Combine(AppContext.BaseDirectory, "../../../../start"))
        Try
            Using http As New Net.Http.HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}
                Dim page As String = Nothing
                ' Retries up to 300 times, one second apart, but only while the script is still
                ' running; once it exits, the next failure escapes the loop.
                For i = 1 To 300
                    Try
                        page = http.GetStringAsync("Default.aspx").Result
                        Exit For
                    Catch ex As AggregateException When Not start.HasExited
                        Threading.Thread.Sleep(1000)
                    End Try
                Next
                Dim links = Text.RegularExpressions.Regex.Matches(page, "<link href=""([^""]+)""").Select(Function(m) m.Groups(1).Value)
                ' Assert.Equal compares the sequences item by item, so a different link order
                ' fails as well.
                Xunit.Assert.Equal({"common", "flat", "mobile.nova", "nova"}.Select(Function(n) $"App_Themes/KendoUI/2019.2.619/kendo.{n}.min.css"), links)
                For Each link In links
                    Dim response = http.GetAsync(link).Result
                    Xunit.Assert.Equal(Net.HttpStatusCode.OK, response.StatusCode)
                    Xunit.Assert.Equal("text/css", response.Content.Headers.ContentType.MediaType)
                Next
            End Using
        Finally
            ' Passing True kills the whole process tree, so child processes started by the script
            ' end too.
            start.Kill(True)
        End Try
    End Sub
End Class
