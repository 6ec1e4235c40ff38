Imports System.Data
Imports System.IO

''' <summary>The jobs of the FD/RD reckoner page, through the page as it is served.</summary>
<Collection("page")>
Public Class PageTests

    ''' <summary>
    ''' Scheme ids from DepositSchemes.xml; the tests expect "1" to give on-maturity results and "2"
    ''' periodic ones.
    ''' </summary>
    Private Const OnMaturityScheme As String = "1"
    Private Const PeriodicScheme As String = "2"

    ''' <summary>
    ''' Takes the fixture only so xUnit starts the shared server before these tests; nothing is
    ''' kept.
    ''' </summary>
    Public Sub New(ByVal page As ServedPage)
    End Sub

    ''' <summary>
    ''' Matches lazily up to the first closing tag, so it returns one whole select element, or ""
    ''' when the list is not rendered, in which case Chosen gives "" and Disabled gives False.
    ''' </summary>
    Private Shared Function List(ByVal html As String, ByVal name As String) As String
        Return Regex.Match(html, "<select name=""" & Regex.Escape(ServedPage.Prefix & name) & """.*?</select>", RegexOptions.Singleline).Value
    End Function

    Private Shared Function Chosen(ByVal html As String, ByVal name As String) As String
        Return ServedPage.ChosenValue(List(html, name))
    End Function

    Private Shared Function Disabled(ByVal html As String, ByVal name As String) As Boolean
        ' Anchored at the start, so only the select's own opening tag is searched for the
        ' disabled="disabled" attribute.
        Return Regex.IsMatch(List(html, name), "^<select[^>]*disabled=""disabled""")
    End Function

    ''' <summary>
    ''' A control that is not visible renders no markup, so the absence of its id means the panel is
    ''' hidden.
    ''' </summary>
    Private Shared Function Shown(ByVal html As String, ByVal id As String) As Boolean
        Return html.Contains("id=""ctl00_CPH_HelpDesk_" & id & """")
    End Function

    Private Shared Function Alerts(ByVal html As String) As String()
        ' MessageBox wraps each message in double quotes, so every match yields one message, in
        ' the order the scripts appear in the page.
        Return (From m As Match In Regex.Matches(html, "alert\(""([^""]*)""\)") Select m.Groups(1).Value).ToArray()
    End Function

    Private Shared Function TextOf(ByVal html As String, ByVal name As String) As String
        ' The value group is optional, so an input without a value attribute, or one not on the
        ' page, gives "" instead of failing.
        Return Regex.Match(html, "<input[^>]*name=""" & Regex.Escape(ServedPage.Prefix & name) & """[^>]*?(value=""([^""]*)"")?[^>]*>").Groups(2).Value
    End Function

    ''' <summary>
    ''' Opens a fresh page and posts it back as the product list's own postback, with the given
    ''' scheme chosen.
    ''' </summary>
    Private Shared Function Pick(ByVal scheme As String) As String
        Return ServedPage.Post(ServedPage.Open(), "uxInterestCalculationMethod", "uxInterestCalculationMethod", scheme)
    End Function

    ''' <summary>
    ''' Posts as a click on Finish with no event target, a fixed amount and start date, the given
    ''' period and rate, and any extra name and value pairs in more.
    ''' </summary>
    Private Shared Function Finish(ByVal html As String, ByVal period As String, ByVal rate As String, ParamArray more As String()) As String
        Return ServedPage.Post(html, Nothing, {"uxFdAmount", "10000", "uxFdFromDate$uxDate", "2026-01-15", "uxFdPeriod", period, _
                                               "uxFdInterestRate", rate, "uxFinish", "Finish"}.Concat(more).ToArray())
    End Function

    Private Shared Function ScheduleRows(ByVal html As String) As String()
        ' Cuts the grid's markup at its first closing table tag, skips the header row, and joins
        ' each row's trimmed cell texts with single spaces.
        Dim grid As String = Regex.Match(html, "id=""ctl00_CPH_HelpDesk_uxFdEmiChartGrid"".*?</table>", RegexOptions.Singleline).Value
        Return (From row As Match In Regex.Matches(grid, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline) Skip 1 _
                Select String.Join(" ", From cell As Match In Regex.Matches(row.Value, "<td[^>]*>\s*(.*?)\s*</td>", RegexOptions.Singleline) Select cell.Groups(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningShowsTheSchemesWithFrequencyAndProfitShareDisabledAndNoResults()
        Dim html As String = ServedPage.Open()

        Dim schemes As New DataSet()
        schemes.ReadXml(Path.Combine(ServedPage.Root, "stubs", "DepositSchemes.xml"))
        ' Built from the same XML the stub service reads, with the "0 Please Select" placeholder
        ' first; the comparison checks order too.
        Dim expected = {"0 Please Select"}.Concat(From row As DataRow In schemes.Tables(0).Rows Select CStr(row("DepositSchemeId")) & " " & CStr(row("schemeName")))
        Dim options = From m As Match In Regex.Matches(List(html, "uxInterestCalculationMethod"), "value=""([^""]*)"">([^<]*)<") Select m.Groups(1).Value & " " & m.Groups(2).Value
        Assert.Equal(expected, options)
        Assert.True(Disabled(html, "uxFrequency"))
        Assert.True(Disabled(html, "uxProfitSahre"))
        Assert.False(Shown(html, "uxPanel1") Or Shown(html, "uxPanelRD") Or Shown(html, "fldpayschedule"))
    End Sub

    <Fact>
    Public Sub TheMarkupPutsEachLabelBesideItsControlInOneRow()
        ' The tempered pattern stops at any tr tag, so each match is one innermost row, with no
        ' nested rows inside it.
        Dim rows = From row As Match In Regex.Matches(ServedPage.Open(), "<tr>((?:(?!</?tr\b).)*)</tr>", RegexOptions.Singleline) Select row.Value
        For Each pair As String() In {({"Product :", "uxInterestCalculationMethod"}), ({"FD Amount:", "uxFdAmount"}), ({"From Date:", "uxFdFromDate$uxDate"}), _
                                      ({"Period Unit:", "uxFdPeriodUnit"}), ({"Period:", "uxFdPeriod"}), ({"Profit Rate:", "uxFdInterestRate"}), ({"Payment Frequency:", "uxFrequency"})}
            Dim row As String = rows.First(Function(r) r.Contains(pair(0)))
            ' Expects the label, then an optional required-star span, then the end of its cell,
            ' with the next cell opening on the named input or select.
            Assert.Matches(Regex.Escape(pair(0)) & "\s*(<span[^>]*>\*</span>)?\s*</td>\s*<td[^>]*>\s*<(input|select)[^>]*name=""" & Regex.Escape(ServedPage.Prefix & pair(1)) & """", row)
        Next
    End Sub

    <Theory>
    <InlineData(OnMaturityScheme, "1463", True)>
    <InlineData(PeriodicScheme, "1461", False)>
    Public Sub PickingAProductSetsFixedDepositAndItsProfitShareWhichDecidesTheFrequency(ByVal scheme As String, ByVal profitShare As String, ByVal locked As Boolean)
        ' Amount, period and rate are sent along with the product change, and the assertion on
        ' them below shows that picking a product empties them.
        Dim html As String = ServedPage.Post(ServedPage.Open(), "uxInterestCalculationMethod", "uxInterestCalculationMethod", scheme,
                                             "uxFdAmount", "5000", "uxFdPeriod", "6", "uxFdInterestRate", "7")

        Assert.Equal("1351", Chosen(html, "uxAccountTypeCode"))
        Assert.Equal(profitShare, Chosen(html, "uxProfitSahre"))
        Assert.False(Disabled(html, "uxProfitSahre"))
        Assert.Equal(locked, Disabled(html, "uxFrequency"))
        If locked Then Assert.Equal("241", Chosen(html, "uxFrequency"))
        Assert.True(Disabled(html, "uxFdPeriodUnit"))
        Assert.Equal({"", "", ""}, {TextOf(html, "uxFdAmount"), TextOf(html, "uxFdPeriod"), TextOf(html, "uxFdInterestRate")})
    End Sub

    <Fact>
    Public Sub FinishFiguresTheFixedDepositAndItsScheduleOnMaturity()
        Dim html As String = Finish(Pick(OnMaturityScheme), "12", "8.5")

        ' With the stub's simple profit, 10000 × 8.5 / 100 × 12 / 12 = 850 and maturity = 10850;
        ' on-maturity frequency 241 makes one interval, so there is one schedule row.
        Assert.Matches("Profit Amount:\s*</td>\s*<td>\s*850\.00\s", html)
        Assert.Matches("Maturity Amount  :\s*</td>\s*<td>\s*10850\.00\s", html)
        Assert.False(Shown(html, "uxPanelRD"))
        Assert.True(Shown(html, "fldpayschedule"))
        Assert.Equal({"15-Jan-2026 15-Jan-2027 15-Jan-2027 850.00 15-Jan-2027 10850.00"}, ScheduleRows(html))
    End Sub

    <Fact>
    Public Sub FinishSendsTheChosenFrequencyForTheScheduleOfAPeriodicProduct()
        ' Frequency 72 is a three-month interval in the stub: 10000 × 8.5 / 100 × 3 / 12 = 212.50
        ' a row over four rows, and only the last adds the principal, giving 10212.50.
        Dim html As String = Finish(Pick(PeriodicScheme), "12", "8.5", "uxFrequency", "72")

        Assert.Equal({"15-Jan-2026 15-Apr-2026 15-Apr-2026 212.50 15-Apr-2026 212.50",
                      "15-Apr-2026 15-Jul-2026 15-Jul-2026 212.50 15-Jul-2026 212.50",
                      "15-Jul-2026 15-Oct-2026 15-Oct-2026 212.50 15-Oct-2026 212.50",
                      "15-Oct-2026 15-Jan-2027 15-Jan-2027 212.50 15-Jan-2027 10212.50"}, ScheduleRows(html))
    End Sub

    ''' <summary>
    ''' Period 0 fails before the rate is checked, though the rate of 100 would fail too; exactly
    ''' one alert is expected, so the checks stop at the first failure, and the leading space is
    ''' part of that message.
    ''' </summary>
    <Theory>
    <InlineData("0", "100", " Period should be greater than zero")>
    <InlineData("12", "100", "Interest Rate should be less than 100")>
    <InlineData("", "8.5", "Please Enter FD Period")>
    Public Sub FinishShowsTheFirstFailingCheckAndFiguresNothing(ByVal period As String, ByVal rate As String, ByVal message As String)
        Dim html As String = Finish(Pick(OnMaturityScheme), period, rate)

        Assert.Equal({message}, Alerts(html))
        Assert.False(Shown(html, "uxPanel1") Or Shown(html, "uxPanelRD") Or Shown(html, "fldpayschedule"))
    End Sub

    ''' <summary>
    ''' With no product picked, Finish figures a recurring deposit: 1000 × 12 + 1000 × 6 / 1200 × 12
    ''' × 13 / 2 = 12000 + 390 = 12390.
    ''' </summary>
    <Fact>
    Public Sub FinishWithAnotherAccountTypeFiguresTheRecurringDeposit()
        Dim html As String = ServedPage.Post(ServedPage.Open(), Nothing, "uxFdAmount", "1000", "uxFdFromDate$uxDate", "2026-01-15", _
                                             "uxFdPeriod", "12", "uxFdInterestRate", "6", "uxFinish", "Finish")

        Assert.Matches("Maturity Amount  :\s*12390\.00\s", html)
        Assert.False(Shown(html, "uxPanel1"))
    End Sub

    <Fact>
    Public Sub CancelClearsTheEntriesAndTheResults()
        ' Cancel is posted from a page that already shows results, so it must clear both the
        ' entries and the result panels.
        Dim html As String = ServedPage.Post(Finish(Pick(OnMaturityScheme), "12", "8.5"), Nothing, "uxCancel", "Cancel")

        Assert.Equal({"", "", ""}, {TextOf(html, "uxFdAmount"), TextOf(html, "uxFdPeriod"), TextOf(html, "uxFdInterestRate")})
        Assert.Equal({"0", "0", "0"}, {Chosen(html, "uxAccountTypeCode"), Chosen(html, "uxInterestCalculationMethod"), Chosen(html, "uxProfitSahre")})
        Assert.False(Shown(html, "uxPanel1") Or Shown(html, "uxPanelRD") Or Shown(html, "fldpayschedule"))
    End Sub

    <Fact>
    Public Sub ChangingTheAccountTypeShowsTheFixedDepositFormCleared()
        ' Posts the account-type list's own postback with value 0 and an amount; the page must
        ' still show the fixed-deposit form, with the amount and both lists reset.
        Dim html As String = ServedPage.Post(Pick(OnMaturityScheme), "uxAccountTypeCode", "uxAccountTypeCode", "0", "uxFdAmount", "10000")

        Assert.Contains("FD Amount:", html)
        Assert.True(Shown(html, "uxInterestCalculationMethod"))
        Assert.Equal("", TextOf(html, "uxFdAmount"))
        Assert.Equal({"0", "0"}, {Chosen(html, "uxInterestCalculationMethod"), Chosen(html, "uxProfitSahre")})
    End Sub

End Class
