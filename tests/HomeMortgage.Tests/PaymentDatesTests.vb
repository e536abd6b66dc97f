''' <summary>
''' Checks the list of lump-payment months and the check drawn from it, the spelling of amounts in
''' words, and the summary's alert for this month's lump payment.
''' </summary>
Public Class PaymentDatesTests

    <Fact>
    Public Sub PaymentDatesListTheLumpPaymentMonthsAndADoubleClickDrawsItsCheck()
        BuildPlan(100000, 5, 0, 0)
        Click(Forms.summary, "btn_payment_dates_Click")
        Dim grid = Forms.Payment_Dates.DataGridView1
        ' Months whose column 4 is above zero are the lump-payment months, in schedule order, and
        ' the grid rows must match them one for one.
        Dim lumps = Enumerable.Range(1, 60).Where(Function(row) CDbl(mortgage(row, 4)) > 0).ToList()
        Assert.True(lumps.Count > 1)
        Assert.Equal(lumps.Count, grid.Rows.Count)
        For i = 0 To lumps.Count - 1
            Assert.Equal(mortgage(lumps(i), 2), grid.Rows(i).Cells(0).Value)
            Assert.Equal(mortgage(lumps(i), 4), grid.Rows(i).Cells(1).Value)
        Next

        ' The arguments are column 0 and row 1, so the check drawn is for the second listed lump
        ' month.
        Run(Forms.Payment_Dates, "DataGridView1_CellDoubleClick", Nothing, New DataGridViewCellEventArgs(0, 1))
        ' The check shows "$" followed by the amount as a plain decimal, with no grouping.
        Assert.Equal("$" & CDec(mortgage(lumps(1), 4)), Forms.Check.lbl_dollar_value.Text)
        Assert.Equal(mortgage(lumps(1), 2), Forms.Check.lbl_check_date.Text)
    End Sub

    <Fact>
    Public Sub TheCheckSpellsTheAmountAndIsSignedByTheRegisteredName()
        ' Under Mono each spelling of a key path keeps its own copy in one process, so the names
        ' are written under the spelling that Check reads, in the current user's hive.
        Dim key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\STREAMLINE MORTGAGE")
        key.SetValue("first_name", "Ada")
        key.SetValue("last_name", "Lovelace")
        Try
            Forms.Check.Show(1234.56D, #3/15/2027#)
            ' Cents are spelled as a number of their own after "and", and the result carries a
            ' space at each end.
            Assert.Equal(" One Thousand Two Hundred Thirty Four and Fifty Six ", Forms.Check.lbl_text_value.Text)
            Assert.Equal("Ada Lovelace", Forms.Check.lbl_check_signature.Text)
            Assert.Equal("$1234.56", Forms.Check.lbl_dollar_value.Text)

            ' Half a dollar, in a culture that writes a decimal comma.
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            ' Under a culture that writes a decimal comma, 12.5 must still read as twelve and
            ' fifty.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Try
                Forms.Check.Show(12.5D, #3/15/2027#)
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
            Assert.Equal(" Twelve and Fifty ", Forms.Check.lbl_text_value.Text)
        Finally
            key.DeleteValue("first_name", False)
            key.DeleteValue("last_name", False)
        End Try
    End Sub

    ''' <summary>
    ''' Leading zeros are ignored, and six digits are read in lakhs, so 123456 is one lakh, twenty
    ''' three thousand, four hundred fifty six.
    ''' </summary>
    <Theory>
    <InlineData("7", " Seven ")>
    <InlineData("15", " Fifteen ")>
    <InlineData("05", " Five ")>
    <InlineData("42", " Fourty Two ")>
    <InlineData("305", " Three Hundred Five ")>
    <InlineData("2000", " Two Thousand ")>
    <InlineData("123456", " One Lakh Twenty Three Thousand Four Hundred Fifty Six ")>
    Public Sub GetFiguresSpellsEachLengthOfNumber(ByVal digits As String, ByVal words As String)
        Assert.Equal(words, Forms.Check.GetFigures(digits))
    End Sub

    <Fact>
    Public Sub TheSummaryAlertsARegisteredUserToThisMonthsLumpPayment()
        ' The mortgage started two months ago and the HELOC starts this month, so the current
        ' month carries the $2,000 first draw that the alert shows.
        BuildPlan(100000, 5, -2, 0)
        registered = True
        Click(Forms.mdi_main, "Button1_Click")
        Dim summary = Forms.summary
        Run(summary, "summary_Paint", Nothing, Nothing)
        Assert.True(summary.payment_due_group.Visible)
        Assert.Equal("$2,000.00", summary.lbl_payment_amount.Text)
        Assert.False(summary.lbl_recorded.Visible)
        ' The flag is shared program state, so it is reset by hand.
        registered = False
    End Sub
End Class
