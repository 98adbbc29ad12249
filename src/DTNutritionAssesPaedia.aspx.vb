' Serves a paediatric nutrition assessment form for a patient identified by pt_no plus either
' VisitNo or IpNo from the request. On first load, Page_Load checks the session, and
' getNutritionDetails then fetches any stored assessment and fills the controls, deriving
' weight-for-height and height-for-age percentages. On save, SaveEntry checks the mandatory fields
' and copies the controls into a DTNutritionAssesPaediatricsDto. It asks GetNutritionCode whether
' a record already exists, inserts or updates on that basis, and then reloads the form. Messages
' and client-side effects reach the browser through RunScript, and VisitNo is checked before IpNo
' when choosing the lookup.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

Partial Class Dietary_DTNutritionAssesPaedia
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Shared helper used for the session check, date parsing and formatting, and exception logging
    ''' throughout the page.
    ''' </summary>
    Dim _genfun As New GenFunction
    ''' <summary>
    ''' Reads the visit date and the in-patient row for the IpNo query value, and builds a sex and
    ''' age label from that row. The optional parameters are not read, and Page_Load calls this with
    ''' none of them.
    ''' </summary>
    Private Sub LoadInPatientInfo(Optional ByVal ReqNo As String = "", Optional ByVal PharmacyCode As String = "", Optional ByVal DocCode As String = "", Optional ByVal DPriority As String = "", Optional ByVal DAdvice As String = "", Optional ByVal DocName As String = "")
        Try
            Dim doCode As String
            Dim _IpBll As New InPatientBLL
            Dim _CareDeskBLL As New CareDeskBLL
            Dim dtable As New DataTable()
            Dim _IPMedicineRequestBLL As New IPMedicineRequestBLL
            Dim Ipno As String
            Dim PatNo As String
            Dim VisitDate As DateTime
            Dim PatientInfo As String

            ' A missing VisitDate falls back to the current time. A present one is parsed as
            ' day/month/year, for example 05/03/2024 is 5 March.
            If Not (IsNothing(Request.Item("VisitDate"))) Then
                _genfun.ConvertToDate(Request.Item("VisitDate"), VisitDate, "dd/MM/yyyy")
            Else
                VisitDate = System.DateTime.Now
            End If

            PatNo = Request.Item("Pt_No")
            doCode = Request.Item("DoCode")
            ' If IpNo is absent from the query string, ToString throws, and the catch below logs
            ' the error and the method ends without building the label.
            dtable = _IpBll.GetInPatientInfo(Request.QueryString("IpNo").ToString)

            PatientInfo = "<span>"

            ' Any Sex value other than "M" is labelled Female. Rows(0) throws on an empty result,
            ' and that error is also caught below.
            PatientInfo = PatientInfo & IIf(dtable.Rows(0).Item("Sex") = "M", "Male / ", "Female / ")
            ' Each age part is appended only when not DBNull. For example, YearAge 3, MonthAge 2
            ' and DayAge null give "<span>Male / 3Y 2M </span>".
            If Not (IsDBNull(dtable.Rows(0).Item("YearAge"))) Then
                PatientInfo = PatientInfo & dtable.Rows(0).Item("YearAge").ToString & "Y "
            End If
            If Not (IsDBNull(dtable.Rows(0).Item("MonthAge"))) Then
                PatientInfo = PatientInfo & dtable.Rows(0).Item("MonthAge").ToString & "M "
            End If
            If Not (IsDBNull(dtable.Rows(0).Item("DayAge"))) Then
                PatientInfo = PatientInfo & dtable.Rows(0).Item("DayAge").ToString & "D"
            End If
            PatientInfo = PatientInfo & "</span>"
            Ipno = ""
        Catch exp As Exception
            ' Failures are only logged, so the page still loads when the patient lookup fails.
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & exp.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, exp, "", "")
        End Try
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The session check runs on every request, postbacks included, before any data is touched.
        Call _genfun.CheckSession()
        If Not Page.IsPostBack Then
            Dim _DoctorBLL As New DoctorBLL
            Call LoadInPatientInfo()
            Dim doctabl As DataTable
            doctabl = _DoctorBLL.GetUserWiseDoctors("", Request("DoCode"), "")
            hdn_DNNCODE.Value = ""
            ' In VB a missing request value compares equal to "", so VisitNo must be present and
            ' non-empty to take this branch. Otherwise IpNo is tried, and with neither the form
            ' stays blank.
            If Not (Request("VisitNo") = "") Then
                If Not (IsNothing(Request.Item("pt_no"))) Then

                    Call getNutritionDetails("", Request.Item("pt_no"), Request.Item("VisitNo"))

                End If
            ElseIf Not (Request("IpNo") = "") Then
                If Not (IsNothing(Request.Item("pt_no"))) Then
                    Call getNutritionDetails(Request.Item("IpNo"), Request.Item("pt_no"), "")
                End If
            End If
            ' This runs after getNutritionDetails, so on first load the date box shows today's
            ' date even when a stored assessment was loaded.
            txtdatetime2.Value = _genfun.GetDateString(System.DateTime.Now.ToString(), "dd/MM/yyyy")
        End If
    End Sub

    Public Sub btnNewClick(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    ''' <summary>
    ''' Checks the required fields, builds the DTO from the controls, then saves or updates. On
    ''' success it re-reads the record so the form reflects what was stored. Any exception is logged
    ''' and reported to the user as a failed save.
    ''' </summary>
    Private Sub SaveEntry()
        Try

            ' Height, weight and prescribed diet are checked in that order. The first empty one
            ' shows an error, takes focus, and stops the save.
            If txtAdmitHt.Value = "" Then
                Call RunScript("ShowError('Error','Height is mandatory');", True)
                txtAdmitHt.Focus()
                Exit Sub
            End If
            If txtAdmitWeight.Value = "" Then
                Call RunScript("ShowError('Error','Weight is mandatory');")
                txtAdmitWeight.Focus()
                Exit Sub
            End If

            If txtPrescribedFood.Value = "" Then
                Call RunScript("ShowError('Error','Prescribed diet is mandatory');")
                txtPrescribedFood.Focus()
                Exit Sub
            End If
            Dim DTNutritionAssesPaediatricsDto As New DTNutritionAssesPaediatricsDto
            ' Each identifier is copied only when present in the request, so a record keyed by
            ' visit leaves IP_NO unset, and the reverse holds for an in-patient record.
            If Not IsNothing(Request("VisitNo")) Then
                DTNutritionAssesPaediatricsDto.VSC_SLNO = Request("VisitNo")
            End If
            If Not IsNothing(Request("pt_no")) Then
                DTNutritionAssesPaediatricsDto.PT_NO = Request("pt_no")
            End If
            If Not IsNothing(Request("IpNo")) Then
                DTNutritionAssesPaediatricsDto.IP_NO = Request("IpNo")
            End If
            If Not IsNothing(Request("DoCode")) Then
                DTNutritionAssesPaediatricsDto.DO_CODE = Request("DoCode")
            End If
            _genfun.ConvertToDate(txtdatetime2.Value, DTNutritionAssesPaediatricsDto.NutritionDATETIME, "dd/MM/yyyy")
            ' Optional numeric boxes left blank are stored as 0. getNutritionDetails treats 0 as
            ' "no value" when it derives the percentages.
            DTNutritionAssesPaediatricsDto.HEADCIRC = IIf(Not txtHeadCirc.Value = "", txtHeadCirc.Value, 0)
            DTNutritionAssesPaediatricsDto.MIDUPARMCIRC = IIf(Not txtMidUpprArmCirc.Value = "", txtMidUpprArmCirc.Value, 0)
            DTNutritionAssesPaediatricsDto.WEIGHT = IIf(Not txtAdmitWeight.Value = "", txtAdmitWeight.Value, 0)

            DTNutritionAssesPaediatricsDto.WEIGHTFORHEIGHT = IIf(Not txtWeightforHt.Value = "", txtWeightforHt.Value, 0)
            ' The dropdown's position, not its value, is stored. getNutritionDetails restores it
            ' through SelectedIndex, so reordering the list items changes the meaning of saved
            ' records.
            DTNutritionAssesPaediatricsDto.WEIGHTFORHEIGHTWASTING = ddl_WeightfoHtWasting.SelectedIndex

            DTNutritionAssesPaediatricsDto.HEIGHT = IIf(Not txtAdmitHt.Value = "", txtAdmitHt.Value, 0)
            DTNutritionAssesPaediatricsDto.HEIGHTFORAGE = IIf(Not txtHtforAge.Value = "", txtHtforAge.Value, 0)
            DTNutritionAssesPaediatricsDto.HEIGHTFORAGESTUNTING = ddl_HeightfoAgeStunting.SelectedIndex

            ' Each checkbox is stored as "1" or "0". getNutritionDetails compares these columns
            ' with 1 when it restores the ticks.
            DTNutritionAssesPaediatricsDto.CHEWORSWALLOWDIFF = IIf(chkChewing.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.ORALNPOIVINATKE = IIf(chkOralIntake.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.TPNPPNTUBEFEED = IIf(chktubefeed.Checked = True, "1", "0")

            DTNutritionAssesPaediatricsDto.LOSSAPPETITE = IIf(chklossofappetite.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.VOMITING = IIf(chkvomiting.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.NAUSEA = IIf(chknausea.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.DIARRHOEA = IIf(chkdiarrhoea.Checked = True, "1", "0")

            DTNutritionAssesPaediatricsDto.MALNUTRITION = IIf(chkMAlnutrition.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.DISORDERS = IIf(chkCardiacDisorder.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.JUVENILEDIABETES = IIf(chkJuvDiabts.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.SEPSIS = IIf(chkSepsis.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.DYSPHAGIA = IIf(chkDysphagia.Checked = True, "1", "0")
            DTNutritionAssesPaediatricsDto.OBESITY = IIf(chkObesity.Checked = True, "1", "0")
            ' Free-text other diagnosis is sent only when its box is ticked. On reload, a non-null
            ' value is what ticks the box again.
            If chkDiagOthers.Checked = True Then
                DTNutritionAssesPaediatricsDto.OTHERDIAGNOSIS = txtDiagOthers.Value

            End If

            ' SelectedItem is Nothing when a radio list has no choice, and the resulting exception
            ' ends up in the catch as a failed save.
            DTNutritionAssesPaediatricsDto.SURGINTERVENTION = RBtb_SurgicalInvtn.SelectedItem.Value
            DTNutritionAssesPaediatricsDto.DROOLINGSALIVA = RBtn_DoorlingSaliva.SelectedItem.Value
            DTNutritionAssesPaediatricsDto.LACTOINTOLERENCE = RBtn_Lactose.SelectedItem.Value
            DTNutritionAssesPaediatricsDto.FOODPREFER = RBtn_foodpreferences.SelectedItem.Value
            ' Food preference value 2 is the option that carries the free-text detail. The same
            ' value gates loading that text back.
            If RBtn_foodpreferences.SelectedItem.Value = 2 Then
                DTNutritionAssesPaediatricsDto.FOODPREFEROTHER = txtFoodothers.Value
            End If

            DTNutritionAssesPaediatricsDto.DIETPRESCRIBED = txtPrescribedFood.Value

            DTNutritionAssesPaediatricsDto.DNC_STATUS = "Y"
            DTNutritionAssesPaediatricsDto.US_CODE = Session("UserCode")
            Dim blnStatus As Boolean

            ' The existence check decides insert versus update. An empty code means no stored
            ' assessment matches this patient and visit or admission.
            Dim existingCode As String = GetNutritionCode()
            If existingCode = "" Then
                blnStatus = New DTNutritionAssesPaediatricsBLL().SaveNutritionAssessmentPaediatrics(DTNutritionAssesPaediatricsDto)
            Else
                DTNutritionAssesPaediatricsDto.DNN_CODE = existingCode

                blnStatus = New DTNutritionAssesPaediatricsBLL().UpdateNutritionAssessmentPaediatrics(DTNutritionAssesPaediatricsDto)
            End If



            ' After a successful save the record is re-read through the same VisitNo-then-IpNo
            ' choice as Page_Load. The print button is shown both server-side and by script.
            If blnStatus = True Then
                Call RunScript("ShowSuccess('Data Saved successfully');")
                If Not (Request("VisitNo") = "") Then
                    If Not (IsNothing(Request.Item("pt_no"))) Then
                        Call getNutritionDetails("", Request.Item("pt_no"), Request.Item("VisitNo"))
                    End If
                ElseIf Not (Request("IpNo") = "") Then
                    If Not (IsNothing(Request.Item("pt_no"))) Then
                        Call getNutritionDetails(Request.Item("IpNo"), Request.Item("pt_no"), "")
                    End If
                End If
                btPrint.Visible = True
                Call RunScript("$('#btPrint').show();", True)
            Else
                Call RunScript("ShowError('Error','Failed to save');")
            End If

        Catch exp As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & exp.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, exp, "", "")
            Call RunScript("ShowError('Error','Failed to save');")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored assessment code for the current request's patient and visit, or for the
    ''' patient and admission when no VisitNo is given. Convert.ToString turns missing request
    ''' values into "", so absent keys simply skip the lookup. The method returns "" when there is
    ''' no lookup, no row, or a null code.
    ''' </summary>
    Private Function GetNutritionCode() As String
        Dim PtNo As String = Convert.ToString(Request.Item("pt_no"))
        Dim VscSlno As String = Convert.ToString(Request("VisitNo"))
        Dim IpNo As String = Convert.ToString(Request("IpNo"))
        Dim dtNutritionTbl As New DataTable()
        Dim _DTNutritionAssesPaediatricsBLL As New DTNutritionAssesPaediatricsBLL
        If VscSlno <> "" Then
            If PtNo <> "" Then
                dtNutritionTbl = _DTNutritionAssesPaediatricsBLL.GetNutritionaAssessments("", PtNo, VscSlno)
            End If
        ElseIf IpNo <> "" AndAlso PtNo <> "" Then
            dtNutritionTbl = _DTNutritionAssesPaediatricsBLL.GetNutritionaAssessments(IpNo, PtNo, "")
        End If
        If dtNutritionTbl IsNot Nothing AndAlso dtNutritionTbl.Rows.Count > 0 AndAlso Not IsDBNull(dtNutritionTbl.Rows(0)("DNC_CODE")) Then
            Return dtNutritionTbl.Rows(0)("DNC_CODE").ToString()
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Loads the first matching assessment into the controls and shows the print button. When
    ''' nothing matches, it hides the print button and adds a right margin to the close button.
    ''' </summary>
    Private Sub getNutritionDetails(Optional ByVal IpNo As String = "", Optional ByVal PtNo As String = "", Optional ByVal Vsc_Slno As String = "")
        Dim dtNutritionTbl As New DataTable()

        Dim _DTNutritionAssesPaediatricsBLL As New DTNutritionAssesPaediatricsBLL
        If PtNo <> "" And Vsc_Slno <> "" Then
            dtNutritionTbl = _DTNutritionAssesPaediatricsBLL.GetNutritionaAssessments("", PtNo, Vsc_Slno)
        ElseIf IpNo <> "" And PtNo <> "" Then
            dtNutritionTbl = _DTNutritionAssesPaediatricsBLL.GetNutritionaAssessments(IpNo, PtNo, "")
        End If

        If dtNutritionTbl.Rows.Count > 0 Then
            ' The record code goes into a hidden field so the client page keeps it. SaveEntry does
            ' not read it and looks the code up again through GetNutritionCode.
            hdn_DNNCODE.Value = dtNutritionTbl.Rows(0)("DNC_CODE")
            txtdatetime2.Value = Format(dtNutritionTbl.Rows(0)("DND_DATETIME"), "dd/MM/yyyy")
            txtHeadCirc.Value = dtNutritionTbl.Rows(0)("DNN_HEADCIRC")
            txtMidUpprArmCirc.Value = dtNutritionTbl.Rows(0)("DNN_MIDUPARMCIRC")
            txtAdmitWeight.Value = dtNutritionTbl.Rows(0)("DNN_WEIGHT")
            txtWeightforHt.Value = dtNutritionTbl.Rows(0)("DNN_WEIGHTFORHEIGHT")
            ddl_WeightfoHtWasting.SelectedIndex = dtNutritionTbl.Rows(0)("DNC_WEIGHTFORHEIGHTWASTING")
            ' The derived percentage is weight divided by the weight-for-height reference, times
            ' 100. For example, 12 and 15 give 80, shown as "80.00". The "00.00" pattern pads
            ' small values, so 5.5 becomes "05.50". Zero in either box skips the calculation and
            ' leaves the percentage box untouched.
            If (txtAdmitWeight.Value > 0) AndAlso (txtWeightforHt.Value > 0) Then

                Dim weightForHtPer As Decimal
                weightForHtPer = (txtAdmitWeight.Value / txtWeightforHt.Value) * 100
                txtWeightforHtPer.Value = weightForHtPer.ToString("00.00")
            End If


            txtAdmitHt.Value = dtNutritionTbl.Rows(0)("DNN_HEIGHT")
            txtHtforAge.Value = dtNutritionTbl.Rows(0)("DNN_HEIGHTFORAGE")
            ddl_HeightfoAgeStunting.SelectedIndex = dtNutritionTbl.Rows(0)("DNV_HEIGHTFORAGESTUNTING")

            ' Same derivation for height: 95 against a height-for-age of 100 gives "95.00", and
            ' 110 gives "110.00".
            If (txtAdmitHt.Value > 0) AndAlso (txtHtforAge.Value > 0) Then

                Dim htForAgePer As Decimal
                htForAgePer = (Convert.ToDecimal(txtAdmitHt.Value) / Convert.ToDecimal(txtHtforAge.Value)) * 100
                txtHtforAgePer.Value = htForAgePer.ToString("00.00")
            End If

            ' Each flag column is compared with 1, and anything else unticks the box, so a saved
            ' "0" and any other value both show as unchecked.
            If (dtNutritionTbl.Rows(0)("DNC_CHEWORSWALLOWDIFF") = 1) Then
                chkChewing.Checked = True
            Else
                chkChewing.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_ORALNPOIVINATKE") = 1) Then
                chkOralIntake.Checked = True
            Else
                chkOralIntake.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_TPNPPNTUBEFEED") = 1) Then
                chktubefeed.Checked = True
            Else
                chktubefeed.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_LOSSAPPETITE") = 1) Then
                chklossofappetite.Checked = True
            Else
                chklossofappetite.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_NAUSEA") = 1) Then
                chknausea.Checked = True
            Else
                chknausea.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_VOMITING") = 1) Then
                chkvomiting.Checked = True
            Else
                chkvomiting.Checked = False
            End If


            If (dtNutritionTbl.Rows(0)("DNC_DIARRHOEA") = 1) Then
                chkdiarrhoea.Checked = True
            Else
                chkdiarrhoea.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_MALNUTRITION") = 1) Then
                chkMAlnutrition.Checked = True
            Else
                chkMAlnutrition.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_SEPSIS") = 1) Then
                chkSepsis.Checked = True
            Else
                chkSepsis.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_DISORDERS") = 1) Then
                chkCardiacDisorder.Checked = True
            Else
                chkCardiacDisorder.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_DYSPHAGIA") = 1) Then
                chkDysphagia.Checked = True
            Else
                chkDysphagia.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_JUVENILEDIABETES") = 1) Then
                chkJuvDiabts.Checked = True
            Else
                chkJuvDiabts.Checked = False
            End If

            If (dtNutritionTbl.Rows(0)("DNC_OBESITY") = 1) Then
                chkObesity.Checked = True
            Else
                chkObesity.Checked = False
            End If
            If Not (IsDBNull(dtNutritionTbl.Rows(0)("DNC_OTHERDIAGNOSIS"))) Then
                chkDiagOthers.Checked = True
                txtDiagOthers.Value = dtNutritionTbl.Rows(0)("DNC_OTHERDIAGNOSIS")
            Else
                chkDiagOthers.Checked = False
            End If


            ' These assignments expect the stored values to match items in each radio list, since
            ' they select by value rather than by position.
            RBtb_SurgicalInvtn.SelectedValue = dtNutritionTbl.Rows(0)("DNC_SURGINTERVENTION")
            RBtn_DoorlingSaliva.SelectedValue = dtNutritionTbl.Rows(0)("DNC_DROOLINGSALIVA")
            RBtn_Lactose.SelectedValue = dtNutritionTbl.Rows(0)("DNC_LACTOINTOLERENCE")
            RBtn_foodpreferences.SelectedValue = dtNutritionTbl.Rows(0)("DNC_FOODPREFER")
            If RBtn_foodpreferences.SelectedValue = 2 AndAlso Not (IsDBNull(dtNutritionTbl.Rows(0)("DNC_FOODPREFEROTHER"))) Then
                txtFoodothers.Value = dtNutritionTbl.Rows(0)("DNC_FOODPREFEROTHER")
            End If
            txtPrescribedFood.Value = dtNutritionTbl.Rows(0)("DNC_DIETPRESCRIBED")

            btPrint.Visible = True

        Else

            btPrint.Visible = False
            btClose.Style.Add("margin-right", "16px")
        End If
    End Sub

    ''' <summary>
    ''' Save postback; validation, persistence, user messages and reload all happen in SaveEntry.
    ''' </summary>
    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSave.Click
        Call SaveEntry()

    End Sub

    Protected Sub btClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btClose.Click

    End Sub

    ''' <summary>
    ''' Sends JavaScript to the browser through ScriptManager, so it also works during partial
    ''' postbacks. With addScriptTag the script is wrapped to run once the DOM is ready. The key
    ''' joins the current second with a random number, so several scripts registered in one request
    ''' do not replace each other.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If (addScriptTag = True) Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub

End Class
