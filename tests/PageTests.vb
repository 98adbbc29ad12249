' Exercises the paediatric nutrition assessment page end to end. Each test signs in, opens or
' posts the page through PageClient, and checks both the HTML and the rows in
' DT_NUTRITIONASSESPAEDIA. Most tests make a fresh patient code, so row counts see only their own
' data. The cases cover the empty form, a first save and reopen, a second save updating in place,
' out-patient visits keyed by visit number, NULL storage for unselected options, validation and
' failed saves, the sign-in redirect, and logging of a load error.
Imports System.Net.Http
Imports Xunit

' The jobs of the paediatric nutrition assessment page, run through the site as a browser does.
Public Class PageTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own cookie jar and starts
    ''' signed out.
    ''' </summary>
    Private ReadOnly Client As New PageClient()
    ''' <summary>
    ''' Uses the same dd/MM/yyyy form that the page shows in its date box.
    ''' </summary>
    Private Shared ReadOnly Today As String = DateTime.Now.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    ''' <summary>
    ''' Form fields for a complete assessment. Only weight, height and prescribed diet vary, because
    ''' those are the mandatory fields the tests check.
    ''' </summary>
    Private Shared Function Assessment(ByVal weight As String, ByVal height As String, ByVal diet As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"txtdatetime2", Today},
            {"txtAdmitWeight", weight}, {"txtWeightforHt", "15"}, {"ddl_WeightfoHtWasting", "3"},
            {"txtAdmitHt", height}, {"txtHtforAge", "95"}, {"ddl_HeightfoAgeStunting", "2"},
            {"chkChewing", "0"}, {"chkvomiting", "0"}, {"chkDiagOthers", "0"}, {"txtDiagOthers", "Rickets"},
            {"RBtb_SurgicalInvtn", "1"}, {"RBtn_DoorlingSaliva", "2"}, {"RBtn_Lactose", "0"},
            {"RBtn_foodpreferences", "2"}, {"txtFoodothers", "Eggs only"}, {"txtPrescribedFood", diet}}
    End Function

    Private Shared Function Rows(ByVal ptNo As String) As DataTable
        Return PageClient.Query("SELECT * FROM DT_NUTRITIONASSESPAEDIA WHERE PT_NO = @p0", ptNo)
    End Function

    ''' <summary>
    ''' The percentages follow from the posted numbers: weight 12 over weight-for-height 15 gives
    ''' 80.00, and height 85 over height-for-age 95 gives 89.47 to two places.
    ''' </summary>
    Private Sub AssertShowsAssessment(ByVal page As String, ByVal weight As String)
        Assert.Equal(weight, PageClient.InputValue(page, "txtAdmitWeight"))
        Assert.Equal("80.00", PageClient.InputValue(page, "txtWeightforHtPer"))
        Assert.Equal("89.47", PageClient.InputValue(page, "txtHtforAgePer"))
        Assert.Equal("85", PageClient.InputValue(page, "txtAdmitHt"))
        Assert.Contains("<option selected=""selected"" value=""3"">Moderate Malnutrition(70% - 79%)</option>", page)
        Assert.Contains("<option selected=""selected"" value=""2"">Mild Malnutrition (90% - 94%)</option>", page)
        ' Checkbox keys that were posted come back checked; chkOralIntake was never posted and
        ' stays clear.
        Assert.True(PageClient.IsChecked(page, "chkChewing"))
        Assert.True(PageClient.IsChecked(page, "chkvomiting"))
        Assert.False(PageClient.IsChecked(page, "chkOralIntake"))
        Assert.True(PageClient.IsChecked(page, "chkDiagOthers"))
        Assert.Equal("Rickets", PageClient.InputValue(page, "txtDiagOthers"))
        Assert.Equal("Eggs only", PageClient.InputValue(page, "txtFoodothers"))
        Assert.Contains("id=""RBtb_SurgicalInvtn_1"" type=""radio"" name=""RBtb_SurgicalInvtn"" value=""1"" checked=""checked""", page)
        Assert.Contains("id=""RBtn_foodpreferences_2"" type=""radio"" name=""RBtn_foodpreferences"" value=""2"" checked=""checked""", page)
        Assert.Equal("Soft diet", PageClient.InputValue(page, "txtPrescribedFood"))
        ' Print appears once a saved row exists.
        Assert.Contains("id=""btPrint""", page)
    End Sub

    <Fact>
    Public Sub OpeningAnInPatientWithoutAssessmentShowsTodayAndHidesPrint()
        ' A new in-patient has no row yet, so the form defaults to today, has no hidden row code,
        ' and offers Save but not Print.
        Dim ptNo As String = PageClient.NewCode("P")
        Dim query As String = "IpNo=" & PageClient.NewInPatient(ptNo) & "&pt_no=" & ptNo & "&DoCode=D001"
        Dim page As String = Client.SignInAndOpen("U1", query)
        Assert.Contains("Nutrition Assesment (Paediatrics)", page)
        Assert.Equal(Today, PageClient.InputValue(page, "txtdatetime2"))
        Assert.Equal("", PageClient.InputValue(page, "hdn_DNNCODE"))
        Assert.Contains("<option value=""4"">Severe Malnutrition(70% or oedema)</option>", page)
        Assert.Contains("id=""btSave""", page)
        Assert.DoesNotContain("id=""btPrint""", page)
    End Sub

    <Fact>
    Public Sub SavingAnInPatientStoresTheRowAndReopensIt()
        Dim ptNo As String = PageClient.NewCode("P")
        Dim ipNo As String = PageClient.NewInPatient(ptNo)
        Dim query As String = "IpNo=" & ipNo & "&pt_no=" & ptNo & "&DoCode=D001"
        ' Both the postback answer and a later plain GET must show the stored values.
        Dim saved As String = Client.Save(query, Client.SignInAndOpen("U1", query), Assessment("12", "85", "Soft diet"))
        Assert.Contains("ShowSuccess('Data Saved successfully')", saved)
        AssertShowsAssessment(saved, "12")
        AssertShowsAssessment(Client.GetPage(query), "12")

        Dim row As DataRow = Rows(ptNo).Rows.Cast(Of DataRow).Single()
        Assert.Equal(ipNo, CStr(row("IP_NO")))
        ' There is no VisitNo in the query, so the visit column stays NULL; US_CODE comes from the
        ' session and DO_CODE from the query.
        Assert.True(IsDBNull(row("VSC_SLNO")))
        Assert.Equal("U1", CStr(row("US_CODE")))
        Assert.Equal("D001", CStr(row("DO_CODE")))
        Assert.Equal("3", CStr(row("DNC_WEIGHTFORHEIGHTWASTING")))
        Assert.Equal(DateOnly.FromDateTime(DateTime.Today), CType(row("DND_DATETIME"), DateOnly))
    End Sub

    <Fact>
    Public Sub SavingAgainUpdatesTheSameRow()
        Dim ptNo As String = PageClient.NewCode("P")
        Dim query As String = "IpNo=" & PageClient.NewInPatient(ptNo) & "&pt_no=" & ptNo
        Client.Save(query, Client.SignInAndOpen("U1", query), Assessment("12", "85", "Soft diet"))
        ' The second save posts from a freshly loaded page whose hidden row code selects the
        ' update path, so a single row ends up holding weight 13.
        Dim saved As String = Client.Save(query, Client.GetPage(query), Assessment("13", "85", "Soft diet"))
        Assert.Contains("ShowSuccess('Data Saved successfully')", saved)
        Dim table As DataTable = Rows(ptNo)
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal(13D, CDec(table.Rows(0)("DNN_WEIGHT")))
        Assert.Equal(table.Rows(0)("DNC_CODE").ToString(), PageClient.InputValue(saved, "hdn_DNNCODE"))
    End Sub

    <Fact>
    Public Sub AnOutPatientVisitKeepsItsOwnAssessment()
        Dim ptNo As String = PageClient.NewCode("P")
        ' With VisitNo present, the assessment is keyed by visit, so IP_NO stays NULL and the
        ' second save updates the same row.
        Dim query As String = "VisitNo=V1&pt_no=" & ptNo & "&VisitDate=05/12/2026"
        Dim saved As String = Client.Save(query, Client.SignInAndOpen("U1", query), Assessment("12", "85", "Soft diet"))
        Assert.Contains("ShowSuccess('Data Saved successfully')", saved)
        AssertShowsAssessment(Client.GetPage(query), "12")
        Client.Save(query, Client.GetPage(query), Assessment("13", "85", "Soft diet"))

        Dim table As DataTable = Rows(ptNo)
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("V1", CStr(table.Rows(0)("VSC_SLNO")))
        Assert.True(IsDBNull(table.Rows(0)("IP_NO")))
        Assert.Equal(13D, CDec(table.Rows(0)("DNN_WEIGHT")))

        ' A different visit of the same patient finds no row, because the lookup matches VSC_SLNO
        ' V2 only.
        Dim otherVisit As String = Client.GetPage("VisitNo=V2&pt_no=" & ptNo & "&VisitDate=06/12/2026")
        Assert.Equal("", PageClient.InputValue(otherVisit, "txtAdmitWeight"))
        Assert.DoesNotContain("id=""btPrint""", otherVisit)
    End Sub

    <Fact>
    Public Sub UncheckedOthersAndAnotherFoodPreferenceStoreNull()
        Dim ptNo As String = PageClient.NewCode("P")
        Dim query As String = "IpNo=" & PageClient.NewInPatient(ptNo) & "&pt_no=" & ptNo
        Dim inputs As Dictionary(Of String, String) = Assessment("12", "85", "Soft diet")
        ' Leaving chkDiagOthers out of the post unchecks it, so the posted other-diagnosis text is
        ' not stored. Preference 1 likewise drops the other-food text, which the earlier tests
        ' keep with preference 2.
        inputs.Remove("chkDiagOthers")
        inputs("RBtn_foodpreferences") = "1"
        Dim saved As String = Client.Save(query, Client.SignInAndOpen("U1", query), inputs)

        Dim row As DataRow = Rows(ptNo).Rows(0)
        Assert.True(IsDBNull(row("DNC_OTHERDIAGNOSIS")))
        Assert.True(IsDBNull(row("DNC_FOODPREFEROTHER")))
        Assert.Equal("1", CStr(row("DNC_FOODPREFER")))
        Assert.False(PageClient.IsChecked(saved, "chkDiagOthers"))
    End Sub

    <Fact>
    Public Sub MandatoryFieldsAndAFailedSaveShowAnError()
        Dim ptNo As String = PageClient.NewCode("P")
        Dim query As String = "IpNo=" & PageClient.NewInPatient(ptNo) & "&pt_no=" & ptNo
        ' All four invalid posts reuse the state of this one opened page.
        Dim page As String = Client.SignInAndOpen("U1", query)
        Assert.Contains("ShowError('Error','Height is mandatory')", Client.Save(query, page, Assessment("12", "", "Soft diet")))
        Assert.Contains("ShowError('Error','Weight is mandatory')", Client.Save(query, page, Assessment("", "85", "Soft diet")))
        Assert.Contains("ShowError('Error','Prescribed diet is mandatory')", Client.Save(query, page, Assessment("12", "85", "")))
        Dim notANumber As Dictionary(Of String, String) = Assessment("12", "85", "Soft diet")
        ' A unit in the head circumference makes the number unreadable. The test expects this to
        ' surface as a failed save rather than a validation message.
        notANumber("txtHeadCirc") = "40 cm"
        Assert.Contains("ShowError('Error','Failed to save')", Client.Save(query, page, notANumber))
        ' None of the four posts may leave a row behind.
        Assert.Equal(0, Rows(ptNo).Rows.Count)
    End Sub

    <Fact>
    Public Sub WithoutASessionThePageSendsToSignInAndOpensAfterIt()
        Dim query As String = "IpNo=" & PageClient.NewInPatient("P1") & "&pt_no=P1"
        Dim response As HttpResponseMessage = Client.Http.GetAsync(PageClient.SiteUrl & PageClient.PagePath & query).Result
        ' After the redirects, the final request is the sign-in page, whose ReturnUrl holds the
        ' page path and query.
        Assert.Equal("/Login.aspx", response.RequestMessage.RequestUri.AbsolutePath)
        ' Compared without regard to case, because HttpUtility.UrlEncode writes lowercase hex
        ' escapes while Uri.EscapeDataString writes uppercase ones.
        Assert.Contains(Uri.EscapeDataString(PageClient.PagePath & query), response.RequestMessage.RequestUri.Query, StringComparison.OrdinalIgnoreCase)
        Assert.DoesNotContain("txtAdmitHt", response.Content.ReadAsStringAsync().Result)

        ' Signing in afterwards lands on the page with its form defaults.
        Dim page As String = Client.SignInAndOpen("U1", query)
        Assert.Equal(Today, PageClient.InputValue(page, "txtdatetime2"))
    End Sub

    <Fact>
    Public Sub AnExceptionWhileLoadingIsLoggedAndThePageStillAnswers()
        Dim logFile As String = IO.Path.Combine(PageClient.SiteDir, "App_Data", "ErrorLog.txt")
        ' Only text appended after this point is examined, by skipping the old length.
        Dim before As String = If(IO.File.Exists(logFile), IO.File.ReadAllText(logFile), "")
        Dim visit As String = PageClient.NewCode("V")
        ' The test expects this visit query, which has no IpNo, to make the in-patient load throw
        ' a NullReferenceException. That exception is logged with the visit code, and the page
        ' still renders Save.
        Dim page As String = Client.SignInAndOpen("U1", "VisitNo=" & visit & "&pt_no=P1&VisitDate=05/12/2026")
        Assert.Contains("id=""btSave""", page)
        Dim entry As String = IO.File.ReadAllText(logFile).Substring(before.Length)
        Assert.Contains("Method : LoadInPatientInfo", entry)
        Assert.Contains(visit, entry)
        Assert.Contains("NullReferenceException", entry)
    End Sub
End Class
