<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="RadiologyParameterSetting.aspx.vb" Inherits="Radiology_RadiologyParameterSetting" ValidateRequest="true" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="head" runat="server">
    <title>Ellíder Radiology :: Parameter Settings </title>
    <link rel="shortcut icon" href="../Img/favicon.ico" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <script src="../Scripts/jquery-1.10.2.min.js" type="text/javascript"></script>
    <script type="text/javascript">
        function ShowError(title, message) {
            alert(title + ': ' + message);
        }
        // Mode Of Call is enabled only while Patient Calling is Yes.
        function setPatientCallingCombobox() {
            $('#cmbModeOFCall').prop('disabled', $('#cmbPatientCalling').val() != 'Y');
        }
        // Bound on the document, so that it still holds after the UpdatePanel replaces the controls.
        $(document).on('change', '#cmbPatientCalling', setPatientCallingCombobox);
    </script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="scripmanager1" runat="server">
    </asp:ScriptManager>
    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                <ContentTemplate>
                    <div class="bedshift_popup_contc" style="height: auto; margin: 10px;">
                        <div class="bedshift_popup_top">
                            <div class="bedshift_popup_top_middle">
                                Radiology Parameter Setting
                            </div>
                        </div>
                        <div class="bedshift_popup_mid">
                            <div class="bedshift_popup_txt1">
                                <p style="width: 12%;">
                                    Result Vertification Required</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                            <input id="hidBilCounterpresent" type="hidden" runat="server" />
                            <div class="bedshift_popup_txt2" style="border: none;">
                                <select id="cmbverirequired" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N">No</option>
                                    </select></div></p>
                                <p style="width: 12%;">
                                    Result Delivery on Printing</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbResultDeliveryOnPrinting" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N">No</option>
                                    </select></p>
                                <p style="width: 10%;">
                                    Back Date Query</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <input id="txtbackQuery" type="text" runat="server" maxlength="2" style="width: 14%;" /></p>
                            </div>
                            <div class="bedshift_popup_txt1">
                                <p style="width: 12%;">
                                   Billing Counter</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <asp:DropDownList ID="DRPbillingCounter" runat="server">
                                    </asp:DropDownList></p>
                                <p style="width: 12%;">
                                    Patient Calling</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbPatientCalling" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N">No</option>
                                    </select></p>
                                <p style="width: 10%;">
                                    Mode Of Call</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbModeOFCall" runat="server">
                                        <option value="TVD">TV Display</option>
                                        <option value="TKD">Token Device</option>
                                        <option value="NON" selected="selected">None</option>
                                    </select></p>
                            </div>
                            <div class="bedshift_popup_txt1">
                                <p style="width: 12%;">
                                Order Acceptence Reqd in Result Entry</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbOrderAcceptenceReqResultEntry" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N">No</option>
                                    </select>
                                </p>
                                <p style="width: 12%;">
                                    Charges</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbCharges" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N" selected="selected">No</option>
                                    </select>
                                </p>
                                <p style="width: 10%;">
                                    Show Proc</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbShowProc" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N" selected="selected">No</option>
                                    </select>
                                </p>
                            </div>
                            <div class="bedshift_popup_txt1">
                                <p style="width: 12%;">
                                   Login Doctor Wise in List</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 14%;">
                                    <select id="cmbLoginDoctorWise" runat="server">
                                        <option value="Y">Yes</option>
                                        <option value="N" selected="selected">No</option>
                                    </select>
                                </p>
                                <p style="width: 12%;">
                                    Auto Save Interval</p>
                                <p style="width: 1%;">
                                    :</p>
                                <p style="width: 8%;">
                                    <input id="txtAutosaveInterval" type="text" runat="server" style="width:45px;text-align:right;"/><i >&nbsp;(s)</i>
                                </p>
                                <p>
                                </p>
                            </div>
                            <div class="floatright" style="width: 19%; padding-right: 10px;">
                                <input id="HidBilCounter" type="hidden" runat="server" />
                            <asp:Button ID="btSave" runat="server" Text="Save[Alt+S]" CssClass="NewButton" Style=" height: 30px; width: 100px;" AccessKey="S" />
                            </div>
                        </div>
                    </div>
                </ContentTemplate>
                </asp:UpdatePanel>
    </form>
</body>
</html>
