''' <summary>
''' Drives the config form once a plan exists. An update after a wizard run must take the new
''' deposit and HELOC rate, rebuild month 1 and rewrite mydata.ini. Recalculating with the ratio
''' option must turn the typed figure into a first draw, capped at the free HELOC credit.
''' </summary>
Public Class ConfigTests

    <Fact>
    Public Sub UpdateAfterAWizardRunReoptimizesWithTheNewFigures()
        Dim folder = UseNewDataFolder()
        Forms.Wizard = Nothing
        Dim wizard = Forms.Wizard
        wizard.txt_house_value.Text = "150,000"
        wizard.txt_loan_value.Text = "100,000"
        wizard.txt_length.Text = "5"
        wizard.txt_rate.Text = "6"
        wizard.txt_HELOC_max.Text = "5,000"
        wizard.txt_HELOC_Interest_Rate.Text = "6"
        wizard.txt_Monthly_deposit.Text = "3,000"
        wizard.txt_Monthly_Bills.Text = "2,500"
        Click(wizard, "OK_Button_Click")

        Dim config = Forms.config
        config.txt_monthly_deposit.Text = "3200"
        config.txt_monthly_bills.Text = "2500"
        config.txt_heloc_rate.Text = "8"
        Click(config, "btn_update_Click")

        Assert.Equal(3200, monthly_deposits)
        Assert.Equal(8, Heloc_rate)
        Assert.Equal("$3,200.00", mortgage(1, 9))
        ' 8% a year spread over 12 months is 8/1200, which column 15 holds as 0.00667.
        Assert.Equal(0.00667, CDbl(mortgage(1, 15)))
        Assert.Contains("Monthly Deposit|$3,200.00", File.ReadAllLines(Path.Combine(folder, "mydata.ini")))
    End Sub

    <Fact>
    Public Sub RecalculateUsesTheTypedRatioCappedAtTheFreeCredit()
        BuildPlan(100000, 5, 0, 0)
        Dim before = mortgage(1, 7)
        Dim config = Forms.config
        Click(config, "config_Activated")
        config.rad_deposit_ratio.Checked = True
        config.txt_initial_deposit.Text = "3"
        ' A repaint keeps what was typed.
        Run(config, "OnPaint", New PaintEventArgs(Drawing.Graphics.FromImage(New Drawing.Bitmap(1, 1)), Drawing.Rectangle.Empty))
        Assert.Equal("3", config.txt_initial_deposit.Text)
        Click(config, "Button1_Click")
        ' A typed ratio of 3 becomes 3 × 1000 = 3000 as the first draw, which then appears as
        ' month 1's lump payment.
        Assert.Equal(3000, initial_deposit)
        Assert.Equal("$3,000.00", mortgage(1, 4))
        Assert.NotEqual(before, mortgage(1, 7))

        Initial_Heloc_balance = 1500
        config = Forms.config
        Click(config, "config_Activated")
        config.rad_deposit_ratio.Checked = True
        config.txt_initial_deposit.Text = "9"
        Click(config, "Button1_Click")
        ' With the 5000 limit and 1500 already owed, only 3500 is free, so a ratio of 9 (9000) is
        ' held to 3500.
        Assert.Equal(3500, initial_deposit)
    End Sub
End Class
