' Collects loan details, checks them, and shows an amortization chart that a RequestClient service
' builds. uxShow_Click zeroes the page totals, runs ValidateLoanDetails, recalculates the
' installment count with GetNoOfInstl, calls the service and binds the first returned table to the
' grid. It then keeps that table in ViewState. Total sums the grid's displayed cells before
' AppendTotal adds a bold totals row to the same table and rebinds, so that row is never counted
' in its own sums. Clearall and the frequency change handler reset or refill the inputs between
' runs.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports MelleLio.WsHelpDesk.Proxy
Imports System.Data

Partial Public Class EMIChart
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' GetNoOfInstl compares the repayment frequency list's selected value against these codes; any
    ''' value not listed here goes to its Case Else branch.
    ''' </summary>
    Public Enum ePeriodicFrequencyNew As Integer
        Monthly = 1008
        Quarterly = 1010
        Semi_Yearly = 1013
        Yearly = 1019
    End Enum

    ''' <summary>
    ''' The totals of one request's chart; uxShow_Click zeroes them before each run and Total adds
    ''' into them.
    ''' </summary>
    Public prinInstsum As Double = 0
    Public intInstSum As Double = 0
    Public totInstSum As Double = 0

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' On the first request only, the input view is shown and the fields the user must not edit
        ' are locked, so later postbacks keep whatever values those fields hold.
        If (Not IsPostBack) Then
            uxChartMV.SetActiveView(uxCharCalcView)
            uxFirstInstallmentDate.Text = Date.Now
            uxFirstInstallmentDate.Enabled = False
            uxFirstInterestInstallmentDate.Enabled = False
            uxCompoundingFrequency.Enabled = False
            uxPrincipalRepaymentFrequency.Enabled = False
            ' Preset to the same value Clearall restores, and locked so it stays that way.
            uxMethod.SelectedValue = 1032 + 1
            uxMethod.Enabled = False
            uxLoanPeriodUnit.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails shows its message and returns
    ''' False, so the user sees one problem at a time.
    ''' </summary>
    Private Function ValidateLoanDetails() As Boolean
        Dim IsValid As Boolean = True
        If uxLoanAmount.Text = String.Empty Then
            Pelravia.UserControls.MessageBox.Show("Enter Loan Amount")
            IsValid = False
            Return IsValid
        End If
        ' The Then branch is empty; only a missing date acts.
        If uxDisbursementDate.HasValue Then
        Else
            Pelravia.UserControls.MessageBox.Show("Select Disbrushment Date ")
            IsValid = False
            Return IsValid
        End If
        If uxFirstInstallmentDate.HasValue Then
        Else
            Pelravia.UserControls.MessageBox.Show("Select First Installment Date ")
            IsValid = False
            Return IsValid
        End If

        If uxFirstInterestInstallmentDate.HasValue Then
        Else
            Pelravia.UserControls.MessageBox.Show("Select First Interest Installment Date ")
            IsValid = False
            Return IsValid
        End If
        If uxLoanPeriod.Text = String.Empty Then
            Pelravia.UserControls.MessageBox.Show("Enter Loan Period")
            IsValid = False
            Return IsValid
        End If
        If uxLoanPeriodUnit.Text = String.Empty Then
            Pelravia.UserControls.MessageBox.Show("Enter Loan Period Unit")
            IsValid = False
            Return IsValid
        End If

        If uxInterestRate.Text = String.Empty Then
            Pelravia.UserControls.MessageBox.Show("Enter Interest Rate")
            IsValid = False
            Return IsValid
        End If

        ' Index 0 of each list is treated as the unselected placeholder.
        If uxMethod.SelectedIndex = 0 Then
            Pelravia.UserControls.MessageBox.Show("Select Method")
            IsValid = False
            Return IsValid
        End If
        If uxInterestRepaymentFrequency.SelectedIndex = 0 Then
            Pelravia.UserControls.MessageBox.Show("Select Interest Repayment Frequency")
            IsValid = False
            Return IsValid
        End If
        If uxPrincipalRepaymentFrequency.SelectedIndex = 0 Then
            Pelravia.UserControls.MessageBox.Show("Select Principle Repayment Frequency")
            IsValid = False
            Return IsValid
        End If
        ' A lone "." is caught here, before the numeric comparison below meets it.
        If uxLoanPeriod.Text = "." Then
            Pelravia.UserControls.MessageBox.Show(" Loan Period should be greater than 0.0")
            IsValid = False
            Return IsValid
        End If
        ' The text is converted implicitly for this comparison; text that is not numeric throws,
        ' and the Try in uxShow_Click shows that message.
        If uxLoanPeriod.Text <= 0 Then
            Pelravia.UserControls.MessageBox.Show(" Period should be greater than 0")
            IsValid = False
            Return IsValid
        End If

        ' Val reads only the leading number, so "12.5%" gives 12.5, and text with no leading
        ' digits gives 0 and passes this check.
        If Val(uxInterestRate.Text) >= 100 Then
            Pelravia.UserControls.MessageBox.Show("Interest Rate should be less than 100")
            IsValid = False
            Return IsValid
        End If

        ' The count is filled by the frequency change handler and emptied by Clearall, so this
        ' fails when no frequency has been applied since the last reset.
        If uxNoofInstal.Text = String.Empty Then
            Pelravia.UserControls.MessageBox.Show("Enter No Of Installment")
            IsValid = False
            Return IsValid
        End If

        Return IsValid
    End Function
    Protected Sub uxShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxShow.Click
        Try
            prinInstsum = 0
            totInstSum = 0
            intInstSum = 0
            ' Showing an empty message clears any message left from an earlier run.
            Pelravia.UserControls.MessageBox.Show("")
            If Not ValidateLoanDetails() Then
                Exit Sub
            End If
            Dim lCompoundingFrequency As Integer
            If uxCompoundingFrequency.Text.ToUpper.Contains("SELECT") Then
                lCompoundingFrequency = 0
            Else
                lCompoundingFrequency = uxCompoundingFrequency.SelectedValue
            End If
            ' The grid is cleared first, so a run that fails or returns no rows never leaves an
            ' older chart on screen.
            uxAmortizationChartGrid.DataSource = Nothing
            uxAmortizationChartGrid.DataBind()

            ' Worked out again here, so the count and first date follow the loan period and
            ' disbursement date as they stand now, not as they were when the frequency was picked.
            uxNoofInstal.Text = GetNoOfInstl(Val(uxLoanPeriod.Text), uxInterestRepaymentFrequency.SelectedValue, uxFirstInstallmentDate.Text).ToString()
            Dim dsAmortizationChart As DataSet
            Dim client As New RequestClient()
            ' The interest repayment frequency value fills both frequency arguments, and the dates
            ' are sent as dd-MMM-yyyy text. The rate goes as two-decimal text, so 9.5 is sent as
            ' "9.50".
            dsAmortizationChart = client.GetAmortizationChart_JALROTOR(uxMethod.SelectedValue, Val(uxInstalAmt.Text), Val(uxNoofInstal.Text), uxInterestRepaymentFrequency.SelectedValue, uxInterestRepaymentFrequency.SelectedValue, 0, Val(uxLoanAmount.Text), Date.Parse(uxDisbursementDate.Text).ToString("dd-MMM-yyyy"), DateTime.Parse(uxFirstInstallmentDate.Text).ToString("dd-MMM-yyyy"), DateTime.Parse(uxFirstInterestInstallmentDate.Text).ToString("dd-MMM-yyyy"), Val(uxLoanPeriod.Text), Val(uxLoanPeriodUnit.SelectedValue), Val(uxInterestRate.Text).ToString("#0.00"))
            ' With no rows, nothing is bound and no totals row is added, but the chart view is
            ' still shown, empty.
            If (dsAmortizationChart.Tables(0).Rows.Count > 0) Then
                uxAmortizationChartGrid.DataSource = dsAmortizationChart
                uxAmortizationChartGrid.DataBind()
                ' Kept so that AppendTotal adds the totals row to this same table instead of
                ' building a new empty one.
                Me.ViewState("Totalvalue") = dsAmortizationChart.Tables(0)
                Total()
                AppendTotal()
            End If
            uxChartMV.SetActiveView(uxChartShowView)
        Catch ex As Exception
            uxChartMV.SetActiveView(uxCharCalcView)
            Pelravia.UserControls.MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sums come from the rendered grid cells 2, 3 and 4 as text, so they depend on the grid's
    ''' column order. For example, rows 1000/50/1050 and 1000/40/1040 add 2000, 90 and 2090 to the
    ''' fields. A cell that fails to parse stops the loop, and the fields keep the rows summed so
    ''' far.
    ''' </summary>
    Sub Total()
        Dim RowsIndex As Integer
        Try
            Dim lprinInstl As String
            Dim lintInstl As String
            Dim ltotalInstl As String
            For RowsIndex = 0 To uxAmortizationChartGrid.Rows.Count - 1
                lprinInstl = uxAmortizationChartGrid.Rows(RowsIndex).Cells(2).Text
                prinInstsum += Convert.ToDouble(lprinInstl)
                lintInstl = uxAmortizationChartGrid.Rows(RowsIndex).Cells(3).Text
                intInstSum += Convert.ToDouble(lintInstl)
                ltotalInstl = uxAmortizationChartGrid.Rows(RowsIndex).Cells(4).Text
                totInstSum += Convert.ToDouble(ltotalInstl)
            Next RowsIndex
        Catch ex As Exception
            Pelravia.UserControls.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the totals row. If ViewState holds no table, an empty table with the chart's columns is
    ''' built, so the row still binds.
    ''' </summary>
    Public Sub AppendTotal()
        Try
            Dim Table As New DataTable
            Dim dataRow As DataRow
            If Not Me.ViewState("Totalvalue") Is Nothing Then
                Table = Me.ViewState("Totalvalue")
            Else
                Table.Columns.Add("id", GetType(Int32))
                Table.Columns.Add("DueDate", GetType(DateTime))
                Table.Columns.Add("prinInstl", GetType(Double))
                Table.Columns.Add("intInstl", GetType(Double))
                Table.Columns.Add("totalInstl", GetType(Double))
                Table.Columns.Add("prinBal", GetType(Double))
                Table.Columns.Add("intBal", GetType(Double))
                Table.Columns.Add("totalBal", GetType(Double))
                Table.Columns.Add("isPrinDueDate", GetType(Double))
                Table.Columns.Add("isIntDueDate", GetType(Double))
            End If

            ' Only the three sum columns are set, and every other column of this row stays DBNull.
            dataRow = Table.NewRow()
            dataRow("prinInstl") = prinInstsum
            dataRow("intInstl") = intInstSum
            dataRow("totalInstl") = totInstSum
            Table.Rows.Add(dataRow)
            uxAmortizationChartGrid.DataSource = Table
            uxAmortizationChartGrid.DataBind()
            ' The table now has at least this row, so the last grid row exists and is the totals
            ' row.
            uxAmortizationChartGrid.Rows(uxAmortizationChartGrid.Rows.Count - 1).Style.Add(HtmlTextWriterStyle.FontWeight, "Bold")
        Catch ex As Exception
            Pelravia.UserControls.MessageBox.Show(ex.Message)
        End Try
    End Sub
    Protected Sub uxCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCancel.Click
        Clearall()
    End Sub

    ''' <summary>
    ''' Returns to the input view and resets the form, but the table in ViewState is left as it was.
    ''' </summary>
    Protected Sub uxBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxBack.Click
        uxChartMV.SetActiveView(uxCharCalcView)
        Clearall()
    End Sub

    ''' <summary>
    ''' Resets every input: dates go to today, the unit list to index 1 and the method to its locked
    ''' preset. Both installment fields are emptied, so the frequency has to be chosen again before
    ''' ValidateLoanDetails passes.
    ''' </summary>
    Private Sub Clearall()
        uxLoanAmount.Text = ""
        uxDisbursementDate.Text = Date.Now
        uxFirstInstallmentDate.Text = Date.Now
        uxFirstInterestInstallmentDate.Text = Date.Now
        uxLoanPeriod.Text = ""
        uxInterestRate.Text = ""
        uxMethod.SelectedValue = 1032 + 1
        uxInterestRepaymentFrequency.SelectedIndex = 0
        uxPrincipalRepaymentFrequency.SelectedIndex = 0
        uxCompoundingFrequency.SelectedIndex = 0
        uxLoanPeriodUnit.SelectedIndex = 1
        uxLoanAmount.Focus()
        Pelravia.UserControls.MessageBox.Show("")
        uxInstalAmt.Text = String.Empty
        uxNoofInstal.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The principal frequency list is locked and always follows the interest frequency, including
    ''' a return to the placeholder.
    ''' </summary>
    Protected Sub uxInterestRepaymentFrequency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxInterestRepaymentFrequency.SelectedIndexChanged
        If Not uxInterestRepaymentFrequency.SelectedIndex = 0 Then
            uxPrincipalRepaymentFrequency.SelectedValue = uxInterestRepaymentFrequency.SelectedValue
        Else
            uxPrincipalRepaymentFrequency.SelectedIndex = 0
        End If
        ' Here the displayed text decides, not the index that the branch above uses.
        If uxInterestRepaymentFrequency.Text <> "Select" Then
            ' uxShow_Click works the count out again before each run. Passing
            ' uxFirstInstallmentDate.Text ByRef also overwrites that date.
            uxNoofInstal.Text = GetNoOfInstl(Val(uxLoanPeriod.Text), uxInterestRepaymentFrequency.SelectedValue, uxFirstInstallmentDate.Text).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Divides the loan period by the months in one installment and sets the first installment to
    ''' the disbursement date plus one such interval. The Integer result rounds half to even, so
    ''' period 10 quarterly gives 3 and period 15 semi-yearly gives 2. The period argument is
    ''' rounded the same way on the way in, so a Val of 7.5 becomes 8.
    ''' </summary>
    Private Function GetNoOfInstl(ByVal Period As Integer, ByVal PrinRF As Integer, ByRef FirstPrinInstDate As DateTime) As Integer
        Dim NoOfInstal As Integer = 0
        Try
            Select Case PrinRF
                Case ePeriodicFrequencyNew.Monthly
                    NoOfInstal = Period
                    ' Adding months keeps the day where it can and clamps it to the month's end
                    ' otherwise, so 31 January plus one month gives the last day of February.
                    FirstPrinInstDate = DateAdd(DateInterval.Month, 1, DateValue(uxDisbursementDate.Text))
                Case ePeriodicFrequencyNew.Quarterly
                    NoOfInstal = Period / 3
                    FirstPrinInstDate = DateAdd(DateInterval.Month, 3, DateValue(uxDisbursementDate.Text))
                Case ePeriodicFrequencyNew.Semi_Yearly
                    NoOfInstal = Period / 6
                    FirstPrinInstDate = DateAdd(DateInterval.Month, 6, DateValue(uxDisbursementDate.Text))
                Case ePeriodicFrequencyNew.Yearly
                    NoOfInstal = Period / 12
                    FirstPrinInstDate = DateAdd(DateInterval.Month, 12, DateValue(uxDisbursementDate.Text))
                Case Else
                    NoOfInstal = Period
                    ' An unknown frequency counts one installment per period unit and puts the
                    ' first installment the next day.
                    FirstPrinInstDate = DateAdd(DateInterval.Day, 1, DateValue(uxDisbursementDate.Text))
            End Select
            Return NoOfInstal
        Catch ex As Exception
            ' A bad disbursement date from DateValue reaches the caller through here.
            Throw ex
        End Try
    End Function
End Class
