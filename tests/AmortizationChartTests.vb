Imports System.Diagnostics
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>The page over HTTP, as a user's browser uses it.</summary>
Public Class AmortizationChartTests
    Implements IClassFixture(Of Site)

    ''' <summary>
    ''' xUnit builds one Site for the whole class and hands it to each test instance, so every test
    ''' talks to the same running server.
    ''' </summary>
    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    ' A new visit with the loan of 12000 over 12 months at 12 % entered and the given interest
    ' repayment frequency chosen; the changes given are made on top.
    Private Function Loan(ByVal frequency As String, ByVal ParamArray changes() As String) As PageSession
        Dim page As New PageSession(site)
        ' The loan fields travel in the same post as the frequency choice, so that postback
        ' already carries amount, period, rate and date; the caller's changes come after the
        ' defaults, and because Post applies them in order, a later value for a field wins.
        page.Choose("uxInterestRepaymentFrequency", frequency, {"uxLoanAmount=12000", "uxLoanPeriod=12", "uxInterestRate=12", "uxDisbursementDate$uxDate=31-Jan-2026"}.Concat(changes).ToArray())
        Return page
    End Function

    <Fact>
    Public Sub Opens_in_the_calculator_view_with_its_fixed_choices()
        Dim page As New PageSession(site)
        ' The calculator view is recognised by the Show button's rendered id, with the prefixes of
        ' its master page placeholder.
        Assert.Contains("id=""ctl00_CPH_HelpDesk_uxShow""", page.Html)
        Assert.Equal("1033", page.Selected("uxMethod"))
        Assert.Equal("69", page.Selected("uxLoanPeriodUnit"))
        Assert.True(IsDate(page.Value("uxFirstInstallmentDate$uxDate")))
        ' Only the interest frequency of the dropdowns is left to the user.
        For Each locked As String In {"uxMethod", "uxLoanPeriodUnit", "uxPrincipalRepaymentFrequency"}
            ' The dropdown's name is the failure message, so a failing run says which one was left
            ' enabled.
            Assert.True(page.IsDisabled("select", locked), locked)
        Next
        Assert.False(page.IsDisabled("select", "uxInterestRepaymentFrequency"))
    End Sub

    <Fact>
    Public Sub Choosing_the_interest_frequency_sets_the_principal_frequency_count_and_first_date()
        Dim page As PageSession = Loan("1010")
        Assert.Equal("", page.Message)
        Assert.Equal("1010", page.Selected("uxPrincipalRepaymentFrequency"))
        ' Twelve months in steps of three give 4 installments, and the first date is three months
        ' after 31-Jan-2026, with the day held to the last day of April.
        Assert.Equal("4", page.Value("uxNoofInstal"))
        Assert.Equal(New Date(2026, 4, 30), Date.Parse(page.Value("uxFirstInstallmentDate$uxDate")))
    End Sub

    <Fact>
    Public Sub Choosing_the_prompt_again_resets_the_principal_frequency()
        Dim page As PageSession = Loan("1008")
        page.Choose("uxInterestRepaymentFrequency", "Select")
        ' Going back to the prompt must clear the principal frequency too, not leave the earlier
        ' one.
        Assert.Equal("Select", page.Selected("uxPrincipalRepaymentFrequency"))
    End Sub

    <Theory>
    <InlineData("Enter Loan Amount", "uxLoanAmount=")>
    <InlineData("Select Disbrushment Date ", "uxDisbursementDate$uxDate=abc")>
    <InlineData("Enter Interest Rate", "uxInterestRate=")>
    <InlineData(" Loan Period should be greater than 0.0", "uxLoanPeriod=.")>
    <InlineData(" Period should be greater than 0", "uxLoanPeriod=0")>
    <InlineData("Interest Rate should be less than 100", "uxInterestRate=100")>
    Public Sub Show_answers_an_incomplete_loan_with_its_message(ByVal message As String, ByVal change As String)
        Dim page As PageSession = Loan("1008")
        page.Click("uxShow", change)
        ' Messages are compared character for character, spaces and spelling included, exactly as
        ' the page writes them.
        Assert.Equal(message, page.Message)
        ' No chart rows shows that the check stopped the request before any schedule was built.
        Assert.Empty(page.ChartRows())
    End Sub

    <Fact>
    Public Sub Show_without_an_interest_frequency_asks_for_one()
        Dim page As New PageSession(site)
        ' On a fresh visit the frequency was never chosen, so Post sends the dropdown's first
        ' option, the prompt.
        page.Click("uxShow", "uxLoanAmount=12000", "uxLoanPeriod=12", "uxInterestRate=12")
        Assert.Equal("Select Interest Repayment Frequency", page.Message)
    End Sub

    <Fact>
    Public Sub Show_keeps_the_calculator_view_and_shows_a_conversion_error()
        Dim page As PageSession = Loan("1008")
        page.Click("uxShow", "uxLoanPeriod=abc")
        ' Only the quoted bad text is checked, not the wording of the conversion error around it.
        Assert.Contains("""abc""", page.Message)
        Assert.Contains("id=""ctl00_CPH_HelpDesk_uxShow""", page.Html)
    End Sub

    <Fact>
    Public Sub Show_lists_the_schedule_with_a_bold_totals_row()
        Dim page As PageSession = Loan("1008")
        page.Click("uxShow")
        Assert.Equal("", page.Message)
        Dim rows As List(Of String()) = page.ChartRows()
        ' Twelve installments plus the totals row.
        Assert.Equal(13, rows.Count)
        Dim installments As List(Of String()) = rows.Take(12).ToList()
        ' 12000 at 1% a month over 12 gives 12000 × 0.01 / (1 − 1.01^−12) ≈ 1066.185, which rounds
        ' to 1066.19; the last row takes up the rounding, so it is only held near that value.
        Assert.All(installments.Take(11), Sub(row) Assert.Equal("1066.19", row(4)))
        Assert.InRange(CDbl(installments(11)(4)), 1066.14, 1066.24)
        Assert.Equal("120.00", installments(0)(3))
        Assert.Equal("12000.00", rows(12)(2))
        ' Both sides are Decimal, so the sum of the rows matches the totals cell without binary
        ' floating-point drift.
        Assert.Equal(installments.Sum(Function(row) CDec(row(3))), CDec(rows(12)(3)))
        Assert.Matches("<tr style=""font-weight:Bold;"">\s*(<td[^>]*>&nbsp;</td>){2}<td[^>]*>12000.00</td>", page.Html)
    End Sub

    <Fact>
    Public Sub Show_counts_the_installments_from_the_period_and_date_as_they_stand()
        Dim page As PageSession = Loan("1010", "uxLoanPeriod=")
        page.Click("uxShow", "uxLoanPeriod=12", "uxDisbursementDate$uxDate=31-Mar-2026")
        Dim rows As List(Of String()) = page.ChartRows()
        ' The period was blank when the frequency was chosen and is given only at Show, together
        ' with a later date; 4 installments plus totals, and a first date of 30-Jun-2026, show
        ' that both come from the values posted with Show.
        Assert.Equal(5, rows.Count)
        Assert.Equal(New Date(2026, 6, 30), Date.Parse(rows(0)(1)))
    End Sub

    <Fact>
    Public Sub Back_returns_to_a_cleared_calculator()
        Dim page As PageSession = Loan("1008")
        page.Click("uxShow")
        page.Click("uxBack")
        Assert.Empty(page.ChartRows())
        Assert.Equal("", page.Value("uxLoanAmount"))
        Assert.Equal("Select", page.Selected("uxInterestRepaymentFrequency"))
    End Sub

    <Fact>
    Public Sub A_message_stays_until_Cancel_clears_it_with_the_form()
        Dim page As PageSession = Loan("1008", "uxLoanAmount=")
        page.Click("uxShow")
        Assert.Equal("Enter Loan Amount", page.Message)
        page.Choose("uxInterestRepaymentFrequency", "1010")
        Assert.Equal("Enter Loan Amount", page.Message)
        page.Click("uxCancel", "uxLoanAmount=5000")
        Assert.Equal("", page.Message)
        Assert.Equal("", page.Value("uxLoanAmount"))
        Assert.Equal("", page.Value("uxNoofInstal"))
        Assert.Equal("Select", page.Selected("uxPrincipalRepaymentFrequency"))
    End Sub

    <Fact>
    Public Sub Key_filters_pass_a_number_and_block_the_rest()
        Dim page As New PageSession(site)
        ' The lookahead keeps the match inside one script element, the one that defines MaskMoney.
        Dim script As String = Regex.Match(page.Html, "<script type=""text/javascript"">((?:(?!</script>).)*function MaskMoney.*?)</script>", RegexOptions.Singleline).Groups(1).Value
        ' Each key press answers for MaskMoney(event) and IsNumberKeyDecimal4(box); the last is a paste.
        Dim harness As String = "
            function press(value, key) {
                var box = { value: value }, e = { charCode: key.charCodeAt(0), target: box };
                window.event = e;
                return [MaskMoney(e), IsNumberKeyDecimal4(box)];
            }
            var pasted = { value: '1a2.3.4' };
            IsNumberKeyDecimal5(pasted);
            console.log(JSON.stringify([press('1', '5'), press('1', '.'), press('1', 'a'), press('1.5', '.'), pasted.value]));"
        Using node As Process = Process.Start(New ProcessStartInfo("node") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            ' The page script expects a window object, which node does not have, so an empty one
            ' is declared first.
            node.StandardInput.Write("var window = {};" & script & harness)
            node.StandardInput.Close()
            ' A digit passes both filters, the first dot passes, a letter and a second dot are
            ' blocked, and the paste is stripped to its digits and first dot.
            Assert.Equal("[[true,true],[true,true],[false,false],[false,false],""12.34""]", node.StandardOutput.ReadToEnd().Trim())
        End Using
    End Sub
End Class
