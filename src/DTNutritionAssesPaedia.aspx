<%@ Page Language="vb" AutoEventWireup="false" Inherits="Dietary_DTNutritionAssesPaedia" CodeFile="DTNutritionAssesPaedia.aspx.vb" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="head" runat="server">
    <title>Nutrition Assesment (Paediatrics)</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
    <link type="text/css" href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <link type="text/css" href="../CSS/jquery-DT-pagination.css" rel="stylesheet" />
    <script type="text/javascript">
        if ('<%=HttpUtility.JavaScriptStringEncode(Request("AdmitDate"))%>' !== "") {
            minDt = '<%=HttpUtility.JavaScriptStringEncode(Request("AdmitDate"))%>';
        }
        else if ('<%=HttpUtility.JavaScriptStringEncode(Request("VisitDate"))%>' !== "") {
            minDt = '<%=HttpUtility.JavaScriptStringEncode(Request("VisitDate"))%>';
        }

    </script>
    
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server">
        </asp:ScriptManager>

           <asp:UpdatePanel ID="updatepanel2" runat="server">
            <ContentTemplate>
       
            <asp:UpdateProgress ID="divLoadMessage" runat="server">
                <ProgressTemplate>
                    <div class="divNormalMessage">
                        Processing.. Please Wait...
                    </div>
                </ProgressTemplate>
            </asp:UpdateProgress>
            <div id="divMessage" class="divNormalMessage" style="display: none">
            </div>
            <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                <ContentTemplate>
                </ContentTemplate>
            </asp:UpdatePanel>
            <input type="hidden" runat="server" id="hdnServerDate" />
            <input type="hidden" runat="server" id="hdn_DNNCODE" />
                      
            <asp:UpdatePanel ID="updatepanel5" runat="server">
            <ContentTemplate>
                    
            <asp:UpdateProgress ID="UpdateProgress1" runat="server">
                <ProgressTemplate>
                    <div class="divNormalMessage">
                        Processing.. Please Wait...
                    </div>
                </ProgressTemplate>
            </asp:UpdateProgress>
                    <div class="Clear">
                    </div>
                    <div id="" class="DivisionBox">
                        <div class="bedshift_popup_lft" id="Div3" runat="server" style="width: 81%">
                            <div class="Clear">
                            </div>
                            <div class="bedshift_popup_lft" style="width: 18.5%">
                                <h1 class="bedshift_popup_txt1">
                                    Measurement at</h1>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 45%">
                                <input type="text" runat="server" id="txtHeadCirc" style="border: 1px solid #898A8B; color:black;font-weight:initial; width: 22%" maxlength="6" class="bedshift_popup_txt2" />
                                <label class="bedshift_popup_txt1" style="width: 75%">
                                    Head Circumference (cm) </label>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 30.5%">
                                <label class="bedshift_popup_txt1" style="width: 75%">
                                    Mid Upper Arm Circumference (cm)</label>
                                <input type="text" runat="server" id="txtMidUpprArmCirc" style="border: 1px solid #898A8B;color:black;font-weight:initial; width: 22%" maxlength="6" class="bedshift_popup_txt2" />
                                <div class="clear">
                                </div>
                            </div>
                        </div>
                        <div class="bedshift_popup_lft" style="width: 18%">
                            <input type="text" runat="server" id="txtdatetime2" readonly="readonly" class="bedshift_popup_txt2"
                                style="width: 65%;color:black;font-weight:initial; border: 1px solid #898A8B;" />
                        </div>
                        <div id="Div1" runat="server" class="bedshift_popup_lft" style="width: 50%">
                            <div class="Clear">
                            </div>
                            <div class="bedshift_popup_lft" style="width: 50%">
                                <label class="bedshift_popup_txt1" style="width: 1%;">
                                    A</label>
                                <input type="text" runat="server" id="txtAdmitWeight" maxlength="6" class="Mandatory"
                                    style="width: 40%;color:black;font-weight:initial; padding-left:0PX;" />
                                <label class="bedshift_popup_txt1" style="width: 50%">
                                    dmission Weight (kgs) </label>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 50%">
                                <label class="bedshift_popup_txt1">
                                    Weight for height</label>
                                <input type="text" runat="server" id="txtWeightforHt" maxlength="6" class="bedshift_popup_txt2"
                                    style="width: 40%;color:black;font-weight:initial; border: 1px solid #898A8B;" />
                            </div>
                            <div class="bedshift_popup_lft" style="width: 47%">
                                <input type="text" runat="server" id="txtWeightforHtPer" maxlength="6" class="bedshift_popup_txt2"
                                    style="width: 40%;color:black;font-weight:initial; border: 1px solid #898A8B;" />
                                <label class="bedshift_popup_txt1" style="width: 55%">
                                    %</label>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 23%">
                                <select runat="server" id="ddl_WeightfoHtWasting" class="bedshift_popup_txt2" style="width: 41.2%; color:black;font-weight:initial; border: 1px solid #898A8B;">
                                    <option value="0">Select</option>
                                    <option value="1">Normal(90% - 110%)</option>
                                    <option value="2">Mild Malnutrition(80% - 89%)</option>
                                    <option value="3">Moderate Malnutrition(70% - 79%)</option>
                                    <option value="4">Severe Malnutrition(70% or oedema)</option>
                                </select>
                                <div class="Clear">
                                </div>
                            </div>
                        </div>
                        <div id="Div2" runat="server" class="bedshift_popup_lft" style="width: 50%">
                            <div class="bedshift_popup_lft" style="width: 50%">
                                <label class="bedshift_popup_txt1" style="width: 1%;">
                                    A</label>
                                <input type="text" runat="server" id="txtAdmitHt" maxlength="6" class="Mandatory"
                                    style="width: 40%;color:black;font-weight:initial; padding-left:0PX;" />
                                <label class="bedshift_popup_txt1" style="width: 50%">
                                    dmission Ht (cm)</label>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 50%">
                                <label class="bedshift_popup_txt1" style="width: 48%">
                                    Height for Age</label>
                                <input type="text" runat="server" id="txtHtforAge" maxlength="6" class="bedshift_popup_txt2"
                                    style="width: 40%; border: 1px solid #898A8B;color:black;font-weight:initial;" />
                            </div>
                            <div class="bedshift_popup_lft" style="width: 47%">
                                <input type="text" runat="server" id="txtHtforAgePer" maxlength="6" class="bedshift_popup_txt2"
                                    style="width: 40%; border: 1px solid #898A8B;color:black;font-weight:initial;" />
                                <label class="bedshift_popup_txt1" style="width: 50%">
                                    %</label>
                            </div>
                            <div class="bedshift_popup_lft" style="width: 23%">
                                <select runat="server" id="ddl_HeightfoAgeStunting" class="bedshift_popup_txt2" style="width: 41.2%;color:black;font-weight:initial; border: 1px solid #898A8B; ">
                                    <option value="0">Select</option>
                                    <option value="1">Normal (95% - 105%)</option>
                                    <option value="2">Mild Malnutrition (90% - 94%)</option>
                                    <option value="3">Moderate Malnutrition(85% - 89%)</option>
                                    <option value="4">Severe Malnutrition(Less than 85%)</option>
                                </select>
                                <div class="Clear">
                                </div>
                            </div>
                        </div>
                        <div id="Div4" runat="server" class="bedshift_popup_lft" style="width: 50%">
                            <div class="W98">
                                <h1 class="SubText">FEEDING</h1>
                                <div class="clear">
                                </div>
                                <input type="checkbox" runat="server" id="chkChewing" value="0"
                                    style="float: left; margin-top: 5px;" />
                                <label class="bedshift_popup_txt1" style="width: 31%">
                                    Chewing Disability</label>
                                <input type="checkbox" runat="server" id="chkOralIntake" value="0"
                                    style="float: left; margin-top: 5px;" />
                                <label class="bedshift_popup_txt1" style="width: 32%">
                                    Oral Intake</label>
                                <input type="checkbox" runat="server" id="chktubefeed" value="0"
                                    style="float: left; margin-top: 5px;" />
                                <label class="bedshift_popup_txt1" style="width: 35%">
                                    Alternative tube feed</label>
                            </div>
                        </div>
                        <div id="Div5" runat="server" class="bedshift_popup_lft" style="width: 50%">
                            <div class="W98">
                                <h1 class="SubText">GI SYMPTOMS</h1>
                                <div class="clear">
                                </div>
                                <input type="checkbox" runat="server" id="chklossofappetite" value="0"
                                    style="float: left;" />
                                <label class="bedshift_popup_txt1" style="width: 30%">
                                    Loss of appetite</label>
                                <input type="checkbox" runat="server" id="chkvomiting" value="0"
                                    style="float: left;" />
                                <label class="bedshift_popup_txt1" style="width: 28%">
                                    Vomiting</label>
                                <input type="checkbox" runat="server" id="chknausea" value="0"
                                    style="float: left;" />
                                <label class="bedshift_popup_txt1" style="width: 27.93%">
                                    Nausea</label>
                                <input type="checkbox" runat="server" id="chkdiarrhoea" value="0"
                                    style="float: left;" />
                                <label class="bedshift_popup_txt1" style="width: 32%">
                                    Diarrhoea</label>
                            </div>
                        </div>
                        <div id="Div6" runat="server" class="bedshift_popup_lft" style="width: 50%">
                                    <label class="bedshift_popup_txt1" style="width: 84%">
                                        Diagnosis</label>
                                    <input type="checkbox" runat="server" id="chkMAlnutrition" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 25%">
                                        Malnutrition</label>
                                    <input type="checkbox" runat="server" id="chkCardiacDisorder" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 30%">
                                        Cardiac Disorder</label>
                                    <input type="checkbox" runat="server" id="chkJuvDiabts" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 33.93%">
                                        Juv. Diabts</label>
                                    <input type="checkbox" runat="server" id="chkDiagOthers" value="0"
                                        style="float: left;" />
                                        <label class="bedshift_popup_txt1" style="width: 15%; margin-left: 10px;">
                                            Others</label>
                                        <input type="text" runat="server" id="txtDiagOthers" disabled="true" maxlength="30"
                                            class="bedshift_popup_txt2" style="width: 40%; border: 1px solid #898A8B; margin-left: 0px;" />
                                    <input type="checkbox" runat="server" id="chkSepsis" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 26%">
                                        Sepsis</label>
                                    <input type="checkbox" runat="server" id="chkDysphagia" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 28%">
                                        Dysphagia</label>
                                    <input type="checkbox" runat="server" id="chkObesity" value="0"
                                        style="float: left;" />
                                    <label class="bedshift_popup_txt1" style="width: 27.9%">
                                        Obesity</label>
                                <div>
                                    <asp:RadioButtonList ID="RBtb_SurgicalInvtn" runat="server" RepeatDirection="Horizontal"
                                        ApplyStyleSheetSkin="true">
                                        <asp:ListItem Value="0">Yes</asp:ListItem>
                                        <asp:ListItem Value="1">No</asp:ListItem>
                                        <asp:ListItem Value="2" Selected="True">None</asp:ListItem>
                                    </asp:RadioButtonList>
                                <label style="float: left; padding-top: 5px">
                                    Does the patient have drooling of saliva?</label>
                                <asp:RadioButtonList ID="RBtn_DoorlingSaliva" runat="server" RepeatDirection="Horizontal"
                                    ApplyStyleSheetSkin="true">
                                    <asp:ListItem Value="0">Yes</asp:ListItem>
                                    <asp:ListItem Value="1">No</asp:ListItem>
                                    <asp:ListItem Value="2" Selected="True">None</asp:ListItem>
                                </asp:RadioButtonList>
                            </div>
                        </div>
                        <br />
                        <div id="Div7" runat="server" class="bedshift_popup_lft" style="width: 50%;">
                            <div style="width: 100%">
                                <h1 class="SubText">LACTOSE INTOLERENCE</h1>
                                <asp:RadioButtonList ID="RBtn_Lactose" runat="server" RepeatDirection="Horizontal"
                                    ApplyStyleSheetSkin="true">
                                    <asp:ListItem Value="0">Yes</asp:ListItem>
                                    <asp:ListItem Value="1">No</asp:ListItem>
                                    <asp:ListItem Value="2" Selected="True">None</asp:ListItem>
                                </asp:RadioButtonList>
                                <asp:RadioButtonList ID="RBtn_foodpreferences" runat="server" RepeatDirection="Horizontal"
                                    ApplyStyleSheetSkin="true">
                                    <asp:ListItem Value="0" Selected="True">Veg</asp:ListItem>
                                    <asp:ListItem Value="1">Non - Veg</asp:ListItem>
                                    <asp:ListItem Value="2">Others</asp:ListItem>
                                </asp:RadioButtonList>
                                    </div>
                                    <input type="text" runat="server" id="txtFoodothers" disabled="true" maxlength="30" style="float: left;" />
                                <div>
                                <h1 class="SubText">
                                    Prescribed Food</h1>
                                <textarea runat="server" id="txtPrescribedFood" maxlength="2000" class="multy Mandatory"
                                    style="height: 20px; width: 88%;"></textarea>
                            </div>
                        </div>
                        <div class="Clear">
                        </div>
                    </div>
                    <div class="Clear">
                    </div>
                    </div>
                </ContentTemplate>
            </asp:UpdatePanel>
            <div class="ContentMainbox">
                <asp:Button ID="btPrint" ApplyStyleSheetSkin="true" runat="server" CssClass="NewButton"
                    AccessKey="p" Text="Print[Alt+P] " Style="width: 100px; height:30px;" UseSubmitBehavior="false" />
                <asp:Button ID="btSave" ApplyStyleSheetSkin="true" runat="server" CssClass="NewButton"
                    AccessKey="s" Text="Save[Alt+S]" Style=" width: 100px; height:30px;" UseSubmitBehavior="false" />
                <asp:Button ID="btClose" ApplyStyleSheetSkin="true" runat="server" CssClass="NewButton"
                    AccessKey="o" Text="Close[Alt+O] " Style="width: 100px; height:30px;" UseSubmitBehavior="false" />
                <asp:HiddenField ID="hdnSelectedTab" runat="server" Value="0" />
                
            </div>
                   </ContentTemplate>
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="btSave" EventName="Click" />
            </Triggers>
        </asp:UpdatePanel>

    </form>
</body>
</html>
