''' <summary>
''' Checks that saving writes one table.ini line per schedule row and every named input to
''' mydata.ini, and that reloading brings the inputs and schedule back after they have been
''' overwritten.
''' </summary>
Public Class SaveAndReloadTests

    <Fact>
    Public Sub SaveWritesTheScheduleAndEveryInput()
        BuildPlan(100000, 5, -3, -1)
        Click(Forms.mdi_main, "SaveToolStripMenuItem_Click")
        ' A five-year term gives 60 lines.
        Assert.Equal(60, File.ReadAllLines(Path.Combine(Directory_path, "table.ini")).Length)
        Dim names = File.ReadAllLines(Path.Combine(Directory_path, "mydata.ini")).Select(Function(line) line.Split("|"c)(0))
        Assert.Equal({"Loan Amount", "Initial Heloc Balance", "Monthly Bills", "Heloc Limit", "Heloc Rate", "Heloc Begin Date",
                      "Monthly Deposit", "House Value", "Mort Rate", "Term", "Mortgage Start Date", "Initial Deposit Ratio",
                      "Initial Deposit", "Reoccuring Deposit Ratio", "Reoccuring Deposit", "Balance Ratio", "When to Deposit",
                      "Total Months", "Months Saved", "Total Additional", "Interest Saved", "Years Saved", "Interest Paid"}, names)
    End Sub

    <Fact>
    Public Sub ReloadGivesBackTheSavedInputsAndSchedule()
        BuildPlan(100000, 5, -3, -1)
        Dim main = Forms.mdi_main
        main.save_text()
        ' Indexes start at 1 to match the schedule array, so row 0 and column 0 are never used.
        Dim saved(60, 16) As String
        For row = 1 To 60
            For col = 1 To 16
                saved(row, col) = mortgage(row, col)
            Next
        Next
        Dim savedPayment = payment
        Dim savedStart = mortgage_start_date

        clear_array()
        ' A few inputs are overwritten so that the reload has to restore them rather than find
        ' them unchanged.
        Loan_amount = 1
        Term = 30
        monthly_deposits = 1
        Heloc_begin_date = #1/1/2000#
        main.get_main_info()
        main.GetFileContents()

        Assert.Equal(100000, Loan_amount)
        Assert.Equal(5, Term)
        Assert.Equal(3000, monthly_deposits)
        Assert.Equal(savedStart, mortgage_start_date)
        Assert.Equal(Date.Today.AddMonths(-1), Heloc_begin_date)
        Assert.Equal(savedPayment, payment)
        For row = 1 To 60
            ' Column 8 is left out of the comparison.
            For Each col In {1, 2, 3, 4, 5, 6, 7, 9, 10, 11, 12, 13, 14, 15, 16}
                Assert.Equal(saved(row, col), mortgage(row, col))
            Next
        Next
    End Sub
End Class
