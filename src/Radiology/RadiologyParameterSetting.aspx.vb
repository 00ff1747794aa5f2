' Loads and saves the radiology parameter settings for the head-office and outlet codes held in
' session. On first load it fills the billing counter dropdown, then copies the stored settings
' into the form controls and runs the client-side patient calling combobox setup. The save handler
' checks the back query days, builds a settings object from the controls and passes it to the
' business layer. Failures are logged and shown through a client-side error dialog.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core

Partial Class Radiology_RadiologyParameterSetting
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by FormParameter for reading and btSave_Click for writing the settings.
    ''' </summary>
    Dim _radioBLL As New RadiologyBLL
    Dim _genFn As New GenFunction

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        _genFn.CheckSession()
        If Not Page.IsPostBack Then
            Try

                ' Must run before FormParameter, because the stored default counter is matched
                ' against the items bound here.
                Fillcombo()
                FormParameter()
                _genFn.RunScript(Me, "setPatientCallingCombobox();", True)

            Catch ex As Exception
                'Log the Error
                _genFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
                _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens');", True)
            End Try

        End If

    End Sub

    Private Sub FormParameter()
        Try
            Dim _ParaMeterDTO As RadiologyParameterDTO
            _ParaMeterDTO = _radioBLL.GetRadiologyParaMeterSettings(CStr(Session("HoCode")), CStr(Session("OutletCode")))
            With _ParaMeterDTO
                cmbOrderAcceptenceReqResultEntry.Value = CStr(.orderAcceptenceRequResultEntry)
                cmbResultDeliveryOnPrinting.Value = CStr(.ResultDelimarkingOnResultPrint)
                cmbverirequired.Value = CStr(.ResultVeriRequired)
                cmbCharges.Value = .ShowChargesEntryInAppointment
                txtbackQuery.Value = CStr(.QueryBackDays)
                cmbShowProc.Value = .ShowProcedure
                cmbPatientCalling.Value = .CallPatient
                ' The mode-of-call combo is enabled and filled only when patient calling is "Y";
                ' otherwise it stays disabled and keeps its markup value.
                If (.CallPatient = "Y") Then
                    cmbModeOFCall.Attributes.Remove("disabled")
                    cmbModeOFCall.Value = .CallMode
                Else
                    cmbModeOFCall.Attributes.Add("disabled", "disabled")
                End If

                ' The saved counter is selected only if it is non-blank and still exists in the
                ' bound list; otherwise the "--Select--" placeholder that Fillcombo always puts at
                ' index 0 is chosen.
                If Len(Trim(.DefaultBillingCounter)) > 0 AndAlso DRPbillingCounter.Items.FindByValue(.DefaultBillingCounter) IsNot Nothing Then
                    DRPbillingCounter.SelectedValue = .DefaultBillingCounter

                Else
                    DRPbillingCounter.SelectedIndex = 0

                End If

                cmbLoginDoctorWise.Value = .ShowDrWise
                'New Fields
                If (.AutosaveResultInterval > 0) Then
                    txtAutosaveInterval.Value = CStr(.AutosaveResultInterval)
                End If

            End With


        Catch ex As Exception
            'Log the Error
            _genFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens');", True)
        End Try

    End Sub
    ''' <summary>
    ''' Page-local variant that wraps the script in a jQuery document-ready handler when
    ''' addScriptTag is True.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then Script = "$(document).ready(function() {   " + Script + "});"
        ' The key joins a second-precision timestamp with a random fraction from Rnd, so two
        ' blocks registered in the same second are unlikely to share a key.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSave.Click

        Dim _radiologyParameterDTO As RadiologyParameterDTO

        Dim isSuccess As Boolean
        Try
            _genFn.CheckSession()
            _radiologyParameterDTO = New RadiologyParameterDTO

            ' Val reads only the leading number, so "15 days" gives 15 and is accepted, while "",
            ' "abc" or "-3" give 0 or less and stop the save.
            If (CInt(Val(txtbackQuery.Value)) <= 0) Then
                RunScript("ShowError('Warning','Radioloy back query days should be a positive value ');", False)
                Exit Sub
            End If

            With _radiologyParameterDTO
                .MH_CODE = CStr(Session("HoCode"))
                .RadioOutlet = CStr(Session("OutletCode"))
                ' CChar keeps only the first character of each combo value.
                .orderAcceptenceRequResultEntry = CChar(cmbOrderAcceptenceReqResultEntry.Value)
                .ResultDelimarkingOnResultPrint = CChar(cmbResultDeliveryOnPrinting.Value)
                .ResultVeriRequired = CChar(cmbverirequired.Value)
                .ShowChargesEntryInAppointment = cmbCharges.Value
                .QueryBackDays = CInt(Val(txtbackQuery.Value))
                .ShowProcedure = cmbShowProc.Value
                .ShowDrWise = cmbLoginDoctorWise.Value
                .CallPatient = cmbPatientCalling.Value
                .CallMode = cmbModeOFCall.Value
                ' Index 0 is the placeholder, whose value is "0"; it is stored as an empty string,
                ' which FormParameter treats as no default counter.
                If (DRPbillingCounter.SelectedIndex <> 0) Then
                    .DefaultBillingCounter = DRPbillingCounter.SelectedValue
                Else : .DefaultBillingCounter = ""
                End If
                ' Val returns a Double, and a blank textbox gives 0.
                .AutosaveResultInterval = Val(txtAutosaveInterval.Value)
            End With
            isSuccess = _radioBLL.SaveRadiologyParameter(_radiologyParameterDTO)
            If (isSuccess) Then
                ' The combobox setup script is run again so the mode-of-call state is restored
                ' after the postback.
                _genFn.RunScript(Me, "ShowError('Info','Parameter Updated Successfully ');setPatientCallingCombobox();", True)
            Else
                ' A False result is thrown so it goes through the same logging and error dialog as
                ' other failures.
                Throw New Exception("Errorr While Saving Parameters")
            End If
        Catch ex As Exception
            'Log the Error
            _genFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens');", True)
        End Try
    End Sub
    Public Sub Fillcombo()

        Dim dtcounter As DataTable
        Dim BilCntBLL As New BillingBLL
        ' Counters are looked up by the head-office code alone, not the outlet.
        dtcounter = BilCntBLL.GetCounter(Trim(Session("HoCode")))
        Dim placeholderItem As New ListItem
        placeholderItem.Text = "--Select--"
        placeholderItem.Value = 0
        ' Both branches clear the list and insert the placeholder, so index 0 is always
        ' "--Select--" even when no counters exist.
        If dtcounter.Rows.Count > 0 Then
            DRPbillingCounter.Items.Clear()
            DRPbillingCounter.DataTextField = "CNC_DESC"
            DRPbillingCounter.DataValueField = "CN_CODE"
            DRPbillingCounter.DataSource = dtcounter
            DRPbillingCounter.DataBind()
            DRPbillingCounter.Items.Insert(0, placeholderItem)
        Else
            DRPbillingCounter.Items.Clear()
            DRPbillingCounter.Items.Insert(0, placeholderItem)
        End If

    End Sub
End Class
