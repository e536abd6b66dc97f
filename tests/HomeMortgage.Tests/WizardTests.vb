''' <summary>
''' Exercises the wizard. Default inputs optimized for interest must give known summary figures and
''' set the first-run flag in the registry. The field checks reject or cap bad entries. Opening the
''' wizard again shows the current plan, and a reload with no saved inputs works out the payment and
''' both rates from defaults.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub OptimizeWithTheDefaultInputsBuildsThePlanAndShowsTheSummary()
        UseNewDataFolder()
        Forms.Wizard = Nothing
        Dim wizard = Forms.Wizard
        wizard.rad_optimize_interest.Checked = True
        Click(wizard, "OK_Button_Click")

        Dim summary = Forms.summary
        Run(summary, "summary_Paint", Nothing, Nothing)
        ' The default figures give a $1,519.03 payment, the same one the reload with no saved
        ' inputs arrives at.
        Assert.Equal("$1,519.03", summary.lbl_payment.Text)
        Assert.Equal("$296,846.93", summary.lbl_original_interest_value.Text)
        Assert.Equal("$147,875.56", summary.lbl_interest_paid_value.Text)
        Assert.Equal("48", summary.lbl_additional_payments.Text)
        Assert.Equal("13.00", summary.lbl_years_saved.Text)
        Assert.Equal(1, ProgramKey().GetValue("First Time Run"))
    End Sub

    <Fact>
    Public Sub FieldChecksRejectTextOutOfRangeValuesAndAHelocBeforeTheMortgage()
        Forms.Wizard = Nothing
        Dim wizard = Forms.Wizard
        wizard.txt_house_value.Text = "a lot"
        Assert.Equal({"Please enter a numeric value"}, Messages(Sub() Click(wizard, "txt_house_value_LostFocus")))
        ' A non-numeric entry is reported but left in the box.
        Assert.Equal("a lot", wizard.txt_house_value.Text)

        wizard.txt_rate.Text = "15"
        Assert.Equal({"Please enter a value greater than 1% and less than 10%"}, Messages(Sub() Click(wizard, "txt_rate_LostFocus")))
        ' A rate outside 1% to 10% is reported and replaced with 1.
        Assert.Equal("1", wizard.txt_rate.Text)

        wizard.txt_HELOC_max.Text = "$1.00"
        wizard.txt_house_value.Text = "$300,000.00"
        wizard.txt_loan_value.Text = "$250,000.00"
        wizard.txt_HELOC_max.Text = "60000"
        Messages(Sub() Click(wizard, "txt_HELOC_max_LostFocus"))
        ' The HELOC maximum is capped at the house value less the loan: 300,000 − 250,000 =
        ' 50,000.
        Assert.Equal("$50,000.00", wizard.txt_HELOC_max.Text)

        ' A maximum before the house value, and a starting balance before the maximum.
        wizard.txt_house_value.Text = ""
        wizard.txt_HELOC_max.Text = "60000"
        ' With the house value empty there is nothing to cap against, so 60000 is only formatted.
        Assert.Empty(Messages(Sub() Click(wizard, "txt_HELOC_max_LostFocus")))
        Assert.Equal("$60,000.00", wizard.txt_HELOC_max.Text)
        wizard.txt_HELOC_max.Text = ""
        wizard.txt_Initial_HELOC_Bal.Text = "500"
        ' With no maximum set, the starting balance is not checked against one and is only
        ' formatted.
        Assert.Empty(Messages(Sub() Click(wizard, "txt_Initial_HELOC_Bal_LostFocus")))
        Assert.Equal("$500.00", wizard.txt_Initial_HELOC_Bal.Text)

        ' An empty field: the user is told, may try again, and this is still a first run.
        ' Read under the spelling the wizard writes: Mono keeps one copy of a key per spelling.
        Dim flag = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Streamline Mortgage\")
        flag.DeleteValue("First Time Run", False)
        ' Any empty field stops OK with this message, leaves the button enabled and writes no
        ' first-run flag.
        Assert.Equal({"Please fill out all the fields with numeric values."}, Messages(Sub() Click(wizard, "OK_Button_Click")))
        Assert.True(wizard.OK_Button.Enabled)
        Assert.Null(flag.GetValue("First Time Run"))

        wizard.txt_mortgage_date.Value = Date.Today
        wizard.txt_HELOC_Date.Value = Date.Today.AddMonths(-1)
        ' Setting the loan to 1 shows that the plan was not rebuilt when the HELOC date check
        ' failed.
        Loan_amount = 1
        Assert.Equal({"Please enter a HELOC date that is not before the Mortgage start date"}, Messages(Sub() Click(wizard, "OK_Button_Click")))
        Assert.Equal(1, Loan_amount)
        Assert.True(wizard.OK_Button.Enabled)
    End Sub

    <Fact>
    Public Sub WizardAgainShowsTheCurrentPlan()
        BuildPlan(120000, 10, -2, 0)
        ' With the first-run flag already set, Load is expected to fill the boxes from the current
        ' plan.
        ProgramKey().SetValue("First Time Run", "1")
        Forms.Wizard = Nothing
        Dim wizard = Forms.Wizard
        Click(wizard, "Wizard_Load")
        Assert.Equal("$120,000.00", wizard.txt_loan_value.Text)
        Assert.Equal("10", wizard.txt_length.Text)
        Assert.Equal("$3,000.00", wizard.txt_Monthly_deposit.Text)
        Assert.Equal(Date.Today.AddMonths(-2), wizard.txt_mortgage_date.Value.Date)
    End Sub

    <Fact>
    Public Sub ReloadWithoutSavedInputsWorksOutThePayment()
        UseNewDataFolder()
        payment = 0
        Forms.mdi_main.get_main_info()
        ' With no saved inputs, the payment and both rates come from defaults: 6.125% for the
        ' mortgage and 7% for the HELOC, each divided by 1200.
        Assert.Equal(1519.03, payment)
        Assert.Equal(6.125 / 12 / 100, variables.rate, 10)
        Assert.Equal(7 / 12 / 100, monthly_rate, 10)
    End Sub
End Class
