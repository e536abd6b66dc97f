''' <summary>
''' A settings form where the user picks, for each of the initial deposit, the recurring deposit and
''' the deposit-timing threshold, either a ratio or a fixed value, and the result is written to
''' program-wide variables. Focusing any of these text boxes checks its radio button, so the chosen
''' mode follows the box last entered, and hovering shows help text. Activated refills every box
''' from the program-wide values. Button1 applies the checked modes, rebuilds the mortgage array,
''' opens the summary form and closes this one. btn_update instead reads the monthly deposit, bills
''' and rate, recomputes the deposits and rates, runs the optimization chain, saves, and opens the
''' summary form.
''' </summary>
Public Class config
    ''' <summary>
    ''' Each ratio check is tested before its matching value check, so if both in a pair were
    ''' checked the typed value would win.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If rad_deposit_ratio.Checked = True Then
            Initial_deposit_ratio = FormatNumber(txt_initial_deposit.Text)
            ' The ratio is in thousands: a ratio of 5 gives 5000.
            initial_deposit = 1000 * Initial_deposit_ratio
            ' Caps the deposit at the unused credit line, e.g. limit 20000 and balance 17000 turn
            ' a 5000 deposit into 3000.
            If initial_deposit >= Heloc_limit - Initial_Heloc_balance Then
                initial_deposit = Heloc_limit - Initial_Heloc_balance
            End If

        End If
        If rad_reoccuring_ratio.Checked = True Then
            Reoccurring_deposit_ratio = txt_reoccuring_deposit.Text
            ' Surplus times ratio, e.g. deposits 4000, bills 2500, ratio 0.5 gives (4000 - 2500) *
            ' 0.5 = 750.
            reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio

        End If
        If rad_balance_ratio.Checked = True Then
            Balance_ratio = txt_balance_ratio.Text
            ' Deposits plus surplus, times ratio, e.g. (4000 + 1500) * 0.2 = 1100.
            when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio
        End If
        If rad_deposit_value.Checked = True Then
            initial_deposit = txt_initial_deposit_value.Text
        End If
        If rad_reoccuring_value.Checked = True Then
            reoccuring_deposit = txt_reoccuring_deposit_value.Text
        End If
        If rad_balance_value.Checked = True Then
            when_to_deposit = txt_balance_value.Text
        End If
        ' The array is cleared before it is rebuilt, and the summary is opened before this form
        ' closes.
        alert = False
        clear_inputs_from_array()
        create_mortgage_array()
        mdi_main.open_form(summary)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entering a ratio box selects ratio mode for that quantity; the value boxes below select
    ''' value mode in the same way.
    ''' </summary>
    Private Sub txt_initial_deposit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_initial_deposit.GotFocus
        rad_deposit_ratio.Checked = True
    End Sub

    Private Sub txt_initial_deposit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_initial_deposit.MouseHover
        txt_instructions.Text = "Changing this value will change the ratio used by the algorithm to calculate the best Initial Deposit." _
        & " This ratio uses $1000 as its base, so a ration of 5 would create an initial deposit of $5000."
    End Sub

    Private Sub txt_reoccuring_deposit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_reoccuring_deposit.GotFocus
        rad_reoccuring_ratio.Checked = True
    End Sub

    Private Sub txt_reoccuring_deposit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_reoccuring_deposit.MouseHover
        txt_instructions.Text = "Changing this value will change the ratio used by the algorithm to calculate the best Reoccuring Deposit." _
                & " This ratio uses (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio"
    End Sub

    Private Sub txt_balance_ratio_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_balance_ratio.GotFocus
        rad_balance_ratio.Checked = True
    End Sub

    Private Sub txt_balance_ratio_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_balance_ratio.MouseHover
        txt_instructions.Text = "Changing this value will change the ratio used by the algorithm to calculate the best time to make each Reoccuring Deposit." _
                & " The ratio uses (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio"
    End Sub

    Private Sub txt_initial_deposit_value_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_initial_deposit_value.GotFocus
        rad_deposit_value.Checked = True
    End Sub

    Private Sub txt_reoccuring_deposit_value_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_reoccuring_deposit_value.GotFocus
        rad_reoccuring_value.Checked = True
    End Sub

    Private Sub txt_balance_value_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_balance_value.GotFocus
        rad_balance_value.Checked = True
    End Sub

    Private Sub txt_initial_deposit_value_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_initial_deposit_value.MouseHover
        txt_instructions.Text = "Changing this value will bypass the use of a ratio and will use this value in the calculations." _
        & " This will set the Initial Deposit."
    End Sub

    Private Sub txt_reoccuring_deposit_value_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_reoccuring_deposit_value.MouseHover
        txt_instructions.Text = "Changing this value will bypass the use of a ratio and will use this value in the calcualtions." _
                & " This will set the value for the reoccuring deposit."
    End Sub

    Private Sub txt_balance_value_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_balance_value.MouseHover
        txt_instructions.Text = "Changing this value will bypass the use of a ratio and will use this value in the calcualtiosn." _
            & " This value is used to calculate the best time to make each Reoccuring Deposit"
    End Sub

    ''' <summary>
    ''' Fills the boxes each time the form becomes the active child, not on every repaint: under
    ''' Mono pressing a button repaints the form and would undo what was typed.
    ''' </summary>
    Private Sub config_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Anything typed but not yet applied is replaced by the stored values each time the form
        ' is activated again.
        txt_initial_deposit.Text = Initial_deposit_ratio
        txt_reoccuring_deposit.Text = Reoccurring_deposit_ratio
        txt_balance_ratio.Text = Balance_ratio
        txt_initial_deposit_value.Text = initial_deposit
        txt_reoccuring_deposit_value.Text = reoccuring_deposit
        txt_balance_value.Text = when_to_deposit
        txt_instructions.Text = "Mouse over any text box to see info about their use"
        txt_monthly_deposit.Text = FormatCurrency(monthly_deposits)
        txt_monthly_bills.Text = FormatCurrency(Monthly_bills)
        txt_heloc_rate.Text = FormatNumber(Heloc_rate, 5)
        txt_instructions.Text = "Mouse over any text box to see info about their use"
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ProgressBar2.Value = 0
        ProgressBar3.Value = 0

        ' An empty box leaves its stored value unchanged; a filled box is reformatted in place and
        ' then stored.
        If Not txt_monthly_deposit.Text = "" Then
            txt_monthly_deposit.Text = FormatCurrency(txt_monthly_deposit.Text)
            monthly_deposits = FormatCurrency(txt_monthly_deposit.Text)
        End If
        If Not txt_monthly_bills.Text = "" Then
            txt_monthly_bills.Text = FormatCurrency(txt_monthly_bills.Text)
            Monthly_bills = FormatCurrency(txt_monthly_bills.Text)
        End If
        If Not txt_heloc_rate.Text = "" Then
            txt_heloc_rate.Text = FormatNumber(txt_heloc_rate.Text, 4)
            Heloc_rate = FormatNumber(txt_heloc_rate.Text, 4)
        End If
        ' The button stays disabled while the chain below runs; if any step throws, it keeps the
        ' "Optimizing" caption and stays disabled.
        btn_update.Text = "Optimizing"
        btn_update.Enabled = False
        ' Both deposits are always recomputed from their ratios here, replacing any fixed value
        ' set through Button1.
        reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
        ' Unlike Button1, this uses the monthly deposit as the base and subtracts the current
        ' balance, with no cap, e.g. 4000 * 5 - 17000 = 3000.
        initial_deposit = (monthly_deposits * Initial_deposit_ratio) - Initial_Heloc_balance
        ' The rate is an annual percentage: 6 gives 6 / 12 / 100 = 0.005 per month.
        monthly_rate = FormatNumber(((Heloc_rate / 12) / 100), 5)
        ' The daily rate is not divided by 100, so 6 gives about 0.01644 and stays in percent
        ' units, unlike monthly_rate.
        heloc_daily_rate = (Heloc_rate) / 365
        ' The original schedule is built first, then the array is cleared from today on, then the
        ' optimization and outlook run, and the result is saved.
        create_original_mortgage()
        clear_array_from_today(Date.Now)
        optimize("config", "")
        current_outlook()
        mdi_main.save_text()
        btn_update.Enabled = True
        btn_update.Text = "Update"
        mdi_main.open_form(summary)

    End Sub
End Class
