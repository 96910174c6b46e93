Imports System.Net
Imports System.Net.Http
Imports Xunit

' The report's jobs through the running site, each over a range of days of its own.
Public Class ReportTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test has its own client and cookies and
    ''' therefore its own session.
    ''' </summary>
    ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})

    <Fact>
    Sub OpensOnTodayToSevenDaysOnWithThatRange()
        Dim today = DateTime.Today
        ' The row eight days on lies inside the band Seed clears but after the default range, so
        ' only D1 may show.
        Seed(today, today.AddDays(7), (today.AddHours(10), "A", "D1"), (today.AddDays(8), "A", "D2"))
        Dim page = SignIn(client)
        Assert.Equal(Text(today), Field(page, "txtFdate"))
        Assert.Equal(Text(today.AddDays(7)), Field(page, "txtTdate"))
        Assert.Equal({"D1"}, PatientNos(page))
    End Sub

    <Fact>
    Sub SearchListsRequestsOfStatusAOrRWithBothEndDaysInFull()
        ' S1 and S2 fall in the first and last hours of the range and must show, S3 one minute
        ' before and S4 at the midnight after must not, and neither may S5 without a status or S6
        ' with status C.
        Seed(Day("10/03/2031"), Day("17/03/2031"),
             (Day("10/03/2031 00:00"), "A", "S1"), (Day("17/03/2031 23:00"), "R", "S2"),
             (Day("09/03/2031 23:59"), "A", "S3"), (Day("18/03/2031 00:00"), "R", "S4"),
             (Day("12/03/2031 09:00"), Nothing, "S5"), (Day("12/03/2031 09:00"), "C", "S6"))
        Dim response = Search(client, SignIn(client), "10/03/2031", "17/03/2031")
        Dim page = response.Content.ReadAsStringAsync().Result
        Assert.Equal({"S1", "S2"}, PatientNos(page))
        ' The description is set by a script that the response carries, not by the markup.
        Assert.Contains("$('#reportDescription').text('Pending Surgery Report From:'", page)
        Assert.DoesNotContain("ShowError('Warning'", page)
    End Sub

    <Fact>
    Sub ReversedRangeWarnsAndListsNothing()
        Seed(Day("10/03/2032"), Day("17/03/2032"), (Day("12/03/2032 09:00"), "A", "R1"))
        Dim page = Search(client, SignIn(client), "17/03/2032", "10/03/2032").Content.ReadAsStringAsync().Result
        ' The warning text ends in a space before its closing quote, and the match keeps that
        ' space.
        Assert.Contains("ShowError('Warning','Please select a valid date range ');", page)
        Assert.Empty(PatientNos(page))
    End Sub

    <Fact>
    Sub UnparsableOrEmptyDateWarns()
        Dim page = SignIn(client)
        ' An empty From date and an ISO-formatted To date, each paired with the warning it must
        ' give, both posted from the same signed-in page.
        For Each dates In {({"", "10/03/2031"}, "invalid From Date"), ({"10/03/2031", "2031-03-17"}, "invalid To Date")}
            Dim response = Search(client, page, dates.Item1(0), dates.Item1(1))
            ' Bad dates must come back as a normal page carrying a warning, not as a server error.
            Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            Assert.Contains($"ShowError('Warning','{dates.Item2}');", response.Content.ReadAsStringAsync().Result)
        Next
    End Sub

    <Fact>
    Sub SignInComesFirstOnceASession()
        Dim response = client.GetAsync(ReportUrl).Result
        Assert.Equal("/SignIn.aspx", response.RequestMessage.RequestUri.AbsolutePath)
        Dim signIn = response.RequestMessage.RequestUri
        ' A post with an empty name gets the form again instead of a redirect, so the request
        ' stays at the sign-in address.
        Dim emptyName = client.PostAsync(signIn, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", ""}})).Result
        Assert.Equal(signIn, emptyName.RequestMessage.RequestUri)
        Dim named = client.PostAsync(signIn, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", "nurse"}})).Result
        ' A named post redirects to the ReturnUrl that the first redirect carried, which is the
        ' report's own address.
        Assert.Equal(ReportUrl, named.RequestMessage.RequestUri.ToString())
        Assert.Contains("id=""txtFdate""", client.GetAsync(ReportUrl).Result.Content.ReadAsStringAsync().Result)
    End Sub
End Class
