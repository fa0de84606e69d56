Option Strict On
Option Explicit On

Partial Public Class EMIChart

    '''<summary>
    '''uxDisbursementdateLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxDisbursementdateLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxDisbursementDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxDisbursementDate As Global.ASP.usercontrols_tssipldatepicker_ascx

    '''<summary>
    '''uxMethodLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMethodLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxMethod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMethod As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxLoanAmountLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanAmountLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxLoanAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanAmount As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxLoanPeriodUnitLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanPeriodUnitLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxLoanPeriodUnit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanPeriodUnit As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxLoanPeriodLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanPeriodLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxLoanPeriod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLoanPeriod As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxInstalAmtLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInstalAmtLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxInstalAmt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInstalAmt As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxInterestRepaymentFrequencyLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestRepaymentFrequencyLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxInterestRepaymentFrequency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestRepaymentFrequency As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxPrincipalRepaymentFrequencyLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxPrincipalRepaymentFrequencyLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxPrincipalRepaymentFrequency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxPrincipalRepaymentFrequency As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxNoofInstalLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxNoofInstalLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxNoofInstal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxNoofInstal As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxCompoundingFrequencyLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCompoundingFrequencyLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxCompoundingFrequency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCompoundingFrequency As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''uxFirstInstallmentDateLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFirstInstallmentDateLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFirstInstallmentDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFirstInstallmentDate As Global.ASP.usercontrols_tssipldatepicker_ascx

    '''<summary>
    '''uxFirstInterestInstallmentDateLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFirstInterestInstallmentDateLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxFirstInterestInstallmentDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxFirstInterestInstallmentDate As Global.ASP.usercontrols_tssipldatepicker_ascx

    '''<summary>
    '''uxIntrest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxIntrest As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''uxInterestRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxInterestRate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxShow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxShow As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCancel As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxCharCalcView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCharCalcView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''uxAmortizationChartGrid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxAmortizationChartGrid As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''uxEmiChartDiv control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxEmiChartDiv As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''uxBack control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxBack As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxChartShowView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxChartShowView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''uxChartMV control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxChartMV As Global.System.Web.UI.WebControls.MultiView
End Class
