''' <summary>
''' Compares the mortgage and HELOC grids with the schedule cell by cell. Then checks the
''' alternatives form against a one-year loan worked out by hand with the same cent rounding, for
''' both paying extra each month and paying bi-weekly.
''' </summary>
Public Class ScheduleTests

    ''' <summary>
    ''' Reads one grid row's values as strings, so a whole row can be compared in a single assert.
    ''' </summary>
    Private Function Cells(ByVal grid As DataGridView, ByVal row As Integer) As String()
        Return grid.Rows(row).Cells.Cast(Of DataGridViewCell).Select(Function(cell) CStr(cell.Value)).ToArray()
    End Function

    <Fact>
    Public Sub MortgageAndHelocSchedulesShowEveryMonthOfThePlan()
        BuildPlan(100000, 5, -3, -1)
        Dim main = Forms.mdi_main
        Click(main, "Button2_Click_1")
        Dim grid = Forms.Display_Mortgage_1.DataGridView1
        Assert.Equal(60, grid.Rows.Count)
        For row = 1 To 60
            ' The mortgage grid shows schedule columns 1 to 7 in their original order.
            Assert.Equal(Enumerable.Range(1, 7).Select(Function(col) mortgage(row, col)).ToArray(), Cells(grid, row - 1))
        Next

        Click(main, "Button3_Click")
        grid = Forms.display_heloc_1.DataGridView1
        Assert.Equal(60, grid.Rows.Count)
        For row = 1 To 60
            ' The HELOC grid reorders the columns and shows the monthly rate as a yearly
            ' percentage to three places: 0.005 × 1200 = 6.000%.
            Assert.Equal({mortgage(row, 2), mortgage(row, 9), mortgage(row, 10), mortgage(row, 4), mortgage(row, 11),
                          FormatNumber(mortgage(row, 15) * 1200, 3) & "%", mortgage(row, 13), mortgage(row, 12)}, Cells(grid, row - 1))
        Next
        ' Row index 2 is month 3, the HELOC's first month, which shows the full deposit and the 6%
        ' rate.
        Assert.Equal("$3,000.00", Cells(grid, 2)(1))
        Assert.Equal("6.000%", Cells(grid, 2)(5))
    End Sub

    <Fact>
    Public Sub AlternativesMatchFiguresWorkedOutByHand()
        BuildPlan(10000, 1, 0, 0)
        ' 10000 at 6% over 12 months pays 860.66 a month. 0.005 is the monthly rate, and
        ' 0.00230769 is 0.06/26, the rate per bi-weekly period.
        Dim monthly = 0.005, biWeekly = 0.00230769, pay = 860.66

        Dim original = 0.0, balance = 10000.0
        ' Interest, principal and balance are each rounded to cents at every step.
        For m = 1 To 12
            Dim interest = Math.Round(balance * monthly, 2)
            original += interest
            balance = Math.Round(balance - Math.Round(pay - interest, 2), 2)
        Next

        ' Without a HELOC: the 500 spare each month goes onto the loan; a month counts while it
        ' still owes.
        Dim apInterest = 0.0, apMonths = 0, apPayoff = 0
        balance = 10000
        For m = 1 To 12
            Dim interest = Math.Round(balance * monthly, 2)
            balance = Math.Round(balance - Math.Round(pay - interest + 500, 2), 2)
            If balance <= 0 Then apPayoff = m : Exit For
            apInterest += interest
            apMonths += 1
        Next

        ' Bi-weekly: the first payment is the whole monthly one, then half of it every 14 days.
        Dim biInterest = 50.0, biPeriods = 1, biPayoff = 0
        ' Period 1 pays 860.66, of which 50 is interest (10000 × 0.005), leaving 9189.34.
        balance = 10000 - (pay - 50)
        For period = 2 To 26
            Dim interest = Math.Round(balance * biWeekly, 2)
            balance = Math.Round(balance - Math.Round(pay / 2 - interest, 2), 2)
            If balance <= 0 Then biPayoff = period : Exit For
            biInterest += interest
            biPeriods += 1
        Next

        ' Balances that an earlier, longer plan left after this payoff must not count.
        For row = 1 To 12
            ' These stale balances sit in rows past the payoff and must not add months.
            additional_payment_mortgage(row, 7) = "$5,000.00"
        Next
        Click(Forms.mdi_main, "btn_alternative_Click")
        Dim form = Forms.alternatives
        Run(form, "alternatives_Paint", Nothing, Nothing)
        Assert.Equal(FormatCurrency(original - apInterest), form.lbl_interest_saved.Text)
        Assert.Equal(FormatNumber(12 - apMonths), form.lbl_months_saved.Text)
        Assert.Equal(FormatNumber(1 - apMonths / 12), form.lbl_years_saved.Text)
        ' Payoff month m is m − 1 months after the start, and bi-weekly period p is 14 × (p − 1)
        ' days after it.
        Assert.Equal(FormatDateTime(mortgage_start_date.AddMonths(apPayoff - 1), DateFormat.GeneralDate), form.lbl_payoff_date.Text)
        Assert.Equal(FormatCurrency(original - biInterest), form.lbl_bi_weekly_int_saved.Text)
        ' The periods saved out of 26 are scaled to months: (1 − periods/26) × 12.
        Assert.Equal(FormatNumber((1 - biPeriods / 26) * 12), form.lbl_bi_weekly_months_saved.Text)
        Assert.Equal(FormatDateTime(mortgage_start_date.AddDays(14 * (biPayoff - 1)), DateFormat.GeneralDate), form.lbl_bi_weekly_payoff_date.Text)

        Click(form, "Button1_Click")
        ' The accelerated table lists all 12 months, and the bi-weekly table lists all 26 periods.
        Assert.Equal(12, CType(Forms.Display_ap_mortgage.DataGridView2.DataSource, DataTable).Rows.Count)
        Click(form, "Button2_Click")
        Assert.Equal(26, CType(Forms.Display_bi_weekly_mortgage.DataGridView2.DataSource, DataTable).Rows.Count)
    End Sub
End Class
