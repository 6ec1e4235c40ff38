Option Strict On
Option Explicit On


Partial Public Class fd_rd_recknor

    '''<summary>
    '''vldSummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldSummary As Global.System.Web.UI.WebControls.ValidationSummary

    '''<summary>
    '''uxInterestCalculationMethodLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestCalculationMethodLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxInterestCalculationMethod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestCalculationMethod As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxvReqInterestCalculationMethod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvReqInterestCalculationMethod As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxAccountTypeCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxAccountTypeCode As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxProfitSahre control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxProfitSahre As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxFDAmountLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFDAmountLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFdAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdAmount As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvFDAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvFDAmount As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxFdAmountRegExp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdAmountRegExp As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''uxFdFromDateLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdFromDateLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFdFromDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdFromDate As Global.ASP.usercontrols_tssipldatepicker_ascx

    '''<summary>
    '''uxFdPeriodUnitLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdPeriodUnitLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFdPeriodUnit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdPeriodUnit As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxvPeriodUnit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvPeriodUnit As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxFdPeriodLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdPeriodLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFdPeriod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdPeriod As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvReqFdPeriod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvReqFdPeriod As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxvRegFdPeriod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvRegFdPeriod As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''uxFdInterestRateLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdInterestRateLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFdInterestRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdInterestRate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvReqFdInterestRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvReqFdInterestRate As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxvRegFdInterestRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvRegFdInterestRate As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''uxFrequencyLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFrequencyLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFrequency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFrequency As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxFinish control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFinish As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCancel As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxInterestAmountlbl control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestAmountlbl As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxInterestAmountlbl0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestAmountlbl0 As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxMaturityAmountlbl control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMaturityAmountlbl As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxMaturityAmountlbl0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMaturityAmountlbl0 As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxPanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxPanel1 As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''uxMaturityAmountlbl1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMaturityAmountlbl1 As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxMaturityAmountlbl2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMaturityAmountlbl2 As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxPanelRD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxPanelRD As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''ledfdpay control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ledfdpay As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''uxFdEmiChartGrid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFdEmiChartGrid As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''fldpayschedule control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents fldpayschedule As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''uxPanelMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxPanelMain As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''View1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents View1 As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''MultiView1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MultiView1 As Global.System.Web.UI.WebControls.MultiView

    '''<summary>
    '''Profile property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile,Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance,Global.ASP.global_asax)
        End Get
    End Property
End Class
