' Drives the site over HTTP as a browser would and reads the database directly for checks. One
' HttpClient with a cookie container keeps the session cookie, so after one sign-in, later page
' requests and postbacks pass the session check. Save posts back the view-state fields that
' InputValue scrapes from a page. Query reads the site's own web.config, so the tests see the same
' database that the site writes to.
Imports System.Net
Imports System.Net.Http
Imports Xunit
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql

' A browser's view of the site that the test command started: SITE_URL serves it, SITE_DIR holds it.
Public Class PageClient
    Public Shared ReadOnly SiteUrl As String = Environment.GetEnvironmentVariable("SITE_URL")
    Public Shared ReadOnly SiteDir As String = Environment.GetEnvironmentVariable("SITE_DIR")
    ''' <summary>
    ''' Ends in "?" so callers append their query string directly.
    ''' </summary>
    Public Const PagePath As String = "/Dietary/DTNutritionAssesPaedia.aspx?"

    ''' <summary>
    ''' Cookies carry the session between requests, and following redirects lets the sign-in step
    ''' land on the requested page.
    ''' </summary>
    Public ReadOnly Http As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = True})

    Public Function GetPage(ByVal query As String) As String
        Return Http.GetStringAsync(SiteUrl & PagePath & query).Result
    End Function

    ''' <summary>
    ''' Sign-in redirects to ReturnUrl, so the HTML returned is the page itself and not the sign-in
    ''' form.
    ''' </summary>
    Public Function SignInAndOpen(ByVal userCode As String, ByVal query As String) As String
        Return Http.GetStringAsync(SiteUrl & "/Login.aspx?UserCode=" & userCode & "&ReturnUrl=" & Uri.EscapeDataString(PagePath & query)).Result
    End Function

    ' Posts the form back as the Save button does, with the page's state fields and the given inputs.
    Public Function Save(ByVal query As String, ByVal page As String, ByVal inputs As Dictionary(Of String, String)) As String
        ' Copies the inputs so the caller's dictionary is left unchanged for later posts.
        Dim form As New Dictionary(Of String, String)(inputs)
        ' Naming btSave as the event target is how ASP.NET Web Forms knows which control raised
        ' the postback.
        form("__EVENTTARGET") = "btSave"
        form("__EVENTARGUMENT") = ""
        ' Taken from the given page, so the post carries the state that page was rendered with.
        form("__VIEWSTATE") = InputValue(page, "__VIEWSTATE")
        form("__EVENTVALIDATION") = InputValue(page, "__EVENTVALIDATION")
        Dim response As HttpResponseMessage = Http.PostAsync(SiteUrl & PagePath & query, New FormUrlEncodedContent(form)).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Public Shared Function InputTag(ByVal page As String, ByVal id As String) As String
        ' Matches the first input or textarea tag whose id is exactly this id, and gives an empty
        ' string when there is none.
        Return Regex.Match(page, "<(input|textarea)[^>]*\bid=""" & id & """[^>]*>").Value
    End Function

    Public Shared Function InputValue(ByVal page As String, ByVal id As String) As String
        Dim tag As String = InputTag(page, id)
        ' A textarea's value is the text between its tags, not a value attribute.
        If tag.StartsWith("<textarea") Then Return WebUtility.HtmlDecode(Regex.Match(page, "id=""" & id & """[^>]*>([^<]*)<").Groups(1).Value)
        ' A tag without a value attribute yields an empty string.
        Return WebUtility.HtmlDecode(Regex.Match(tag, "value=""([^""]*)""").Groups(1).Value)
    End Function

    Public Shared Function IsChecked(ByVal page As String, ByVal id As String) As Boolean
        Return InputTag(page, id).Contains("checked=""checked""")
    End Function

    Public Shared Function NewCode(ByVal prefix As String) As String
        ' For example, "P" plus ten hex digits from a new GUID; fresh codes keep each test's rows
        ' apart from the others.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ' The database that the site's web.config names.
    Public Shared Function Query(ByVal sql As String, ParamArray values As Object()) As DataTable
        Dim config As XElement = XDocument.Load(IO.Path.Combine(SiteDir, "web.config")).Root
        ' Uses the first add entry under connectionStrings.
        Dim connectionString As String = config.Element("connectionStrings").Element("add").Attribute("connectionString").Value
        Using con As New NpgsqlConnection(connectionString)
            con.Open()
            Using cmd As New NpgsqlCommand(sql, con)
                ' Values bind to @p0, @p1 and so on, in the order given.
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                Dim table As New DataTable()
                table.Load(cmd.ExecuteReader())
                Return table
            End Using
        End Using
    End Function

    Public Shared Function NewInPatient(ByVal ptNo As String) As String
        Dim ipNo As String = NewCode("IP")
        ' A DOB 800 days before today makes a child about two years and two months old.
        Query("INSERT INTO INPATIENT (IP_NO, PT_NO, SEX, DOB) VALUES (@p0, @p1, 'M', CURRENT_DATE - 800)", ipNo, ptNo)
        Return ipNo
    End Function
End Class
