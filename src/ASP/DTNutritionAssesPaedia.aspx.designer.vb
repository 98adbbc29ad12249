Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class dietary_dtnutritionassespaedia_aspx
        Inherits Global.Dietary_DTNutritionAssesPaedia
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Dietary/DTNutritionAssesPaedia.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Dietary/DTNutritionAssesPaedia.aspx"
                dependencies(1) = "~/Dietary/DTNutritionAssesPaedia.aspx.vb"
                fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function BuildTitle() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Nutrition Assesment (Paediatrics)"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildEmrStyleLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPatientRecordLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildNsStyleLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildJqueryUiLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPaginationLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHead() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Dim titleControl As HtmlTitle = Me.BuildTitle()
            Dim emrStyle, patientRecord, nsStyle, jqueryUi, pagination As HtmlLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(titleControl)
            emrStyle = Me.BuildEmrStyleLink()
            parser.AddParsedSubObject(emrStyle)
            patientRecord = Me.BuildPatientRecordLink()
            parser.AddParsedSubObject(patientRecord)
            nsStyle = Me.BuildNsStyleLink()
            parser.AddParsedSubObject(nsStyle)
            jqueryUi = Me.BuildJqueryUiLink()
            parser.AddParsedSubObject(jqueryUi)
            pagination = Me.BuildPaginationLink()
            parser.AddParsedSubObject(pagination)
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.RenderHead))
            Return ctrl
        End Function

        Private Sub RenderHead(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(writer)
            parameterContainer.Controls(1).RenderControl(writer)
            parameterContainer.Controls(2).RenderControl(writer)
            parameterContainer.Controls(3).RenderControl(writer)
            Me.WriteUTF8ResourceString(writer, 0, 528, True)
            parameterContainer.Controls(4).RenderControl(writer)
            parameterContainer.Controls(5).RenderControl(writer)
            Me.WriteUTF8ResourceString(writer, 528, 950, True)
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "            }" & vbCrLf & "            else if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            Me.WriteUTF8ResourceString(writer, 1478, 3182, True)
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                    minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "                }" & vbCrLf & "                else if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                    minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("';" & vbCrLf & "                }" & vbCrLf & "                $('#hdnServerDate').val(minDt);" & vbCrLf & "                var timeCheck = function (newCurrentDateTime) {" & vbCrLf & "                    if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                        minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "                    }" & vbCrLf & "                    else if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                        minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            Me.WriteUTF8ResourceString(writer, 4660, 990, True)
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("IpNo")))
            writer.Write("' == """") {" & vbCrLf & vbCrLf & "                    VstIpNo = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitNo")))
            writer.Write("';" & vbCrLf & "                    VstDate = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "                    $(""#hdnChanged"").val(""N"");" & vbCrLf & "                    url= '../Dietary/DTPrintPreview.aspx?Page=DTNUTRITIONASSESSMENT&type=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("type")))
            writer.Write("' + '&Pt_No=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("pt_no")))
            writer.Write("' + '&VisitNo=' + VstIpNo + '&VisitDate=' + VstDate + '&DoCode=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
            writer.Write("' + '&OPIP=OP&Popup=Y';" & vbCrLf & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & "                    VstIpNo = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("IpNo")))
            writer.Write("';" & vbCrLf & "                    VstDate = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("';" & vbCrLf & "                    $(""#hdnChanged"").val(""N"");" & vbCrLf & "                    url = '../Dietary/DTPrintPreview.aspx?Page=DTNUTRITIONASSESSMENT&type=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("type")))
            writer.Write("' + '&Pt_No=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("pt_no")))
            writer.Write("' + '&VisitNo=' + VstIpNo + '&VisitDate=' + VstDate + '&DoCode=' + '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
            Me.WriteUTF8ResourceString(writer, 5650, 1241, True)
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("' !== """") {" & vbCrLf & "            minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "        }" & vbCrLf & "        else if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("' !== """") {" & vbCrLf & "            minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("';" & vbCrLf & "        }" & vbCrLf & "    $('#hdnServerDate').val(minDt);" & vbCrLf & "    var timeCheck = function (newCurrentDateTime) {" & vbCrLf & "        if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
            writer.Write("';" & vbCrLf & "            }" & vbCrLf & "            else if ('")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            writer.Write("' !== """") {" & vbCrLf & "                minDt = '")
            writer.Write(HttpUtility.JavaScriptStringEncode(Me.Request("VisitDate")))
            Me.WriteUTF8ResourceString(writer, 6891, 2308, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildLoadMessageTemplate(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildDivLoadMessage() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            divLoadMessage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.BuildLoadMessageTemplate))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildUpdatePanel1Template(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9199, 287, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.BuildUpdatePanel1Template))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHdnServerDate() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnServerDate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnServerDate"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHdnDnnCode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdn_DNNCODE = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdn_DNNCODE"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildUpdateProgress1Template(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildUpdateProgress1() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            UpdateProgress1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.BuildUpdateProgress1Template))
            ctrl.ID = "UpdateProgress1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtHeadCirc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtHeadCirc = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 1px solid #898A8B; color:black;font-weight:initial; width: 22%")
            ctrl.ID = "txtHeadCirc"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtMidUpprArmCirc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtMidUpprArmCirc = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 1px solid #898A8B;color:black;font-weight:initial; width: 22%")
            ctrl.ID = "txtMidUpprArmCirc"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv3() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div3 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div3"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 81%")
            Dim headCirc, midUpperArmCirc As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9486, 442, True))
            headCirc = Me.BuildTxtHeadCirc()
            parser.AddParsedSubObject(headCirc)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9928, 296, True))
            midUpperArmCirc = Me.BuildTxtMidUpprArmCirc()
            parser.AddParsedSubObject(midUpperArmCirc)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div class=""clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtDateTime2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtdatetime2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdatetime2"
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 65%;color:black;font-weight:initial; border: 1px solid #898A8B;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtAdmitWeight() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtAdmitWeight = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAdmitWeight"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;color:black;font-weight:initial; padding-left:0PX;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtWeightforHt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtWeightforHt = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightforHt"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;color:black;font-weight:initial; border: 1px solid #898A8B;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtWeightforHtPer() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtWeightforHtPer = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightforHtPer"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;color:black;font-weight:initial; border: 1px solid #898A8B;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWastingItemSelect() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWastingItemNormal() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Normal(90% - 110%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWastingItemMild() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Mild Malnutrition(80% - 89%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWastingItemModerate() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "Moderate Malnutrition(70% - 79%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWastingItemSevere() As ListItem
            Dim item As New ListItem()
            item.Value = "4"
            item.Text = "Severe Malnutrition(70% or oedema)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDdlWeightfoHtWasting() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            ddl_WeightfoHtWasting = ctrl
            ctrl.ID = "ddl_WeightfoHtWasting"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 41.2%; color:black;font-weight:initial; border: 1px solid #898A8B;")
            Dim selectItem As ListItem = Me.BuildWastingItemSelect()
            Dim normalItem, mildItem, moderateItem, severeItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(selectItem)
            normalItem = Me.BuildWastingItemNormal()
            parser.AddParsedSubObject(normalItem)
            mildItem = Me.BuildWastingItemMild()
            parser.AddParsedSubObject(mildItem)
            moderateItem = Me.BuildWastingItemModerate()
            parser.AddParsedSubObject(moderateItem)
            severeItem = Me.BuildWastingItemSevere()
            parser.AddParsedSubObject(severeItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv1() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%")
            Dim admitWeight, weightForHt, weightForHtPer As HtmlInputText
            Dim wasting As HtmlSelect
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10224, 386, True))
            admitWeight = Me.BuildTxtAdmitWeight()
            parser.AddParsedSubObject(admitWeight)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10610, 279, True))
            weightForHt = Me.BuildTxtWeightforHt()
            parser.AddParsedSubObject(weightForHt)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10889, 281, True))
            weightForHtPer = Me.BuildTxtWeightforHtPer()
            parser.AddParsedSubObject(weightForHtPer)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11170, 289, True))
            wasting = Me.BuildDdlWeightfoHtWasting()
            parser.AddParsedSubObject(wasting)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div class=""Clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtAdmitHt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtAdmitHt = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAdmitHt"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;color:black;font-weight:initial; padding-left:0PX;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtHtforAge() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtHtforAge = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHtforAge"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; border: 1px solid #898A8B;color:black;font-weight:initial;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtHtforAgePer() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtHtforAgePer = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHtforAgePer"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; border: 1px solid #898A8B;color:black;font-weight:initial;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStuntingItemSelect() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStuntingItemNormal() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Normal (95% - 105%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStuntingItemMild() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Mild Malnutrition (90% - 94%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStuntingItemModerate() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "Moderate Malnutrition(85% - 89%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStuntingItemSevere() As ListItem
            Dim item As New ListItem()
            item.Value = "4"
            item.Text = "Severe Malnutrition(Less than 85%)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDdlHeightfoAgeStunting() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            ddl_HeightfoAgeStunting = ctrl
            ctrl.ID = "ddl_HeightfoAgeStunting"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 41.2%;color:black;font-weight:initial; border: 1px solid #898A8B; ")
            Dim selectItem As ListItem = Me.BuildStuntingItemSelect()
            Dim normalItem, mildItem, moderateItem, severeItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(selectItem)
            normalItem = Me.BuildStuntingItemNormal()
            parser.AddParsedSubObject(normalItem)
            mildItem = Me.BuildStuntingItemMild()
            parser.AddParsedSubObject(mildItem)
            moderateItem = Me.BuildStuntingItemModerate()
            parser.AddParsedSubObject(moderateItem)
            severeItem = Me.BuildStuntingItemSevere()
            parser.AddParsedSubObject(severeItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div2"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%")
            Dim admitHt, htForAge, htForAgePer As HtmlInputText
            Dim stunting As HtmlSelect
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11459, 379, True))
            admitHt = Me.BuildTxtAdmitHt()
            parser.AddParsedSubObject(admitHt)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11838, 275, True))
            htForAge = Me.BuildTxtHtforAge()
            parser.AddParsedSubObject(htForAge)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12113, 277, True))
            htForAgePer = Me.BuildTxtHtforAgePer()
            parser.AddParsedSubObject(htForAgePer)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12390, 286, True))
            stunting = Me.BuildDdlHeightfoAgeStunting()
            parser.AddParsedSubObject(stunting)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div class=""Clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkChewing() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkChewing = ctrl
            ctrl.ID = "chkChewing"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkOralIntake() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkOralIntake = ctrl
            ctrl.ID = "chkOralIntake"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkTubeFeed() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chktubefeed = ctrl
            ctrl.ID = "chktubefeed"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv4() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div4 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div4"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%")
            Dim chewing, oralIntake, tubeFeed As HtmlInputCheckBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div class=""W98"">" & vbCrLf & "                                <h1 class=""SubText"">FEEDING</h1>" & vbCrLf & "                                <div class=""clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                                "))
            chewing = Me.BuildChkChewing()
            parser.AddParsedSubObject(chewing)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12676, 313, True))
            oralIntake = Me.BuildChkOralIntake()
            parser.AddParsedSubObject(oralIntake)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12989, 322, True))
            tubeFeed = Me.BuildChkTubeFeed()
            parser.AddParsedSubObject(tubeFeed)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13311, 329, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkLossOfAppetite() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chklossofappetite = ctrl
            ctrl.ID = "chklossofappetite"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkVomiting() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkvomiting = ctrl
            ctrl.ID = "chkvomiting"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkNausea() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chknausea = ctrl
            ctrl.ID = "chknausea"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkDiarrhoea() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkdiarrhoea = ctrl
            ctrl.ID = "chkdiarrhoea"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv5() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div5 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div5"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%")
            Dim lossOfAppetite, vomiting, nausea, diarrhoea As HtmlInputCheckBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div class=""W98"">" & vbCrLf & "                                <h1 class=""SubText"">GI SYMPTOMS</h1>" & vbCrLf & "                                <div class=""clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                                "))
            lossOfAppetite = Me.BuildChkLossOfAppetite()
            parser.AddParsedSubObject(lossOfAppetite)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13640, 308, True))
            vomiting = Me.BuildChkVomiting()
            parser.AddParsedSubObject(vomiting)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13948, 288, True))
            nausea = Me.BuildChkNausea()
            parser.AddParsedSubObject(nausea)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14236, 287, True))
            diarrhoea = Me.BuildChkDiarrhoea()
            parser.AddParsedSubObject(diarrhoea)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14523, 337, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkMalnutrition() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkMAlnutrition = ctrl
            ctrl.ID = "chkMAlnutrition"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkCardiacDisorder() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkCardiacDisorder = ctrl
            ctrl.ID = "chkCardiacDisorder"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkJuvDiabts() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkJuvDiabts = ctrl
            ctrl.ID = "chkJuvDiabts"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkDiagOthers() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkDiagOthers = ctrl
            ctrl.ID = "chkDiagOthers"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtDiagOthers() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDiagOthers = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDiagOthers"
            ctrl.Disabled = True
            ctrl.MaxLength = 30
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; border: 1px solid #898A8B; margin-left: 0px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkSepsis() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkSepsis = ctrl
            ctrl.ID = "chkSepsis"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkDysphagia() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkDysphagia = ctrl
            ctrl.ID = "chkDysphagia"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildChkObesity() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkObesity = ctrl
            ctrl.ID = "chkObesity"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSurgicalItemYes() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSurgicalItemNo() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSurgicalItemNone() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Selected = True
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildSurgicalItems(ByVal items As ListItemCollection)
            Dim yesItem As ListItem = Me.BuildSurgicalItemYes()
            items.Add(yesItem)
            Dim noItem As ListItem = Me.BuildSurgicalItemNo()
            items.Add(noItem)
            Dim noneItem As ListItem = Me.BuildSurgicalItemNone()
            items.Add(noneItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRBtbSurgicalInvtn() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            RBtb_SurgicalInvtn = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RBtb_SurgicalInvtn"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            Me.BuildSurgicalItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSalivaItemYes() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSalivaItemNo() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSalivaItemNone() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Selected = True
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildSalivaItems(ByVal items As ListItemCollection)
            Dim yesItem As ListItem = Me.BuildSalivaItemYes()
            items.Add(yesItem)
            Dim noItem As ListItem = Me.BuildSalivaItemNo()
            items.Add(noItem)
            Dim noneItem As ListItem = Me.BuildSalivaItemNone()
            items.Add(noneItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRBtnDoorlingSaliva() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            RBtn_DoorlingSaliva = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RBtn_DoorlingSaliva"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            Me.BuildSalivaItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv6() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div6 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div6"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%")
            Dim malnutrition As HtmlInputCheckBox
            Dim droolingSaliva As RadioButtonList
            Dim cardiacDisorder, juvDiabts, diagOthers As HtmlInputCheckBox
            Dim diagOthersText As HtmlInputText
            Dim sepsis, dysphagia, obesity As HtmlInputCheckBox
            Dim surgicalInvtn As RadioButtonList
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14860, 438, True))
            malnutrition = Me.BuildChkMalnutrition()
            parser.AddParsedSubObject(malnutrition)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15298, 322, True))
            cardiacDisorder = Me.BuildChkCardiacDisorder()
            parser.AddParsedSubObject(cardiacDisorder)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15620, 352, True))
            juvDiabts = Me.BuildChkJuvDiabts()
            parser.AddParsedSubObject(juvDiabts)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15972, 338, True))
            diagOthers = Me.BuildChkDiagOthers()
            parser.AddParsedSubObject(diagOthers)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label class=""bedshift_popup_txt1"" style=""width: 15%; margin-left: 10px;"">" & vbCrLf & "                                            Others</label>" & vbCrLf & "                                        "))
            diagOthersText = Me.BuildTxtDiagOthers()
            parser.AddParsedSubObject(diagOthersText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16310, 270, True))
            sepsis = Me.BuildChkSepsis()
            parser.AddParsedSubObject(sepsis)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16580, 315, True))
            dysphagia = Me.BuildChkDysphagia()
            parser.AddParsedSubObject(dysphagia)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16895, 318, True))
            obesity = Me.BuildChkObesity()
            parser.AddParsedSubObject(obesity)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17213, 573, True))
            surgicalInvtn = Me.BuildRBtbSurgicalInvtn()
            parser.AddParsedSubObject(surgicalInvtn)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <label style=""float: left; padding-top: 5px"">" & vbCrLf & "                                    Does the patient have drooling of saliva?</label>" & vbCrLf & "                                "))
            droolingSaliva = Me.BuildRBtnDoorlingSaliva()
            parser.AddParsedSubObject(droolingSaliva)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLactoseItemYes() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLactoseItemNo() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLactoseItemNone() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Selected = True
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildLactoseItems(ByVal items As ListItemCollection)
            Dim yesItem As ListItem = Me.BuildLactoseItemYes()
            items.Add(yesItem)
            Dim noItem As ListItem = Me.BuildLactoseItemNo()
            items.Add(noItem)
            Dim noneItem As ListItem = Me.BuildLactoseItemNone()
            items.Add(noneItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRBtnLactose() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            RBtn_Lactose = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RBtn_Lactose"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            Me.BuildLactoseItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFoodItemVeg() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Selected = True
            item.Text = "Veg"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFoodItemNonVeg() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Non - Veg"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFoodItemOthers() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Others"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildFoodItems(ByVal items As ListItemCollection)
            Dim vegItem As ListItem = Me.BuildFoodItemVeg()
            items.Add(vegItem)
            Dim nonVegItem As ListItem = Me.BuildFoodItemNonVeg()
            items.Add(nonVegItem)
            Dim othersItem As ListItem = Me.BuildFoodItemOthers()
            items.Add(othersItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRBtnFoodPreferences() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            RBtn_foodpreferences = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RBtn_foodpreferences"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            Me.BuildFoodItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtFoodOthers() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtFoodothers = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFoodothers"
            ctrl.Disabled = True
            ctrl.MaxLength = 30
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTxtPrescribedFood() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            txtPrescribedFood = ctrl
            ctrl.ID = "txtPrescribedFood"
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "multy Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 20px; width: 88%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDiv7() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div7 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div7"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            Dim lactose, foodPreferences As RadioButtonList
            Dim foodOthers As HtmlInputText
            Dim prescribedFood As HtmlTextArea
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div style=""width: 100%"">" & vbCrLf & "                                <h1 class=""SubText"">LACTOSE INTOLERENCE</h1>" & vbCrLf & "                                "))
            lactose = Me.BuildRBtnLactose()
            parser.AddParsedSubObject(lactose)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17786, 369, True))
            foodPreferences = Me.BuildRBtnFoodPreferences()
            parser.AddParsedSubObject(foodPreferences)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
            foodOthers = Me.BuildTxtFoodOthers()
            parser.AddParsedSubObject(foodOthers)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18155, 325, True))
            prescribedFood = Me.BuildTxtPrescribedFood()
            parser.AddParsedSubObject(prescribedFood)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildUpdatePanel5Template(ByVal container As Control)
            Dim progress As UpdateProgress
            Dim div3Control As HtmlGenericControl
            Dim dateTime2 As HtmlInputText
            Dim div1Control, div2Control, div4Control, div5Control, div6Control, div7Control As HtmlGenericControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "            "))
            progress = Me.BuildUpdateProgress1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""Clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                    <div id="""" class=""DivisionBox"">" & vbCrLf & "                        "))
            div3Control = Me.BuildDiv3()
            parser.AddParsedSubObject(div3Control)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18480, 299, True))
            dateTime2 = Me.BuildTxtDateTime2()
            parser.AddParsedSubObject(dateTime2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        "))
            div1Control = Me.BuildDiv1()
            parser.AddParsedSubObject(div1Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            div2Control = Me.BuildDiv2()
            parser.AddParsedSubObject(div2Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            div4Control = Me.BuildDiv4()
            parser.AddParsedSubObject(div4Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            div5Control = Me.BuildDiv5()
            parser.AddParsedSubObject(div5Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            div6Control = Me.BuildDiv6()
            parser.AddParsedSubObject(div6Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <br />" & vbCrLf & "                        "))
            div7Control = Me.BuildDiv7()
            parser.AddParsedSubObject(div7Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div class=""Clear"">" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""Clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildUpdatePanel5() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            updatepanel5 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.BuildUpdatePanel5Template))
            ctrl.ID = "updatepanel5"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBtPrint() As Button
            Dim ctrl As New Button()
            btPrint = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btPrint"
            ctrl.CssClass = "NewButton"
            ctrl.AccessKey = "p"
            ctrl.Text = "Print[Alt+P] "
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; height:30px;")
            ctrl.UseSubmitBehavior = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBtSave() As Button
            Dim ctrl As New Button()
            btSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btSave"
            ctrl.CssClass = "NewButton"
            ctrl.AccessKey = "s"
            ctrl.Text = "Save[Alt+S]"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", " width: 100px; height:30px;")
            ctrl.UseSubmitBehavior = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBtClose() As Button
            Dim ctrl As New Button()
            btClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btClose"
            ctrl.CssClass = "NewButton"
            ctrl.AccessKey = "o"
            ctrl.Text = "Close[Alt+O] "
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; height:30px;")
            ctrl.UseSubmitBehavior = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHdnSelectedTab() As HiddenField
            Dim ctrl As New HiddenField()
            hdnSelectedTab = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnSelectedTab"
            ctrl.Value = "0"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildUpdatePanel2Template(ByVal container As Control)
            Dim loadMessage As UpdateProgress
            Dim panel1 As UpdatePanel
            Dim serverDate, dnnCode As HtmlInputHidden
            Dim panel5 As UpdatePanel
            Dim printButton, saveButton, closeButton As Button
            Dim selectedTab As HiddenField
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "       " & vbCrLf & "            "))
            loadMessage = Me.BuildDivLoadMessage()
            parser.AddParsedSubObject(loadMessage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            "))
            panel1 = Me.BuildUpdatePanel1()
            parser.AddParsedSubObject(panel1)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18779, 447, True))
            serverDate = Me.BuildHdnServerDate()
            parser.AddParsedSubObject(serverDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            dnnCode = Me.BuildHdnDnnCode()
            parser.AddParsedSubObject(dnnCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      " & vbCrLf & "            "))
            panel5 = Me.BuildUpdatePanel5()
            parser.AddParsedSubObject(panel5)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19226, 449, True))
            printButton = Me.BuildBtPrint()
            parser.AddParsedSubObject(printButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            saveButton = Me.BuildBtSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            closeButton = Me.BuildBtClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            selectedTab = Me.BuildHdnSelectedTab()
            parser.AddParsedSubObject(selectedTab)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "            </div>" & vbCrLf & "                   "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildSaveTrigger() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btSave"
            trigger.EventName = "Click"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildUpdatePanel2Triggers(ByVal triggers As UpdatePanelTriggerCollection)
            Dim saveTrigger As AsyncPostBackTrigger = Me.BuildSaveTrigger()
            triggers.Add(saveTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildUpdatePanel2() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            updatepanel2 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.BuildUpdatePanel2Template))
            ctrl.ID = "updatepanel2"
            Me.BuildUpdatePanel2Triggers(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildForm1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim scriptManager As ScriptManager
            Dim panel2 As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManager = Me.BuildScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "           "))
            panel2 = Me.BuildUpdatePanel2()
            parser.AddParsedSubObject(panel2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal ctrl As dietary_dtnutritionassespaedia_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.BuildHead()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.BuildForm1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            Me.BuildControlTree(Me)
            Me.AddWrappedFileDependencies(fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -830921119
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
