' Replaces the HelpDesk web service, which can't be had here: the calls the FD/RD reckoner page
' makes, worked out in process from their arguments. The schemes come from DepositSchemes.xml.
Imports System.Data

Namespace MelleLio.WsHelpDesk.Proxy

    Public Class RequestClient

        ''' <summary>Scheme id "0" returns every scheme, any other id that scheme's row.</summary>
        Public Function GetDepositScheme(ByVal schemeId As String) As DataSet
            Dim schemes As New DataSet()
            Using stream = GetType(RequestClient).Assembly.GetManifestResourceStream("DepositSchemes.xml")
                schemes.ReadXml(stream)
            End Using
            If schemeId <> "0" Then
                For Each row As DataRow In schemes.Tables(0).Select()
                    If CStr(row("DepositSchemeId")) <> schemeId Then row.Delete()
                Next
                schemes.AcceptChanges()
            End If
            Return schemes
        End Function

        ''' <summary>One row: the profit, then the maturity amount. The period is in months.</summary>
        Public Function GetFDRecknor(ByVal accountTypeCode As Integer, ByVal amount As Decimal, ByVal fromDate As Date, ByVal period As Integer, ByVal periodUnit As Integer, ByVal rate As Decimal, ByVal bonusRate As Decimal, ByVal isCummulative As Boolean, ByVal paymentFrequency As Integer, ByVal profitShareFrequency As Integer) As DataSet
            Dim profit As Decimal = ProfitFor(amount, rate, period)
            Return OneRow(profit, amount + profit)
        End Function

        ''' <summary>One row: the maturity of period monthly installments, each earning simple profit
        ''' for the months it stays.</summary>
        Public Function GetRDRecknor(ByVal installment As Decimal, ByVal fromDate As Date, ByVal period As Integer, ByVal periodUnit As Integer, ByVal rate As Decimal, ByVal bonusRate As Decimal, ByVal isCummulative As Boolean) As DataSet
            Return OneRow(installment * period + installment * rate / 1200D * period * (period + 1) / 2D)
        End Function

        ''' <summary>A row for each payment interval from fromDate over period months: 241 pays on
        ''' maturity, 71 to 74 every 1, 3, 6 or 12 months; any other frequency gives no rows.</summary>
        Public Function GetFDPayMentSchedule(ByVal accountTypeCode As Integer, ByVal periodUnit As Integer, ByVal period As Integer, ByVal amount As Decimal, ByVal rate As Decimal, ByVal fromDate As Date, ByVal profitShareFrequency As Integer, ByVal paymentFrequency As Integer) As DataSet
            Dim schedule As New DataTable()
            For Each name As String In {"CalcFromDate", "CalcToDate", "PostDate", "PaymentDate"}
                schedule.Columns.Add(name, GetType(Date))
            Next
            schedule.Columns.Add("BrokenDays", GetType(Integer))
            schedule.Columns.Add("InterestAmount", GetType(Decimal))
            schedule.Columns.Add("PaymentAmount", GetType(Decimal))

            Dim interval As Integer
            Select Case paymentFrequency
                Case 241 : interval = period
                Case 71 : interval = 1
                Case 72 : interval = 3
                Case 73 : interval = 6
                Case 74 : interval = 12
            End Select

            Dim months As Integer = 0
            While interval > 0 AndAlso months < period
                Dim length As Integer = Math.Min(interval, period - months)
                Dim calcFrom As Date = fromDate.AddMonths(months)
                Dim calcTo As Date = fromDate.AddMonths(months + length)
                months += length
                Dim interest As Decimal = ProfitFor(amount, rate, length)
                schedule.Rows.Add(calcFrom, calcTo, calcTo, calcTo, _
                                  If(length < interval, (calcTo - calcFrom).Days, 0), _
                                  interest, If(months = period, interest + amount, interest))
            End While

            Dim result As New DataSet()
            result.Tables.Add(schedule)
            Return result
        End Function

        Public Sub Close()
        End Sub

        Private Shared Function ProfitFor(ByVal amount As Decimal, ByVal rate As Decimal, ByVal months As Integer) As Decimal
            Return amount * rate / 100D * months / 12D
        End Function

        Private Shared Function OneRow(ByVal ParamArray values As Decimal()) As DataSet
            Dim table As New DataTable()
            For Each value As Decimal In values
                table.Columns.Add("Column" & table.Columns.Count, GetType(Decimal))
            Next
            table.Rows.Add(Array.ConvertAll(values, Function(value) CObj(value)))
            Dim result As New DataSet()
            result.Tables.Add(table)
            Return result
        End Function

    End Class

End Namespace
