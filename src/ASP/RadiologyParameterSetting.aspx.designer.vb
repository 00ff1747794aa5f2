Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class radiology_radiologyparametersetting_aspx
        Inherits Global.Radiology_RadiologyParameterSetting

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Radiology/RadiologyParameterSetting.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Radiology/RadiologyParameterSetting.aspx"
                dependencies(1) = "~/Radiology/RadiologyParameterSetting.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim titleControl As New HtmlTitle()
            Dim parser As IParserAccessor = titleControl
            parser.AddParsedSubObject(New LiteralControl("Ellíder Radiology :: Parameter Settings "))
            Return titleControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            link.Href = "../Img/favicon.ico"
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/NSStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim headControl As New HtmlHead("head")
            Dim titleControl As HtmlTitle = __BuildControl__control3()
            Dim parser As IParserAccessor = headControl
            parser.AddParsedSubObject(titleControl)
            Dim iconLink As HtmlLink = __BuildControl__control4()
            parser.AddParsedSubObject(iconLink)
            Dim styleLink As HtmlLink = __BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            Dim patientRecordLink As HtmlLink = __BuildControl__control6()
            parser.AddParsedSubObject(patientRecordLink)
            Dim nsStyleLink As HtmlLink = __BuildControl__control7()
            parser.AddParsedSubObject(nsStyleLink)
            Dim jqueryUiLink As HtmlLink = __BuildControl__control8()
            parser.AddParsedSubObject(jqueryUiLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 5678, True))
            Return headControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlscripmanager1() As ScriptManager
            Dim manager As New ScriptManager()
            scripmanager1 = manager
            manager.ID = "scripmanager1"
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidBilCounterpresent() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidBilCounterpresent = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidBilCounterpresent"
            Return hidden
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbverirequired() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbverirequired = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbverirequired"
            Dim yesItem As ListItem = __BuildControl__control10()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control11()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbResultDeliveryOnPrinting() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbResultDeliveryOnPrinting = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbResultDeliveryOnPrinting"
            Dim yesItem As ListItem = __BuildControl__control12()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control13()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtbackQuery() As HtmlInputText
            Dim textBox As New HtmlInputText()
            txtbackQuery = textBox
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtbackQuery"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 14%;")
            textBox.MaxLength = 2
            Return textBox
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDRPbillingCounter() As DropDownList
            Dim dropDown As New DropDownList()
            DRPbillingCounter = dropDown
            dropDown.TemplateControl = Me
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "DRPbillingCounter"
            Return dropDown
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbPatientCalling() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbPatientCalling = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbPatientCalling"
            Dim yesItem As ListItem = __BuildControl__control14()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control15()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ListItem
            Dim item As New ListItem()
            item.Value = "TVD"
            item.Text = "TV Display"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As ListItem
            Dim item As New ListItem()
            item.Value = "TKD"
            item.Text = "Token Device"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As ListItem
            Dim item As New ListItem()
            item.Value = "NON"
            item.Selected = True
            item.Text = "None"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbModeOFCall() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbModeOFCall = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbModeOFCall"
            Dim tvDisplayItem As ListItem = __BuildControl__control16()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(tvDisplayItem)
            Dim tokenDeviceItem As ListItem = __BuildControl__control17()
            parser.AddParsedSubObject(tokenDeviceItem)
            Dim noneItem As ListItem = __BuildControl__control18()
            parser.AddParsedSubObject(noneItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbOrderAcceptenceReqResultEntry() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbOrderAcceptenceReqResultEntry = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbOrderAcceptenceReqResultEntry"
            Dim yesItem As ListItem = __BuildControl__control19()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control20()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Selected = True
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbCharges() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbCharges = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbCharges"
            Dim yesItem As ListItem = __BuildControl__control21()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control22()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Selected = True
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbShowProc() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbShowProc = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbShowProc"
            Dim yesItem As ListItem = __BuildControl__control23()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control24()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Selected = True
            item.Text = "No"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbLoginDoctorWise() As HtmlSelect
            Dim selectControl As New HtmlSelect()
            cmbLoginDoctorWise = selectControl
            selectControl.TemplateControl = Me
            selectControl.ID = "cmbLoginDoctorWise"
            Dim yesItem As ListItem = __BuildControl__control25()
            Dim parser As IParserAccessor = selectControl
            parser.AddParsedSubObject(yesItem)
            Dim noItem As ListItem = __BuildControl__control26()
            parser.AddParsedSubObject(noItem)
            Return selectControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAutosaveInterval() As HtmlInputText
            Dim textBox As New HtmlInputText()
            txtAutosaveInterval = textBox
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtAutosaveInterval"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:45px;text-align:right;")
            Return textBox
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidBilCounter() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            HidBilCounter = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "HidBilCounter"
            Return hidden
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim saveButton As New Button()
            btSave = saveButton
            saveButton.TemplateControl = Me
            saveButton.ApplyStyleSheetSkin(Me)
            saveButton.ID = "btSave"
            saveButton.Text = "Save[Alt+S]"
            saveButton.CssClass = "NewButton"
            CType(saveButton, IAttributeAccessor).SetAttribute("Style", " height: 30px; width: 100px;")
            saveButton.AccessKey = "S"
            Return saveButton
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5678, 702, True))
            Dim billCounterPresent As HtmlInputHidden = __BuildControlhidBilCounterpresent()
            parser.AddParsedSubObject(billCounterPresent)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div class=""bedshift_popup_txt2"" style=""border: none;"">" & vbCrLf & "                                "))
            Dim verificationSelect As HtmlSelect = __BuildControlcmbverirequired()
            parser.AddParsedSubObject(verificationSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6380, 415, True))
            Dim deliverySelect As HtmlSelect = __BuildControlcmbResultDeliveryOnPrinting()
            parser.AddParsedSubObject(deliverySelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6795, 398, True))
            Dim backQueryText As HtmlInputText = __BuildControltxtbackQuery()
            parser.AddParsedSubObject(backQueryText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7193, 435, True))
            Dim billingCounterList As DropDownList = __BuildControlDRPbillingCounter()
            parser.AddParsedSubObject(billingCounterList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7628, 395, True))
            Dim patientCallingSelect As HtmlSelect = __BuildControlcmbPatientCalling()
            parser.AddParsedSubObject(patientCallingSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8023, 387, True))
            Dim modeOfCallSelect As HtmlSelect = __BuildControlcmbModeOFCall()
            parser.AddParsedSubObject(modeOfCallSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8410, 432, True))
            Dim orderAcceptanceSelect As HtmlSelect = __BuildControlcmbOrderAcceptenceReqResultEntry()
            parser.AddParsedSubObject(orderAcceptanceSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8842, 406, True))
            Dim chargesSelect As HtmlSelect = __BuildControlcmbCharges()
            parser.AddParsedSubObject(chargesSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9248, 406, True))
            Dim showProcSelect As HtmlSelect = __BuildControlcmbShowProc()
            parser.AddParsedSubObject(showProcSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9654, 427, True))
            Dim loginDoctorSelect As HtmlSelect = __BuildControlcmbLoginDoctorWise()
            parser.AddParsedSubObject(loginDoctorSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10081, 434, True))
            Dim autosaveText As HtmlInputText = __BuildControltxtAutosaveInterval()
            parser.AddParsedSubObject(autosaveText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10515, 622, True))
            Dim billCounterHidden As HtmlInputHidden = __BuildControlHidBilCounter()
            parser.AddParsedSubObject(billCounterHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim saveButton As Button = __BuildControlbtSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11137, 569, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
            panel.ID = "UpdatePanel1"
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim formControl As New HtmlForm()
            form1 = formControl
            formControl.ID = "form1"
            Dim parser As IParserAccessor = formControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim manager As ScriptManager = __BuildControlscripmanager1()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11706, 588, True))
            Dim panel As UpdatePanel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return formControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As radiology_radiologyparametersetting_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim headControl As HtmlHead = __BuildControl__control2()
            parser.AddParsedSubObject(headControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim formControl As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 687922284
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
