Option Strict On
Option Explicit On


Partial Public Class Radiology_RadiologyParameterSetting

    '''<summary>
    '''scripmanager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents scripmanager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''hidBilCounterpresent control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidBilCounterpresent As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''cmbverirequired control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbverirequired As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbResultDeliveryOnPrinting control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbResultDeliveryOnPrinting As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtbackQuery control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtbackQuery As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''DRPbillingCounter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRPbillingCounter As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''cmbPatientCalling control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbPatientCalling As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbModeOFCall control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbModeOFCall As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbOrderAcceptenceReqResultEntry control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbOrderAcceptenceReqResultEntry As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbCharges control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbCharges As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbShowProc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbShowProc As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''cmbLoginDoctorWise control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbLoginDoctorWise As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtAutosaveInterval control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAutosaveInterval As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''HidBilCounter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HidBilCounter As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''btSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btSave As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''UpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm
End Class
