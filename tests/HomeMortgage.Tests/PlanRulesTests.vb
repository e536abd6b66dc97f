''' <summary>
''' Checks the planning rules that run on module state: the two optimizers, the backup optimizer,
''' how savings are counted, and which columns the clearing routines reset.
''' </summary>
Public Class PlanRulesTests

    <Fact>
    Public Sub TheOptimizersPickFewestMonthsOrMostInterestSavedWithUnderFiftyLumps()
        BuildPlan(100000, 5, 0, 0)
        Forms.Wizard = Nothing
        optimize("Wizard", "")
        Dim fewestMonths = total_months
        Dim savedByMonths = interest_saved
        ' Each optimizer must keep the number of lump payments between 1 and 49.
        Assert.InRange(total_additional, 1, 49)

        optimize_less_interest("Wizard")
        Assert.InRange(total_additional, 1, 49)
        ' Optimizing for interest may take as many months or more, but it must save at least as
        ' much interest.
        Assert.True(total_months >= fewestMonths)
        Assert.True(interest_saved >= savedByMonths)
        Assert.True(interest_saved > 0)
    End Sub

    <Fact>
    Public Sub TheBackupOptimizerDrawsOnlyTheFreeCreditAndStartsEachTrialClean()
        BuildPlan(100000, 5, 0, 1, limit:=50000)
        Initial_Heloc_balance = 15000
        Monthly_bills = 1500
        when_to_deposit = 4500
        monthly_rate = 2 / 1200
        optimize_backup("Wizard")
        ' The free credit is the 50000 limit less the 15000 already owed, so the first draw cannot
        ' exceed 35000.
        Assert.True(initial_deposit <= 35000)
        Dim months = total_months
        Dim lumps = Enumerable.Range(1, 60).Select(Function(row) mortgage(row, 4)).ToArray()
        ' A second run must give the same months and lumps, which shows that no earlier trial
        ' leaves state behind.
        optimize_backup("config")
        Assert.Equal(months, total_months)
        Assert.Equal(lumps, Enumerable.Range(1, 60).Select(Function(row) mortgage(row, 4)).ToArray())
    End Sub

    <Fact>
    Public Sub SavingsCountMonthsWhileTheMortgageOrTheHelocOwes()
        BuildPlan(10000, 1, 0, 0)
        For row = 1 To 12
            mortgage(row, 4) = If(row Mod 4 = 0, "$100.00", "$0.00")
            mortgage(row, 7) = If(row <= 5, "$500.00", "$0.00")
            mortgage(row, 12) = If(row >= 3 And row <= 8, "$20.00", "$0.00")
        Next
        new_m_interest = 300
        new_h_interest = 25
        calculate_savings()
        ' A month counts while column 7 or column 12 is nonzero, which covers rows 1 to 8: that is
        ' 8 of 12 months, with 4 saved. Interest is 300 + 25, and lumps fall in rows 4, 8 and 12,
        ' making three.
        Assert.Equal(8, total_months)
        Assert.Equal(4.0, months_saved)
        Assert.Equal(1 - 8 / 12, years_saved, 10)
        Assert.Equal(325.0, interest_paid)
        Assert.Equal(3, total_additional)
    End Sub

    <Fact>
    Public Sub ClearingFromTodayKeepsEarlierMonthsAndClearingInputsKeepsHelocBalances()
        BuildPlan(100000, 1, -6, -6)
        For row = 1 To 12
            For Each col In {4, 9, 10, 12, 13, 15}
                mortgage(row, col) = "7"
            Next
        Next
        ' Row 7 falls on today, so it and every later row are reset to "0", while row 6 keeps its
        ' values.
        clear_array_from_today(Date.Today)
        Assert.All({4, 9, 10, 12, 13, 15}, Sub(col) Assert.Equal("7", mortgage(6, col)))
        Assert.All({4, 9, 10, 12, 13, 15}, Sub(col) Assert.Equal("0", mortgage(7, col)))

        ' Clearing the inputs resets columns 4, 9, 10 and 15 but leaves the HELOC balance columns
        ' 12 and 13 alone.
        clear_inputs_from_array()
        Assert.All({4, 9, 10, 15}, Sub(col) Assert.Equal("0", mortgage(1, col)))
        Assert.Equal("7", mortgage(1, 12))
        Assert.Equal("7", mortgage(6, 13))
    End Sub
End Class
