Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class fd_rd_recknor_aspx
    Inherits Global.fd_rd_recknor

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/fd_rd_recknor.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(9) As String
            dependencies(0) = "~/UserControls/VerticalMenu.ascx.vb"
            dependencies(1) = "~/UserControls/VerticalMenu.ascx"
            dependencies(2) = "~/fd_rd_recknor.aspx"
            dependencies(3) = "~/HelpDesk.master"
            dependencies(4) = "~/UserControls/HorizontalMenu.ascx"
            dependencies(5) = "~/UserControls/HorizontalMenu.ascx.vb"
            dependencies(6) = "~/HelpDesk.master.vb"
            dependencies(7) = "~/UserControls/PELRAVIADatePicker.ascx.vb"
            dependencies(8) = "~/UserControls/PelraviaDatePicker.ascx"
            dependencies(9) = "~/fd_rd_recknor.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControlvldSummary() As ValidationSummary
        Dim summary As New ValidationSummary()
        Me.vldSummary = summary
        summary.TemplateControl = Me
        summary.ApplyStyleSheetSkin(Me)
        summary.ID = "vldSummary"
        summary.DisplayMode = ValidationSummaryDisplayMode.BulletList
        summary.ShowMessageBox = True
        summary.ShowSummary = False
        summary.HeaderText = "Please refer following error(s)."
        Return summary
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxInterestCalculationMethodLiteral() As Literal
        Dim label As New Literal()
        Me.uxInterestCalculationMethodLiteral = label
        label.ID = "uxInterestCalculationMethodLiteral"
        label.Text = "Product :"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As ListItem
        Dim item As New ListItem()
        item.Text = "Please Select"
        item.Value = "0"
        item.Selected = True
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As ListItemCollection)
        Dim item As ListItem = Me.__BuildControl__control3()
        __ctrl.Add(item)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxInterestCalculationMethod() As DropDownList
        Dim dropDown As New DropDownList()
        Me.uxInterestCalculationMethod = dropDown
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "uxInterestCalculationMethod"
        dropDown.CssClass = "input"
        dropDown.AppendDataBoundItems = True
        dropDown.AutoPostBack = True
        dropDown.Width = New Unit(290, UnitType.Pixel)
        Me.__BuildControl__control2(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvReqInterestCalculationMethod() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvReqInterestCalculationMethod = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvReqInterestCalculationMethod"
        validator.ControlToValidate = "uxInterestCalculationMethod"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Select Product"
        validator.InitialValue = "0"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim item As New ListItem()
        item.Text = " "
        item.Value = "0"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As ListItem
        Dim item As New ListItem()
        item.Text = "Fixed Deposit"
        item.Value = "1351"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As ListItemCollection)
        Dim emptyItem As ListItem = Me.__BuildControl__control5()
        __ctrl.Add(emptyItem)
        Dim depositItem As ListItem = Me.__BuildControl__control6()
        __ctrl.Add(depositItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxAccountTypeCode() As DropDownList
        Dim dropDown As New DropDownList()
        Me.uxAccountTypeCode = dropDown
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "uxAccountTypeCode"
        dropDown.CssClass = "input"
        dropDown.AutoPostBack = True
        dropDown.Width = New Unit(150, UnitType.Pixel)
        dropDown.Enabled = False
        Me.__BuildControl__control4(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Selected = True
        item.Text = " Please Select "
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As ListItem
        Dim item As New ListItem()
        item.Value = "1463"
        item.Text = "On Maturity"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As ListItem
        Dim item As New ListItem()
        item.Value = "1461"
        item.Text = "Perodic "
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As ListItemCollection)
        Dim selectItem As ListItem = Me.__BuildControl__control8()
        __ctrl.Add(selectItem)
        Dim maturityItem As ListItem = Me.__BuildControl__control9()
        __ctrl.Add(maturityItem)
        Dim periodicItem As ListItem = Me.__BuildControl__control10()
        __ctrl.Add(periodicItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxProfitSahre() As DropDownList
        Dim dropDown As New DropDownList()
        Me.uxProfitSahre = dropDown
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "uxProfitSahre"
        dropDown.CssClass = "input"
        dropDown.Width = New Unit(150, UnitType.Pixel)
        CType(dropDown, IAttributeAccessor).SetAttribute("onChange", "OnProfitShareChange();")
        Me.__BuildControl__control7(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFDAmountLiteral() As Literal
        Dim label As New Literal()
        Me.uxFDAmountLiteral = label
        label.ID = "uxFDAmountLiteral"
        label.Text = "FD Amount:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdAmount() As TextBox
        Dim box As New TextBox()
        Me.uxFdAmount = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "uxFdAmount"
        box.CssClass = "input"
        box.MaxLength = 15
        box.Width = New Unit(145, UnitType.Pixel)
        Return box
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvFDAmount() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvFDAmount = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvFDAmount"
        validator.ControlToValidate = "uxFdAmount"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter FD Amount"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdAmountRegExp() As RegularExpressionValidator
        Dim validator As New RegularExpressionValidator()
        Me.uxFdAmountRegExp = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxFdAmountRegExp"
        validator.ControlToValidate = "uxFdAmount"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter Valid FD Amount"
        validator.ValidationExpression = "^\d{1,15}(\.\d{1,4})?$"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdFromDateLiteral() As Literal
        Dim label As New Literal()
        Me.uxFdFromDateLiteral = label
        label.ID = "uxFdFromDateLiteral"
        label.Text = "From Date:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdFromDate() As usercontrols_tssipldatepicker_ascx
        Dim datePicker As New usercontrols_tssipldatepicker_ascx()
        Me.uxFdFromDate = datePicker
        datePicker.InitializeAsUserControl(Me.Page)
        datePicker.ID = "uxFdFromDate"
        datePicker.ErrorMessage = "Select From Date"
        datePicker.RequiredField = True
        Return datePicker
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdPeriodUnitLiteral() As Literal
        Dim label As New Literal()
        Me.uxFdPeriodUnitLiteral = label
        label.ID = "uxFdPeriodUnitLiteral"
        label.Text = "Period Unit:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Text = "Months"
        item.Value = "69"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As ListItemCollection)
        Dim item As ListItem = Me.__BuildControl__control12()
        __ctrl.Add(item)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdPeriodUnit() As DropDownList
        Dim dropDown As New DropDownList()
        Me.uxFdPeriodUnit = dropDown
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "uxFdPeriodUnit"
        dropDown.CssClass = "input"
        dropDown.Width = New Unit(145, UnitType.Pixel)
        dropDown.Enabled = False
        Me.__BuildControl__control11(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvPeriodUnit() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvPeriodUnit = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvPeriodUnit"
        validator.ControlToValidate = "uxFdPeriodUnit"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Select Period Unit"
        validator.InitialValue = "0"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdPeriodLiteral() As Literal
        Dim label As New Literal()
        Me.uxFdPeriodLiteral = label
        label.ID = "uxFdPeriodLiteral"
        label.Text = "Period:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdPeriod() As TextBox
        Dim box As New TextBox()
        Me.uxFdPeriod = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "uxFdPeriod"
        box.CssClass = "input"
        box.MaxLength = 10
        box.Width = New Unit(145, UnitType.Pixel)
        Return box
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvReqFdPeriod() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvReqFdPeriod = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvReqFdPeriod"
        validator.ControlToValidate = "uxFdPeriod"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter FD Period"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvRegFdPeriod() As RegularExpressionValidator
        Dim validator As New RegularExpressionValidator()
        Me.uxvRegFdPeriod = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvRegFdPeriod"
        validator.ControlToValidate = "uxFdPeriod"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter Valid FD Period"
        validator.ValidationExpression = "^\d+$"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdInterestRateLiteral() As Literal
        Dim label As New Literal()
        Me.uxFdInterestRateLiteral = label
        label.ID = "uxFdInterestRateLiteral"
        label.Text = "Profit Rate:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdInterestRate() As TextBox
        Dim box As New TextBox()
        Me.uxFdInterestRate = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "uxFdInterestRate"
        box.CssClass = "input"
        box.MaxLength = 5
        box.Width = New Unit(145, UnitType.Pixel)
        Return box
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvReqFdInterestRate() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvReqFdInterestRate = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvReqFdInterestRate"
        validator.ControlToValidate = "uxFdInterestRate"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter Profit Rate"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvRegFdInterestRate() As RegularExpressionValidator
        Dim validator As New RegularExpressionValidator()
        Me.uxvRegFdInterestRate = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "uxvRegFdInterestRate"
        validator.ControlToValidate = "uxFdInterestRate"
        validator.Display = ValidatorDisplay.None
        validator.ErrorMessage = "Please Enter Valid Profit Rate"
        validator.ValidationExpression = "^\d{1,15}(\.\d{1,4})?$"
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFrequencyLiteral() As Literal
        Dim label As New Literal()
        Me.uxFrequencyLiteral = label
        label.ID = "uxFrequencyLiteral"
        label.Text = "Payment Frequency:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "-Please Select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Value = "241"
        item.Text = "On Maturity"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As ListItem
        Dim item As New ListItem()
        item.Value = "71"
        item.Text = "Monthly"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As ListItem
        Dim item As New ListItem()
        item.Value = "72"
        item.Text = "Quarterly"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As ListItem
        Dim item As New ListItem()
        item.Value = "73"
        item.Text = "Half Yearly"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As ListItem
        Dim item As New ListItem()
        item.Value = "74"
        item.Text = "Yearly"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As ListItemCollection)
        Dim selectItem As ListItem = Me.__BuildControl__control14()
        __ctrl.Add(selectItem)
        Dim maturityItem As ListItem = Me.__BuildControl__control15()
        __ctrl.Add(maturityItem)
        Dim monthlyItem As ListItem = Me.__BuildControl__control16()
        __ctrl.Add(monthlyItem)
        Dim quarterlyItem As ListItem = Me.__BuildControl__control17()
        __ctrl.Add(quarterlyItem)
        Dim halfYearlyItem As ListItem = Me.__BuildControl__control18()
        __ctrl.Add(halfYearlyItem)
        Dim yearlyItem As ListItem = Me.__BuildControl__control19()
        __ctrl.Add(yearlyItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFrequency() As DropDownList
        Dim dropDown As New DropDownList()
        Me.uxFrequency = dropDown
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "uxFrequency"
        dropDown.CssClass = "input"
        dropDown.Width = New Unit(145, UnitType.Pixel)
        Me.__BuildControl__control13(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFinish() As Button
        Dim finishButton As New Button()
        Me.uxFinish = finishButton
        finishButton.ApplyStyleSheetSkin(Me)
        finishButton.ID = "uxFinish"
        finishButton.CssClass = "submit"
        finishButton.Text = "Finish"
        Return finishButton
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxCancel() As Button
        Dim cancelButton As New Button()
        Me.uxCancel = cancelButton
        cancelButton.ApplyStyleSheetSkin(Me)
        cancelButton.ID = "uxCancel"
        cancelButton.CausesValidation = False
        cancelButton.CssClass = "submit"
        cancelButton.Text = "Cancel"
        Return cancelButton
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxInterestAmountlbl() As Literal
        Dim label As New Literal()
        Me.uxInterestAmountlbl = label
        label.ID = "uxInterestAmountlbl"
        label.Text = "Profit Amount:"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxInterestAmountlbl0() As Literal
        Dim label As New Literal()
        Me.uxInterestAmountlbl0 = label
        label.ID = "uxInterestAmountlbl0"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxMaturityAmountlbl() As Literal
        Dim label As New Literal()
        Me.uxMaturityAmountlbl = label
        label.ID = "uxMaturityAmountlbl"
        label.Text = "Maturity Amount  :"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxMaturityAmountlbl0() As Literal
        Dim label As New Literal()
        Me.uxMaturityAmountlbl0 = label
        label.ID = "uxMaturityAmountlbl0"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxPanel1() As Panel
        Dim panelControl As New Panel()
        Me.uxPanel1 = panelControl
        panelControl.ApplyStyleSheetSkin(Me)
        panelControl.ID = "uxPanel1"
        panelControl.BorderStyle = BorderStyle.Solid
        panelControl.BorderWidth = New Unit(1, UnitType.Pixel)
        panelControl.Width = New Unit(90, UnitType.Percentage)
        Dim parser As IParserAccessor = panelControl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
        Dim interestLabel As Literal = Me.__BuildControluxInterestAmountlbl()
        parser.AddParsedSubObject(interestLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 261, True))
        Dim interestValue As Literal = Me.__BuildControluxInterestAmountlbl0()
        parser.AddParsedSubObject(interestValue)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(610, 261, True))
        Dim maturityLabel As Literal = Me.__BuildControluxMaturityAmountlbl()
        parser.AddParsedSubObject(maturityLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(871, 261, True))
        Dim maturityValue As Literal = Me.__BuildControluxMaturityAmountlbl0()
        parser.AddParsedSubObject(maturityValue)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1132, 290, True))
        Return panelControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxMaturityAmountlbl1() As Literal
        Dim label As New Literal()
        Me.uxMaturityAmountlbl1 = label
        label.ID = "uxMaturityAmountlbl1"
        label.Text = "Maturity Amount  :"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxMaturityAmountlbl2() As Literal
        Dim label As New Literal()
        Me.uxMaturityAmountlbl2 = label
        label.ID = "uxMaturityAmountlbl2"
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxPanelRD() As Panel
        Dim panelControl As New Panel()
        Me.uxPanelRD = panelControl
        panelControl.ApplyStyleSheetSkin(Me)
        panelControl.ID = "uxPanelRD"
        panelControl.BorderStyle = BorderStyle.Solid
        panelControl.BorderWidth = New Unit(1, UnitType.Pixel)
        panelControl.Width = New Unit(90, UnitType.Percentage)
        Dim parser As IParserAccessor = panelControl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1422, 317, True))
        Dim maturityLabel As Literal = Me.__BuildControluxMaturityAmountlbl1()
        parser.AddParsedSubObject(maturityLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Dim maturityValue As Literal = Me.__BuildControluxMaturityAmountlbl2()
        parser.AddParsedSubObject(maturityValue)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1739, 777, True))
        Return panelControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlledfdpay() As HtmlGenericControl
        Dim legend As New HtmlGenericControl("legend")
        Me.ledfdpay = legend
        legend.ID = "ledfdpay"
        Dim parser As IParserAccessor = legend
        parser.AddParsedSubObject(New LiteralControl("FD Payment Schedule"))
        Return legend
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.CssClass = "grid-1"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(90, UnitType.Pixel)
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As BoundField
        Dim field As New BoundField()
        field.DataField = "CalcFromDate"
        field.DataFormatString = "{0:dd-MMM-yyyy}"
        field.HeaderText = "Cal From Date"
        field.HtmlEncode = False
        field.ItemStyle.Width = New Unit(90, UnitType.Pixel)
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Right
        Me.__BuildControl__control23(field.HeaderStyle)
        Me.__BuildControl__control24(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(90, UnitType.Pixel)
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As BoundField
        Dim field As New BoundField()
        field.DataField = "CalcToDate"
        field.DataFormatString = "{0:dd-MMM-yyyy}"
        field.HeaderText = "Cal To Date"
        field.HtmlEncode = False
        field.ItemStyle.Width = New Unit(90, UnitType.Pixel)
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Right
        Me.__BuildControl__control26(field.HeaderStyle)
        Me.__BuildControl__control27(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(90, UnitType.Pixel)
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As BoundField
        Dim field As New BoundField()
        field.DataField = "PostDate"
        field.DataFormatString = "{0:dd-MMM-yyyy}"
        field.HeaderText = "Payable Date"
        field.HtmlEncode = False
        field.ItemStyle.Width = New Unit(90, UnitType.Pixel)
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Right
        Me.__BuildControl__control29(field.HeaderStyle)
        Me.__BuildControl__control30(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As BoundField
        Dim field As New BoundField()
        field.DataField = "BrokenDays"
        field.HeaderText = "Broken Days"
        field.DataFormatString = "{0:#0}"
        field.HtmlEncode = False
        field.Visible = False
        Me.__BuildControl__control32(field.HeaderStyle)
        Me.__BuildControl__control33(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As BoundField
        Dim field As New BoundField()
        field.DataField = "InterestAmount"
        field.HeaderText = "Profit Amount"
        field.DataFormatString = "{0:#0.00}"
        field.HtmlEncode = False
        Me.__BuildControl__control35(field.HeaderStyle)
        Me.__BuildControl__control36(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(100, UnitType.Pixel)
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As BoundField
        Dim field As New BoundField()
        field.DataField = "PaymentDate"
        field.DataFormatString = "{0:dd-MMM-yyyy}"
        field.HeaderText = "Payment Date"
        field.HtmlEncode = False
        field.ItemStyle.Width = New Unit(100, UnitType.Pixel)
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Right
        Me.__BuildControl__control38(field.HeaderStyle)
        Me.__BuildControl__control39(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grid-1"
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As BoundField
        Dim field As New BoundField()
        field.DataField = "PaymentAmount"
        field.HeaderText = "Payment Amount"
        field.DataFormatString = "{0:#0.00}"
        field.HtmlEncode = False
        Me.__BuildControl__control41(field.HeaderStyle)
        Me.__BuildControl__control42(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As DataControlFieldCollection)
        Dim fromDateField As BoundField = Me.__BuildControl__control22()
        __ctrl.Add(fromDateField)
        Dim toDateField As BoundField = Me.__BuildControl__control25()
        __ctrl.Add(toDateField)
        Dim postDateField As BoundField = Me.__BuildControl__control28()
        __ctrl.Add(postDateField)
        Dim brokenDaysField As BoundField = Me.__BuildControl__control31()
        __ctrl.Add(brokenDaysField)
        Dim interestField As BoundField = Me.__BuildControl__control34()
        __ctrl.Add(interestField)
        Dim paymentDateField As BoundField = Me.__BuildControl__control37()
        __ctrl.Add(paymentDateField)
        Dim paymentAmountField As BoundField = Me.__BuildControl__control40()
        __ctrl.Add(paymentAmountField)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControluxFdEmiChartGrid() As GridView
        Dim grid As New GridView()
        Me.uxFdEmiChartGrid = grid
        grid.SkinID = "GridView"
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "uxFdEmiChartGrid"
        grid.Width = New Unit(100, UnitType.Percentage)
        grid.AutoGenerateColumns = False
        grid.RowStyle.ForeColor = System.Drawing.Color.FromArgb(39, 80, 148)
        Me.__BuildControl__control20(grid.HeaderStyle)
        Me.__BuildControl__control21(grid.Columns)
        Return grid
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlfldpayschedule() As HtmlGenericControl
        Dim fieldSet As New HtmlGenericControl("fieldset")
        Me.fldpayschedule = fieldSet
        fieldSet.ID = "fldpayschedule"
        Dim parser As IParserAccessor = fieldSet
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Dim legend As HtmlGenericControl = Me.__BuildControlledfdpay()
        parser.AddParsedSubObject(legend)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2516, 446, True))
        Dim grid As GridView = Me.__BuildControluxFdEmiChartGrid()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2962, 321, True))
        Return fieldSet
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxPanelMain() As Panel
        Dim panelControl As New Panel()
        Me.uxPanelMain = panelControl
        panelControl.ApplyStyleSheetSkin(Me)
        panelControl.ID = "uxPanelMain"
        Dim parser As IParserAccessor = panelControl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3283, 540, True))
        Dim methodLiteral As Literal = Me.__BuildControluxInterestCalculationMethodLiteral()
        parser.AddParsedSubObject(methodLiteral)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3823, 312, True))
        Dim methodList As DropDownList = Me.__BuildControluxInterestCalculationMethod()
        parser.AddParsedSubObject(methodList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
        Dim methodValidator As RequiredFieldValidator = Me.__BuildControluxvReqInterestCalculationMethod()
        parser.AddParsedSubObject(methodValidator)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4135, 941, True))
        Dim accountTypeList As DropDownList = Me.__BuildControluxAccountTypeCode()
        parser.AddParsedSubObject(accountTypeList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5076, 460, True))
        Dim profitShareList As DropDownList = Me.__BuildControluxProfitSahre()
        parser.AddParsedSubObject(profitShareList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5536, 360, True))
        Dim amountLiteral As Literal = Me.__BuildControluxFDAmountLiteral()
        parser.AddParsedSubObject(amountLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <span style=""color: Red;"">*</span></td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & "                                                            "))
        Dim amountBox As TextBox = Me.__BuildControluxFdAmount()
        parser.AddParsedSubObject(amountBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
        Dim amountValidator As RequiredFieldValidator = Me.__BuildControluxvFDAmount()
        parser.AddParsedSubObject(amountValidator)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        Dim amountRegExp As RegularExpressionValidator = Me.__BuildControluxFdAmountRegExp()
        parser.AddParsedSubObject(amountRegExp)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td class=""bold"" style=""width: 105px"">" & vbCrLf & "                                                            "))
        Dim fromDateLiteral As Literal = Me.__BuildControluxFdFromDateLiteral()
        parser.AddParsedSubObject(fromDateLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <span style=""color: Red;"">*</span></td>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            "))
        Dim fromDatePicker As usercontrols_tssipldatepicker_ascx = Me.__BuildControluxFdFromDate()
        parser.AddParsedSubObject(fromDatePicker)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5896, 352, True))
        Dim periodUnitLiteral As Literal = Me.__BuildControluxFdPeriodUnitLiteral()
        parser.AddParsedSubObject(periodUnitLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & vbCrLf & vbCrLf & "                                                            "))
        Dim periodUnitList As DropDownList = Me.__BuildControluxFdPeriodUnit()
        parser.AddParsedSubObject(periodUnitList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        Dim periodUnitValidator As RequiredFieldValidator = Me.__BuildControluxvPeriodUnit()
        parser.AddParsedSubObject(periodUnitValidator)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6248, 318, True))
        Dim periodLiteral As Literal = Me.__BuildControluxFdPeriodLiteral()
        parser.AddParsedSubObject(periodLiteral)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6566, 299, True))
        Dim periodBox As TextBox = Me.__BuildControluxFdPeriod()
        parser.AddParsedSubObject(periodBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                            "))
        Dim periodRequired As RequiredFieldValidator = Me.__BuildControluxvReqFdPeriod()
        parser.AddParsedSubObject(periodRequired)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        Dim periodRegExp As RegularExpressionValidator = Me.__BuildControluxvRegFdPeriod()
        parser.AddParsedSubObject(periodRegExp)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6865, 352, True))
        Dim rateLiteral As Literal = Me.__BuildControluxFdInterestRateLiteral()
        parser.AddParsedSubObject(rateLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <span style=""color: Red;"">*</span></td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & "                                                            "))
        Dim rateBox As TextBox = Me.__BuildControluxFdInterestRate()
        parser.AddParsedSubObject(rateBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
        Dim rateRequired As RequiredFieldValidator = Me.__BuildControluxvReqFdInterestRate()
        parser.AddParsedSubObject(rateRequired)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        Dim rateRegExp As RegularExpressionValidator = Me.__BuildControluxvRegFdInterestRate()
        parser.AddParsedSubObject(rateRegExp)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td class=""bold"" style=""width: 105px"">" & vbCrLf & "                                                            "))
        Dim frequencyLiteral As Literal = Me.__BuildControluxFrequencyLiteral()
        parser.AddParsedSubObject(frequencyLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""170px"">" & vbCrLf & vbCrLf & "                                                            "))
        Dim frequencyList As DropDownList = Me.__BuildControluxFrequency()
        parser.AddParsedSubObject(frequencyList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7217, 506, True))
        Dim finishButton As Button = Me.__BuildControluxFinish()
        parser.AddParsedSubObject(finishButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        Dim cancelButton As Button = Me.__BuildControluxCancel()
        parser.AddParsedSubObject(cancelButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7723, 1328, True))
        Dim fdPanel As Panel = Me.__BuildControluxPanel1()
        parser.AddParsedSubObject(fdPanel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9051, 813, True))
        Dim rdPanel As Panel = Me.__BuildControluxPanelRD()
        parser.AddParsedSubObject(rdPanel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9864, 640, True))
        Dim scheduleFieldSet As HtmlGenericControl = Me.__BuildControlfldpayschedule()
        parser.AddParsedSubObject(scheduleFieldSet)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                                            </td>" & vbCrLf & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
        Return panelControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlView1() As View
        Dim viewControl As New View()
        Me.View1 = viewControl
        viewControl.ID = "View1"
        Dim parser As IParserAccessor = viewControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim mainPanel As Panel = Me.__BuildControluxPanelMain()
        parser.AddParsedSubObject(mainPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Return viewControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMultiView1() As MultiView
        Dim multiViewControl As New MultiView()
        Me.MultiView1 = multiViewControl
        multiViewControl.TemplateControl = Me
        multiViewControl.ID = "MultiView1"
        multiViewControl.ActiveViewIndex = 0
        Dim parser As IParserAccessor = multiViewControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Dim firstView As View = Me.__BuildControlView1()
        parser.AddParsedSubObject(firstView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return multiViewControl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        Dim summary As ValidationSummary = Me.__BuildControlvldSummary()
        Dim multiViewControl As MultiView
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(summary)
        multiViewControl = Me.__BuildControlMultiView1()
        parser.AddParsedSubObject(multiViewControl)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
    End Sub

    Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & vbCrLf & vbCrLf & "    <script type=""text/javascript"">" & vbCrLf & vbCrLf & vbCrLf & "        function OnProfitShareChange() {" & vbCrLf & "            var profitChange = document.getElementById('")
        __w.Write(Me.uxProfitSahre.ClientID)
        __w.Write("');" & vbCrLf & vbCrLf & "       if (profitChange.options[profitChange.selectedIndex].text == ""On Maturity"") {" & vbCrLf & "           // document.getElementById('")
        __w.Write(Me.uxFrequencyLiteral.ClientID)
        __w.Write("').style.display = ""block"" ;" & vbCrLf & "           document.getElementById('")
        __w.Write(Me.uxFrequency.ClientID)
        __w.Write("').disabled = true;" & vbCrLf & vbCrLf & "       }" & vbCrLf & "       else if (profitChange.options[profitChange.selectedIndex].text == ""Perodic"") {" & vbCrLf & "           document.getElementById('")
        __w.Write(Me.uxFrequency.ClientID)
        __w.Write("').disabled = false;" & vbCrLf & "       }" & vbCrLf & "       else {" & vbCrLf & "           document.getElementById('")
        __w.Write(Me.uxFrequency.ClientID)
        __w.Write("').disabled = false;" & vbCrLf & "       }" & vbCrLf & vbCrLf & "}" & vbCrLf & vbCrLf & vbCrLf & "    </script>" & vbCrLf & vbCrLf & "    ")
        parameterContainer.Controls(0).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 10504, 280, True)
        parameterContainer.Controls(1).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 10784, 470, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As fd_rd_recknor_aspx)
        __ctrl.Title = ""
        __ctrl.MasterPageFile = "~/HelpDesk.master"
        __ctrl.Theme = "bank_theme1"
        Me.InitializeCulture()
        Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 569274506
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
