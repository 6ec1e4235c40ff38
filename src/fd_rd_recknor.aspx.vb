' Computes fixed or recurring deposit figures on one page and shows them with a payment schedule.
' Page_Load fills the scheme list on the first request. Choosing a scheme looks up its
' ProfitShareFrequency code through RequestClient, sets the account type to 1351 and sets which
' frequency and period-unit controls can be used. uxFinish_Click reads the entries and sends them
' to GetFDRecknor or GetRDRecknor, depending on the account type. It then fetches a schedule with
' GetFDPayMentSchedule and binds it to the grid. The panels, the legend and the fieldset stay
' hidden until a call returns rows.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls
Imports Pelravia
Imports Pelravia.Bank
Imports Pelravia.Common
Imports Pelravia.FinCulture
Imports Pelravia.UserControls
Imports MelleLio.WsHelpDesk.Proxy
Imports System.Text
Imports AdDataAccessComponent

Partial Class fd_rd_recknor
    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Both result panels are hidden first, so that only the branch whose service call returns rows
    ''' shows its panel.
    ''' </summary>
    Protected Sub uxFinish_Click(sender As Object, e As System.EventArgs) Handles uxFinish.Click
        Dim SheduleId As String
        uxPanelRD.Visible = False
        uxPanel1.Visible = False
        ' A form posted without the page's scripts may hold text that the conversions below cannot
        ' take; the first of the entries' validators that failed is shown instead. The two lists'
        ' validators are not asked: their "Please Select" converts.
        For Each validator As IValidator In Page.Validators
            If validator IsNot uxvReqInterestCalculationMethod AndAlso validator IsNot uxvPeriodUnit AndAlso Not validator.IsValid Then
                MessageBox.Show(validator.ErrorMessage)
                Exit Sub
            End If
        Next
        Dim FDAmount As Decimal
        Dim FDFromDate As Date
        Dim objClient As New RequestClient()
        ' The selected scheme's ProfitShareFrequency code decides, further down, which of the two
        ' frequency arguments gets the chosen frequency; if no row comes back, SheduleId stays
        ' unset.
        Dim DsDetails As DataSet = objClient.GetDepositScheme(uxInterestCalculationMethod.SelectedValue)

        If DsDetails.Tables(0).Rows.Count > 0 Then

            ' Only the first row is read, even if the scheme lookup returns more than one.
            SheduleId = DsDetails.Tables(0).Rows(0)("ProfitShareFrequency").ToString()
        End If


        Try
            Dim AccountTypeCode As Integer
            ' The same account type code is sent to the payment schedule call below.
            AccountTypeCode = 272
            FDAmount = CDec(uxFdAmount.Text)
            FDFromDate = CDate(uxFdFromDate.Text)
            Dim Period As Integer = CInt(uxFdPeriod.Text)
            Dim PeriodUnit As Integer = CInt(uxFdPeriodUnit.SelectedValue)
            Dim InterestRate As Decimal = CDec(uxFdInterestRate.Text)
            Dim BonusRate As Decimal = CDec(uxFdInterestRate.Text)
            MessageBox.Show("")

            ' This runs after the conversions above; text that cannot convert was stopped before
            ' them by the validators' messages.
            If Not ValidateLoanDetails() Then
                Exit Sub
            End If

            ' isCummulative stays False for both service calls.
            Dim isCummulative As Boolean = False
            Dim ProfitShareFrequency As Integer = 0
            Dim FDPaymentFrequency As Integer = 0


            ' When the scheme list is on index 0, both frequencies stay 0. Otherwise, for example,
            ' code 275 with a frequency value of 5 gives FDPaymentFrequency = 5 and
            ' ProfitShareFrequency = 0, while 273 puts the 5 in ProfitShareFrequency instead.
            If uxInterestCalculationMethod.SelectedIndex <> 0 Then


                If SheduleId = 273 Or SheduleId = 274 Then
                    ProfitShareFrequency = CInt(uxFrequency.SelectedValue)
                ElseIf SheduleId = 275 Or SheduleId = 276 Or SheduleId = 277 Then
                    FDPaymentFrequency = CInt(uxFrequency.SelectedValue)
                Else
                    ProfitShareFrequency = 0
                    FDPaymentFrequency = 0
                End If
            End If

            ' Account type 1351 takes the FD route; any other value, such as 77, takes the RD
            ' route. The FD call gets zero in the argument after the rate.
            If uxAccountTypeCode.SelectedValue = 1351 Then
                Dim DsFD As DataSet
                DsFD = objClient.GetFDRecknor(AccountTypeCode, FDAmount, FDFromDate, Period, PeriodUnit, InterestRate, Decimal.Zero, isCummulative, FDPaymentFrequency, ProfitShareFrequency)

                If DsFD.Tables(0).Rows.Count > 0 Then
                    uxPanel1.Visible = True
                    ' Column 0 fills the interest label and column 1 the maturity label. Each
                    ' value goes through a string and a Double before "#0.00" formats it, so
                    ' 1234.5 shows as "1234.50" and 0.456 as "0.46".
                    uxInterestAmountlbl0.Text = Convert.ToDouble(DsFD.Tables(0).Rows(0)(0).ToString).ToString("#0.00")
                    uxMaturityAmountlbl0.Text = Convert.ToDouble(DsFD.Tables(0).Rows(0)(1).ToString).ToString("#0.00")
                End If
            Else

                Dim DsRD As DataSet
                ' Only column 0 of the RD result is used, and it fills the maturity label.
                DsRD = objClient.GetRDRecknor(FDAmount, FDFromDate, Period, PeriodUnit, InterestRate, BonusRate, isCummulative)


                If DsRD.Tables(0).Rows.Count > 0 Then
                    uxPanelRD.Visible = True

                    Dim MoneyProjectionDate As Date = FDFromDate.AddDays(CDbl(uxFdPeriod.Text))

                    uxMaturityAmountlbl2.Text = Convert.ToDouble(DsRD.Tables(0).Rows(0)(0).ToString).ToString("#0.00")

                End If

            End If
            ' The first client is closed before a second one is opened for the schedule call.
            objClient.Close()

            ' The schedule is fetched after both the FD and the RD branch, once their results are
            ' already shown.
            Dim ds As New DataSet()
            Try

                ' IIf evaluates both of its arguments; empty rate text gives 0, which becomes the
                ' string "0" before CDbl reads it.
                Dim strInterestRate As String = IIf(String.IsNullOrEmpty(uxFdInterestRate.Text), 0, uxFdInterestRate.Text)

                Dim objSvc As New RequestClient()
                ' When uxProfitSahre holds "1463", both frequency arguments are the fixed 241, the
                ' same value the scheme handler puts in uxFrequency for that case. Otherwise both
                ' arguments come from uxFrequency, and Integer.Parse throws if its value is not
                ' numeric. Val reads leading digits only, so "12abc" would give 12.
                If uxProfitSahre.SelectedValue = "1463" Then
                    ds = objSvc.GetFDPayMentSchedule(AccountTypeCode, _
                                                     Integer.Parse(uxFdPeriodUnit.SelectedValue), _
                                                     IIf(String.IsNullOrEmpty(uxFdPeriod.Text), 0, Val(uxFdPeriod.Text)), _
                                                     IIf(String.IsNullOrEmpty(uxFdAmount.Text), 0, Val(uxFdAmount.Text)), _
                                                     New Decimal(CDbl(strInterestRate)), _
                                                     CDate(uxFdFromDate.Text), _
                                                     241, _
                                                     241)
                Else
                    ds = objSvc.GetFDPayMentSchedule(AccountTypeCode, _
                                                    Integer.Parse(uxFdPeriodUnit.SelectedValue), _
                                                    IIf(String.IsNullOrEmpty(uxFdPeriod.Text), 0, Val(uxFdPeriod.Text)), _
                                                    IIf(String.IsNullOrEmpty(uxFdAmount.Text), 0, Val(uxFdAmount.Text)), _
                                                    New Decimal(CDbl(strInterestRate)), _
                                                    CDate(uxFdFromDate.Text), _
                                                    Integer.Parse(uxFrequency.SelectedValue), _
                                                    Integer.Parse(uxFrequency.SelectedValue))
                End If
                objSvc.Close()

                ' If no table comes back, the handler returns quietly and leaves the result panels
                ' as they were set above.
                If ds.Tables.Count = 0 Then
                    Exit Sub
                End If

                If ds.Tables(0).Rows.Count > 0 Then

                    uxFdEmiChartGrid.DataSource = ds.Tables(0)
                    uxFdEmiChartGrid.DataBind()

                    ' The legend and the fieldset around the grid are shown only when the schedule
                    ' has rows.
                    ledfdpay.Visible = True
                    fldpayschedule.Visible = True
                End If
            Catch ex As Exception
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks in order; the first one that fails shows its message and returns False, and
    ''' the rest are skipped.
    ''' </summary>
    Private Function ValidateLoanDetails() As Boolean

        Dim isValid As Boolean = True

        ' A lone "." is caught here before CDbl below, which could not convert it.
        If uxFdPeriod.Text = "." Then
            MessageBox.Show(" Loan Amount should be greater than 0.0")
            isValid = False
            Return (isValid)
        End If

        ' A period of "0" or "-3" fails this check.
        If CDbl(uxFdPeriod.Text) <= 0 Then
            MessageBox.Show(" Period should be greater than zero")
            isValid = False
            Return (isValid)
        End If

        ' Val reads the rate, so "99.9" passes and "100" fails.
        If Val(uxFdInterestRate.Text) >= 100 Then
            MessageBox.Show("Interest Rate should be less than 100")
            isValid = False
            Return (isValid)
        End If

        Return (isValid)

    End Function


    ''' <summary>
    ''' On the first request only, the frequency list is made visible but disabled until a scheme is
    ''' chosen, and the schedule areas start hidden.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            uxInterestCalculationMethod.SelectedIndex = 0
            uxPanel1.Visible = False
            uxFrequencyLiteral.Visible = True
            uxFrequency.Visible = True
            uxFrequency.Enabled = False
            uxPanelRD.Visible = False

            uxFdPeriodUnit.Enabled = True
            BindDepositScheme()
            ledfdpay.Visible = False
            uxProfitSahre.Enabled = False

            fldpayschedule.Visible = False
        End If

    End Sub

#Region "Deposit Schemes"

    ''' <summary>
    ''' Passing "0" asks for the list of schemes. Each item's value is a DepositSchemeId, which the
    ''' other handlers pass back to GetDepositScheme to get one scheme's row. Any error is swallowed
    ''' and leaves the list unbound.
    ''' </summary>
    Protected Sub BindDepositScheme()
        Dim ds As New DataSet()
        Try
            Dim objSvc As New RequestClient()
            ds = objSvc.GetDepositScheme("0")
            If ds.Tables(0).Rows.Count > 0 Then
                uxInterestCalculationMethod.DataSource = ds.Tables(0)
                uxInterestCalculationMethod.DataTextField = "schemeName"
                uxInterestCalculationMethod.DataValueField = "DepositSchemeId"
                uxInterestCalculationMethod.DataBind()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Protected Sub uxInterestCalculationMethod_Load(sender As Object, e As System.EventArgs) Handles uxInterestCalculationMethod.Load

    End Sub

    ''' <summary>
    ''' Later statements override earlier ones here. For a code of 1463, frequency is disabled at
    ''' the Else, enabled again at the next Else, then disabled and set to "241" by the 1463 check.
    ''' The period unit is disabled at the end whatever the code is.
    ''' </summary>
    Protected Sub uxInterestCalculationMethod_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles uxInterestCalculationMethod.SelectedIndexChanged
        Dim SheduleId As String
        Try
            ' Setting the account type to 1351 sends the next uxFinish_Click down the FD route.
            uxAccountTypeCode.SelectedValue = "1351" 'Fixed Deposit 


            Dim DsDetails As DataSet = New RequestClient().GetDepositScheme(uxInterestCalculationMethod.SelectedValue)

            If DsDetails.Tables(0).Rows.Count > 0 Then

                SheduleId = DsDetails.Tables(0).Rows(0)("ProfitShareFrequency").ToString()
            End If

            uxProfitSahre.Enabled = True
            ClearOndropDownlist()
            uxPanel1.Visible = False
            uxPanelRD.Visible = False


            If SheduleId = 277 Or SheduleId = 276 Or SheduleId = 275 Then
                uxFrequencyLiteral.Visible = True
                uxFrequency.Visible = True
                uxFrequencyLiteral.Text = "Payment Frequency"

            ElseIf SheduleId = 273 Or SheduleId = 274 Then
                uxFrequencyLiteral.Visible = True
                uxFrequency.Visible = True
            Else
                uxFrequency.Enabled = False
            End If
            If SheduleId = 273 Or SheduleId = 274 Or SheduleId = 275 Or SheduleId = 276 Or SheduleId = 277 Then
                ' Schemes with codes 273 to 277 fix the period unit to 69.
                uxFdPeriodUnit.SelectedValue = 69
                uxFdPeriodUnit.Enabled = False
            Else
                uxFdPeriodUnit.Enabled = True
            End If
            If SheduleId = 276 Then
                uxFrequency.SelectedValue = 71
                uxFrequency.Enabled = False
            Else
                uxFrequency.Enabled = True
            End If


            ' The scheme's code must be one of uxProfitSahre's item values; otherwise the list
            ' rejects it and the exception is rethrown.
            uxProfitSahre.SelectedValue = SheduleId

            If uxProfitSahre.SelectedValue = "1463" Then
                uxFrequency.Enabled = False
                uxFrequency.SelectedValue = "241"
            Else
                If uxProfitSahre.SelectedValue = "1461" Then
                    uxFrequency.Enabled = True
                Else
                    uxFrequency.Enabled = True
                End If

            End If
            uxFdPeriodUnit.Enabled = False

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Clears the amount, period and rate and the frequency choice; the scheme and account type
    ''' selections are kept.
    ''' </summary>
    Private Sub ClearOndropDownlist()

        uxPanel1.Visible = False
        uxPanelRD.Visible = False
        uxFrequencyLiteral.Visible = True
        uxFrequency.Visible = True
        uxFrequency.ClearSelection()
        uxFdAmount.Text = ""
        uxFdPeriod.Text = ""
        uxFdInterestRate.Text = ""

        fldpayschedule.Visible = False
    End Sub
    ''' <summary>
    ''' Also resets the account type, the scheme list and uxProfitSahre, so the page returns to its
    ''' starting entries.
    ''' </summary>
    Private Sub clear()
        uxAccountTypeCode.ClearSelection()
        uxInterestCalculationMethod.SelectedIndex = 0
        uxPanel1.Visible = False
        uxPanelRD.Visible = False
        uxFrequencyLiteral.Visible = True
        uxFrequency.ClearSelection()
        uxFrequency.Visible = True

        uxFdAmount.Text = ""
        uxFdPeriod.Text = ""
        uxFdInterestRate.Text = ""

        fldpayschedule.Visible = False
        uxProfitSahre.ClearSelection()
    End Sub
    ''' <summary>
    ''' Value 77 relabels the amount as an installment and hides the scheme list. Because clear()
    ''' runs last, it also clears the account type selection just made, while the label and the
    ''' visibility set here remain.
    ''' </summary>
    Protected Sub uxAccountTypeCode_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles uxAccountTypeCode.SelectedIndexChanged
        If uxAccountTypeCode.SelectedValue = 77 Then
            uxFDAmountLiteral.Text = "Installment Amount:"
            uxInterestCalculationMethodLiteral.Visible = False
            uxInterestCalculationMethod.Visible = False

        Else
            uxFDAmountLiteral.Text = "FD Amount:"
            uxInterestCalculationMethodLiteral.Visible = True
            uxInterestCalculationMethod.Visible = True
        End If
        ' The period unit is enabled again because the scheme handler always leaves it disabled.
        uxFdPeriodUnit.Enabled = True

        clear()
    End Sub

    Protected Sub uxCancel_Click(sender As Object, e As System.EventArgs) Handles uxCancel.Click
        MessageBox.Show("") : clear()
    End Sub

#Region " OnLine Connection String "

    ''' <summary>
    ''' Looks up, on the BankHoConnectionString connection, the connection string name for the
    ''' user's OrgElementId, which is written straight into the SQL text. The first row's value is
    ''' stored in ViewState, added on the first call and overwritten after that; if there is no row,
    ''' Rows(0) throws.
    ''' </summary>
    Private Sub SetConnectionString()

        Dim strSql As New StringBuilder
        Dim obj As New AdDataAccessOptions
        strSql.Append(String.Format("SELECT ConnectionStringName FROM b_ApplicationConfig WHERE OrgElementId={0}", SessionHelper.User.OrgElementId))
        With obj
            .Query = strSql.ToString()
            .ConnectionInfo = New AdConnectionInfo("BankHoConnectionString")
        End With
        If (ViewState("ConnectionString")) Is Nothing Then
            ViewState.Add("ConnectionString", AdDataAccessComponent.Select(obj).Tables(0).Rows(0)("ConnectionStringName"))
        Else
            ViewState("ConnectionString") = AdDataAccessComponent.Select(obj).Tables(0).Rows(0)("ConnectionStringName")
        End If
    End Sub

#End Region

    Protected Sub uxFinish_Load(sender As Object, e As System.EventArgs) Handles uxFinish.Load

    End Sub
End Class
