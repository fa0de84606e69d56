' Stand-in for the remote WsHelpDesk web service and its proxy, which can't be had here: it works the
' amortization schedule out on this machine and answers in the shape of the service's DataSet.
Imports System.Data

Namespace MelleLio.WsHelpDesk.Proxy

    Public Class RequestClient

        Private Const DecliningBalanceEqualDue As Integer = 1035

        ''' <summary>
        ''' One row per installment in the first table. Dates come as dd-MMM-yyyy text, the annual
        ''' rate as percent text. An installment amount of 0 is worked out from amount, rate and count.
        ''' </summary>
        Public Function GetAmortizationChart_JALROTOR(ByVal method As Integer, ByVal installmentAmount As Double, ByVal noOfInstallments As Integer, ByVal interestRepaymentFrequency As Integer, ByVal principalRepaymentFrequency As Integer, ByVal compoundingFrequency As Integer, ByVal loanAmount As Double, ByVal disbursementDate As String, ByVal firstInstallmentDate As String, ByVal firstInterestInstallmentDate As String, ByVal loanPeriod As Integer, ByVal loanPeriodUnit As Integer, ByVal annualInterestRate As String) As DataSet
            Dim table As New DataTable()
            table.Columns.Add("id", GetType(Int32))
            table.Columns.Add("DueDate", GetType(DateTime))
            For Each name As String In {"prinInstl", "intInstl", "totalInstl", "prinBal", "intBal", "totalBal", "isPrinDueDate", "isIntDueDate"}
                table.Columns.Add(name, GetType(Double))
            Next

            Dim months As Integer = MonthsPerInstallment(interestRepaymentFrequency)
            Dim rate As Double = Double.Parse(annualInterestRate) / 100 * months / 12
            Dim firstDueDate As DateTime = DateTime.Parse(firstInstallmentDate)
            Dim installment As Double = installmentAmount
            If installment = 0 Then
                installment = If(rate = 0, loanAmount / noOfInstallments, loanAmount * rate / (1 - (1 + rate) ^ (-noOfInstallments)))
            End If
            installment = Round2(installment)
            Dim equalPrincipal As Double = Round2(loanAmount / noOfInstallments)

            Dim balance As Double = loanAmount
            Dim interestToCome As Double = 0
            For index As Integer = 1 To noOfInstallments
                Dim interest As Double = Round2(balance * rate)
                Dim principal As Double
                If index = noOfInstallments Then
                    principal = balance
                ElseIf method = DecliningBalanceEqualDue Then
                    principal = equalPrincipal
                Else
                    principal = Round2(installment - interest)
                End If
                balance = Round2(balance - principal)
                interestToCome += interest
                table.Rows.Add(index, DateAdd(DateInterval.Month, (index - 1) * months, firstDueDate), principal, interest, Round2(principal + interest), balance, 0, 0, If(principal <> 0, 1, 0), If(interest <> 0, 1, 0))
            Next

            ' The interest still to come after each row is only known once every row is worked out.
            For Each row As DataRow In table.Rows
                interestToCome = Round2(interestToCome - row("intInstl"))
                row("intBal") = interestToCome
                row("totalBal") = Round2(row("prinBal") + interestToCome)
            Next

            Dim result As New DataSet()
            result.Tables.Add(table)
            Return result
        End Function

        ' Monthly (1008) and anything else steps one month; Quarterly, Semi Yearly and Yearly step 3, 6, 12.
        Private Shared Function MonthsPerInstallment(ByVal frequency As Integer) As Integer
            Select Case frequency
                Case 1010
                    Return 3
                Case 1013
                    Return 6
                Case 1019
                    Return 12
                Case Else
                    Return 1
            End Select
        End Function

        Private Shared Function Round2(ByVal value As Double) As Double
            Return Math.Round(value, 2, MidpointRounding.AwayFromZero)
        End Function
    End Class
End Namespace
