Imports System.Globalization
Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql
Imports Xunit

' The running site (./start) and its database, as the tests reach them.
Module Site
    ''' <summary>
    ''' The PORT variable chooses the site's port, and 8080 is used when it is unset.
    ''' </summary>
    Public ReadOnly BaseUrl As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8080")
    Public ReadOnly ReportUrl As String = BaseUrl & "/Theatre/PendingSurgeryReport.aspx"

    Function Day(text As String) As DateTime
        ' Accepts a bare date, which gives midnight, or a date with a 24-hour time, both with the
        ' day first.
        Return DateTime.ParseExact(text, {"dd/MM/yyyy", "dd/MM/yyyy HH:mm"}, CultureInfo.InvariantCulture, DateTimeStyles.None)
    End Function

    Function Text(value As DateTime) As String
        Return value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ' Replaces the rows from the day before fromDay to the day after toDay with these (surgery time, status, patient number).
    Sub Seed(fromDay As DateTime, toDay As DateTime, ParamArray rows As (Surgery As DateTime, Status As String, PatientNo As String)())
        ' The connection string comes from the site's own src/Web.config, four folders up from the
        ' test output directory, so the tests and the site share one database.
        Dim config = XDocument.Load(Path.Combine(AppContext.BaseDirectory, "../../../../src/Web.config"))
        Dim setting = config.Descendants("connectionStrings").Elements("add").First(Function(e) e.@name = "Theatre")
        Using connection As New NpgsqlConnection(setting.@connectionString)
            connection.Open()
            ' With fromDay 10/03 and toDay 17/03 this clears from 09/03 00:00 up to, but not
            ' including, 19/03 00:00, so rows a test seeds just outside its range are replaced as
            ' well.
            Using delete As New NpgsqlCommand("DELETE FROM TH_SURGERY_REQUEST WHERE RQ_SURDATE >= @from AND RQ_SURDATE < @to", connection)
                delete.Parameters.AddWithValue("from", fromDay.AddDays(-1))
                delete.Parameters.AddWithValue("to", toDay.AddDays(2))
                delete.ExecuteNonQuery()
            End Using
            For Each row In rows
                Using insert As New NpgsqlCommand("INSERT INTO TH_SURGERY_REQUEST (RQ_SURDATE, RQ_STATUS, PT_NO, PTC_PTNAME, IP_NO, PTN_YEARAGE, PTC_SEX, STC_DESC, ANC_DESC, NSC_DESC, BDC_NO)" &
                                                  " VALUES (@surgery, @status, @patientNo, 'Test Patient', 'IP1', 40, 'F', 'Appendectomy', 'General', 'Ward 1', 'B1')", connection)
                    insert.Parameters.AddWithValue("surgery", row.Surgery)
                    ' CObj gives both operands of If the type Object, so a Nothing status becomes
                    ' DBNull and is stored as NULL.
                    insert.Parameters.AddWithValue("status", If(CObj(row.Status), DBNull.Value))
                    insert.Parameters.AddWithValue("patientNo", row.PatientNo)
                    insert.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ' Signs the client in through the sign-in stand-in and returns the report's page it lands on.
    Function SignIn(client As HttpClient) As String
        ' The client follows the redirect to ReturnUrl and keeps the session cookie in its
        ' CookieContainer, so the returned content is the report page.
        Dim response = client.PostAsync(BaseUrl & "/SignIn.aspx?ReturnUrl=" & Uri.EscapeDataString("/Theatre/PendingSurgeryReport.aspx"),
                                        New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", "nurse"}})).Result
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Function Field(page As String, id As String) As String
        ' The id must come before value in the same tag, the value is HTML-decoded as a browser
        ' would post it, and a field that is not found gives an empty string.
        Return Net.WebUtility.HtmlDecode(Regex.Match(page, $"id=""{id}""[^>]*value=""([^""]*)""").Groups(1).Value)
    End Function

    ' Clicks Search with these dates, as a browser without script posts the form back.
    Function Search(client As HttpClient, page As String, fromText As String, toText As String) As HttpResponseMessage
        ' Posting back the page's view state and event validation with the button's name and value
        ' makes ASP.NET raise the Search click on the server.
        Dim form As New Dictionary(Of String, String) From {
            {"__EVENTTARGET", ""}, {"__EVENTARGUMENT", ""}, {"__VIEWSTATE", Field(page, "__VIEWSTATE")},
            {"__EVENTVALIDATION", Field(page, "__EVENTVALIDATION")}, {"txtFdate", fromText}, {"txtTdate", toText}, {"btnRptrSearch", "Search"}}
        Return client.PostAsync(ReportUrl, New FormUrlEncodedContent(form)).Result
    End Function

    ' The grid's Pat No column, sorted, after checking that its No. column counts 1, 2, ...
    Function PatientNos(page As String) As String()
        ' A row is matched by a number cell, one plain cell, and a third cell that may carry
        ' attributes and holds the patient number.
        Dim cells = Regex.Matches(page, "<td>\s*(\d+)\s*</td><td>[^<]*</td><td[^>]*>([^<]*)</td>")
        ' The No. cells must read 1 to n in page order, so a gap or a repeat fails before the
        ' patient numbers are compared.
        Assert.Equal(Enumerable.Range(1, cells.Count).Select(Function(n) n.ToString()), cells.Select(Function(m) m.Groups(1).Value))
        ' Sorting makes the comparison independent of the grid's row order.
        Return cells.Select(Function(m) m.Groups(2).Value).Order().ToArray()
    End Function
End Module
