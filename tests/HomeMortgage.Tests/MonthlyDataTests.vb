''' <summary>
''' Covers entering one month's real figures. The commit form opens on the oldest unconfirmed month,
''' stores its deposit, bills and HELOC rate in that schedule row, flags the row and moves to the
''' next month. Non-numeric text is cleared when a box loses focus. A QIF statement import totals
''' that month's deposits and debits and hands them back to the commit form.
''' </summary>
Public Class MonthlyDataTests

    <Fact>
    Public Sub CommitStoresTheOldestUnconfirmedMonthAndMovesOn()
        ' With the mortgage 14 months back and the HELOC 3 months back, row 12's date is the HELOC
        ' start, which is the month the form opens on.
        BuildPlan(100000, 5, -14, -3)
        Forms.commit_data = Nothing
        Dim form = Forms.commit_data
        form.Show()
        Assert.Equal(mortgage(12, 2), form.lbl_today_date.Text)

        form.txt_monthly_deposit.Text = "$3,300.00"
        form.txt_monthly_bill.Text = "$2,600.00"
        form.txt_heloc_rate.Text = "7"
        Click(form, "btn_update_Click")

        Assert.Equal("$3,300.00", mortgage(12, 9))
        Assert.Equal("$2,600.00", mortgage(12, 10))
        ' The typed yearly rate of 7 is stored per month as 7/1200, compared to ten places.
        Assert.Equal(7 / 1200, CDbl(mortgage(12, 15)), 10)
        ' Column 16 is the confirmed flag: the committed month reads "1" and the month after it
        ' still reads "0".
        Assert.Equal("1", mortgage(12, 16))
        Assert.Equal("0", mortgage(13, 16))
        Assert.Equal(mortgage(13, 2), form.lbl_today_date.Text)
        ' Line index 11 of table.ini is row 12, written as pipe-separated cells that start with
        ' the row number and the date.
        Assert.StartsWith("12|" & mortgage(12, 2) & "|", File.ReadAllLines(Path.Combine(Directory_path, "table.ini"))(11))
        Assert.Contains("|$3,300.00|$2,600.00|", File.ReadAllLines(Path.Combine(Directory_path, "table.ini"))(11))
    End Sub

    <Fact>
    Public Sub TextThatIsNotANumberIsClearedOnLeavingTheBoxSoCommitStillRuns()
        BuildPlan(100000, 5, -14, -3)
        Forms.commit_data = Nothing
        Dim form = Forms.commit_data
        form.Show()
        form.txt_monthly_deposit.Text = "three thousand"
        form.txt_heloc_rate.Text = "seven"
        Assert.Contains("Please enter a numeric value", Messages(Sub() Click(form, "txt_monthly_deposit_LostFocus")))
        Messages(Sub() Click(form, "txt_heloc_rate_LostFocus"))
        ' Both boxes end up empty after their focus handlers run, although only the deposit's
        ' message is checked.
        Assert.Equal("", form.txt_monthly_deposit.Text & form.txt_heloc_rate.Text)
        Click(form, "btn_update_Click")
        Assert.Equal("1", mortgage(12, 16))
        ' With the deposit box empty, the row keeps its planned $3,000.00 deposit, yet the month
        ' is still confirmed.
        Assert.Equal("$3,000.00", mortgage(12, 9))

        ' The older input_data form applies the same clearing, and its commit is expected to
        ' confirm row 14.
        Dim older As New input_data()
        older.txt_monthly_deposit.Text = "lots"
        older.txt_heloc_rate.Text = "six"
        Messages(Sub() Click(older, "txt_monthly_deposit_LostFocus"))
        Messages(Sub() Click(older, "txt_heloc_rate_LostFocus"))
        Click(older, "btn_update_Click")
        Assert.Equal("1", mortgage(14, 16))
    End Sub

    <Fact>
    Public Sub ImportReadsThatMonthsTransactionsAndUpdateFillsTheMonthlyData()
        BuildPlan(100000, 5, -14, -3)
        Dim month = Date.Today.AddMonths(-3)
        Dim qif = Path.Combine(Directory_path, "statement.qif")
        ' Two transactions fall in the month three months back. The third falls on the first of
        ' the following month and must be left out.
        File.WriteAllLines(qif, {"!Type:Bank",
            "D" & New Date(month.Year, month.Month, 3).ToString("M/d/yyyy"), "PPay", "T1500.00", "^",
            "D" & New Date(month.Year, month.Month, 10).ToString("M/d/yyyy"), "PRent", "T-245.20", "^",
            "D" & New Date(month.Year, month.Month, 1).AddMonths(1).ToString("M/d/yyyy"), "PLater", "T-99.00", "^"})
        Forms.commit_data = Nothing
        Dim commit = Forms.commit_data
        commit.Show()
        Click(commit, "Button1_Click_1")
        Dim import = Forms.Import_account_statement
        import.txt_import_file.Text = qif
        Run(import, "import_qif")

        Assert.Equal("Pay", import.checking_account(1, 6))
        Assert.Equal("1500.00", import.checking_account(1, 4))
        Assert.Equal("Rent", import.checking_account(2, 6))
        ' A debit's amount is kept without its minus sign in column 3, while deposits go in column
        ' 4.
        Assert.Equal("245.20", import.checking_account(2, 3))
        Assert.Null(import.checking_account(3, 1))
        Assert.Equal(1500D, CDec(import.lbl_total_deposits.Text))
        Assert.Equal(245.2D, CDec(import.lbl_total_debits.Text))
        ' The balance is deposits less debits: 1500 − 245.20 = 1254.80.
        Assert.Equal(1254.8D, CDec(import.lbl_current_balance.Text))

        ' Button3 copies the three totals into the commit form's boxes.
        Click(import, "Button3_Click")
        Assert.Equal(1500D, CDec(commit.txt_monthly_deposit.Text))
        Assert.Equal(245.2D, CDec(commit.txt_monthly_bill.Text))
        Assert.Equal(1254.8D, CDec(commit.txt_balance.Text))
    End Sub

    <Fact>
    Public Sub ASecondImportReplacesTheFirstAndAnUnreadableStatementIsReported()
        BuildPlan(100000, 5, -14, -3)
        Dim month = Date.Today.AddMonths(-3)
        Dim day = "D" & New Date(month.Year, month.Month, 5).ToString("M/d/yyyy")
        Dim qif = Path.Combine(Directory_path, "statement.qif")
        Forms.Import_account_statement = Nothing
        Dim import = Forms.Import_account_statement
        import.Show(month)
        import.txt_import_file.Text = qif
        ' A blank line at the end, then one inside a record and no "^" at the end of the file.
        File.WriteAllLines(qif, {"!Type:Bank", day, "PPay", "T900.00", "^", day, "PRent", "T-100.00", "^", ""})
        Run(import, "import_qif")
        Assert.Null(import.checking_account(3, 6))
        ' A file with a blank line inside its only record and no closing "^" must still be read,
        ' and it must replace the first import rather than add to it.
        File.WriteAllLines(qif, {"!Type:Bank", day, "", "PRefund", "T50.00"})
        Run(import, "import_qif")
        Assert.Equal("Refund", import.checking_account(1, 6))
        Assert.Null(import.checking_account(2, 6))
        Assert.Equal(50D, CDec(import.lbl_total_deposits.Text))
        Assert.Equal(0D, CDec(import.lbl_total_debits.Text))

        File.WriteAllLines(qif, {"!Type:Bank", day, "PPay", "Tlots", "^"})
        import.Button3.Enabled = True
        ' An amount that is not a number reports the failure and disables the button that copies
        ' totals.
        Assert.StartsWith("The statement could not be imported", Messages(Sub() Run(import, "import_qif")).Single())
        Assert.False(import.Button3.Enabled)
    End Sub
End Class
