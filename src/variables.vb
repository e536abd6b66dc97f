' Simulates paying down a mortgage with a HELOC and compares the result with plans that use no
' extras, direct extra payments or bi-weekly payments. Module-level inputs feed
' create_mortgage_array, which fills the shared mortgage string table month by month and then
' calls calculate_savings and total_additional_payments to turn it into months, years and interest
' figures. create_original_mortgage must run first for the current inputs, because every other
' schedule subtracts its interest from original_m_interest. The optimize routines try many deposit
' ratios, clearing inputs and rebuilding the table for each trial, then rebuild once with the
' winner so the shared arrays hold that plan. Registry helpers read and write the registration
' values.
Imports System.Data.OleDb
Imports System.Math
Module variables

    ''' <summary>
    ''' When True, current_outlook shows an error code box instead of failing silently.
    ''' </summary>
    Public debug As Boolean = False

    ''' <summary>
    ''' Default simulation inputs; every schedule and optimizer below reads these module-wide values
    ''' directly, so a change takes effect on the next rebuild.
    ''' </summary>
    Public Initial_Heloc_balance As Double = 0
    Public Monthly_bills As Double = 2000
    Public Heloc_limit As Double = 50000
    ''' <summary>
    ''' Stored as a percent; the schedules do not read it and apply monthly_rate to the HELOC
    ''' balance instead.
    ''' </summary>
    Public Heloc_rate As Double = 9
    ''' <summary>
    ''' The string literal is converted by the current culture's date format, like
    ''' mortgage_start_date. The month of this date decides which schedule rows fall before, in or
    ''' after the HELOC draw month.
    ''' </summary>
    Public Heloc_begin_date As Date = "2/1/11"
    Public House_value As Double = 300000
    Public Loan_amount As Double = 250000
    Public Mort_rate As Double = 5
    ''' <summary>
    ''' Years; every loop bound comes from it: Term*12 monthly rows and Term*26 bi-weekly rows.
    ''' </summary>
    Public Term As Double = 30
    Public mortgage_start_date As Date = "1/1/08"
    ''' <summary>
    ''' Multiplier in thousands for the initial HELOC draw in optimize and optimize_less_interest
    ''' (ratio 5 gives 5000), but a multiplier of monthly_deposits in optimize_backup.
    ''' </summary>
    Public Initial_deposit_ratio As Double = 1
    ''' <summary>
    ''' Multiplier of the monthly surplus; with the defaults (3000 - 2000) * 13 gives a recurring
    ''' deposit of 13000.
    ''' </summary>
    Public Reoccurring_deposit_ratio As Double = 13
    ''' <summary>
    ''' Scales the HELOC balance threshold when_to_deposit; none of the optimizers varies it, they
    ''' only carry it through.
    ''' </summary>
    Public Balance_ratio As Integer = 1
    Public monthly_deposits As Double = 3000
    ''' <summary>
    ''' Set by check_registration when a stored hash matches.
    ''' </summary>
    Public registered As Boolean = False
    Public alert As Boolean = False

    ''' <summary>
    ''' when_to_deposit is the HELOC balance below which the next month receives a recurring
    ''' deposit; rate and bi_Weekly_rate are the per-row fractions multiplied by the loan balance,
    ''' monthly_rate the fraction applied to the HELOC balance.
    ''' </summary>
    Public when_to_deposit, payment, rate, bi_Weekly_rate, reoccuring_deposit, monthly_rate, heloc_daily_rate As Double
    ''' <summary>
    ''' Filled by current_outlook from the row of the current calendar month.
    ''' </summary>
    Public current_m_bal, current_h_bal As Double
    Public current_m_number As Integer, initial_deposit As Double
    ''' <summary>
    ''' Main plan table of formatted strings: column 1 row number, 2 date, 3 payment, 4 extra
    ''' payment, 5 interest, 6 principal, 7 loan balance, 9 deposits, 10 bills, 11 net surplus, 12
    ''' HELOC balance, 13 HELOC interest, 14 surplus after HELOC interest, 15 HELOC rate, 16
    ''' frozen-month flag. Rows run from 1 to Term*12 and a row+1 lookup needs one more, so Term*12
    ''' must stay below 500.
    ''' </summary>
    Public mortgage(500, 21) As String
    ''' <summary>
    ''' Same first seven columns for the plan with no extras; its interest total is the baseline for
    ''' every saving.
    ''' </summary>
    Public original_mortgage(500, 21) As String
    ''' <summary>
    ''' Plan where each month's surplus is paid straight to the loan without using the HELOC.
    ''' </summary>
    Public additional_payment_mortgage(500, 21) As String
    ''' <summary>
    ''' One row per 14-day period, Term*26 rows, e.g. 780 for 30 years.
    ''' </summary>
    Public bi_weekly_payment_mortgage(1500, 21) As String
    Public pay_off_date As Integer
    Public ap_interest_saved, ap_years_saved, ap_months_saved, bi_weekly_months_saved, bi_Weekly_years_saved, bi_weekly_total_months As Double
    Public interest_saved, years_saved, months_saved As Double
    ''' <summary>
    ''' total_months and total_additional are what the optimizers compare after each trial rebuild.
    ''' </summary>
    Public ap_total_months, total_months, total_additional As Integer
    Public original_m_interest, new_m_interest, new_h_interest, new_bi_weekly_m_interest, new_bi_weekly_h_interest, interest_paid, additional_payment_m_interest As Double
    Public bi_weekly_interest_saved As Double


    ''' <summary>
    ''' Counts months with a positive extra payment in column 4, whether it came from the initial
    ''' draw, a recurring deposit or a per-month entry; the optimizers reject any plan with 50 or
    ''' more such months. The string cells are compared with 0 through implicit numeric conversion.
    ''' </summary>
    Public Function total_additional_payments()
        Dim row As Integer
        total_additional = 0
        For row = 1 To (Term * 12)
            If mortgage(row, 4) > 0 Then
                total_additional = total_additional + 1
            End If
        Next
    End Function
    ''' <summary>
    ''' Folder where optimize_less_interest creates debug.log.
    ''' </summary>
    Public Directory_path As String

    ''' <summary>
    ''' Tries every pairing of initial draw and recurring ratio and keeps the shortest payoff: the
    ''' outer loop tries draws of 1000, 2000 and so on up to Heloc_limit, the inner loop recurring
    ''' ratios 1 to 30, so the defaults give 50 * 30 = 1500 full rebuilds. called_from picks which
    ''' form's progress bars move and how the inputs are cleared.
    ''' </summary>
    Public Function optimize(ByVal called_from As String, Optional ByVal optimize_date As String = "")

        If optimize_date <> "" Then
            optimize_date = CDate(optimize_date)
        End If

        Dim current_best_initial_deposit_ratio, current_best_reccuring_deposit_ratio, current_best_balance_ratio, reoccuring_deposit_ratio_backup, x As Integer

        Dim Best_time As Double

        current_best_initial_deposit_ratio = 0
        current_best_reccuring_deposit_ratio = 0
        current_best_balance_ratio = 0
        ' Starts above any possible total, which cannot exceed Term*12 months (360 by default), so
        ' the first qualifying trial wins.
        Best_time = 500
        Wizard.ProgressBar3.Value = 0
        Wizard.ProgressBar2.Value = 0

        ' Threshold for recurring deposits; with the defaults (3000 + 1000) * 1 = 4000.
        when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio

        For x = 1 To (Heloc_limit / 1000)
            Initial_deposit_ratio = x
            ' config and Wizard each have their own pair of bars: bar 2 tracks the draws, bar 3
            ' the recurring ratios and restarts for each draw.
            If called_from = "config" Then
                config.ProgressBar2.Maximum = (Heloc_limit / 1000)
                config.ProgressBar2.Increment(1)
                config.ProgressBar3.Value = 0
            Else
                Wizard.ProgressBar2.Maximum = (Heloc_limit / 1000)
                Wizard.ProgressBar2.Increment(1)
                Wizard.ProgressBar3.Value = 0
            End If
            For reoccuring_deposit_ratio_backup = 1 To 30

                If called_from = "config" Then
                    config.ProgressBar3.Increment(1)
                Else
                    Wizard.ProgressBar3.Increment(1)
                End If

                Reoccurring_deposit_ratio = reoccuring_deposit_ratio_backup
                reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
                initial_deposit = 1000 * Initial_deposit_ratio

                ' The draw is capped at the unused credit: with a 50000 limit and 10000 already
                ' owed, any draw of 40000 or more becomes 40000.
                If initial_deposit >= Heloc_limit - Initial_Heloc_balance Then
                    initial_deposit = Heloc_limit - Initial_Heloc_balance
                End If

                ' Each trial must start from cleared inputs, or extra payments placed by the
                ' previous trial would stay in column 4 and be kept by create_mortgage_array. The
                ' config path clears only the current and later months, leaving earlier months as
                ' stored.
                If called_from = "config" Then
                    clear_array_from_today(Date.Now)
                Else
                    clear_inputs_from_array()
                End If

                ' The rebuild also runs calculate_savings, which sets total_months and
                ' total_additional for the test below.
                create_mortgage_array()

                ' Strict less-than keeps the first, that is smallest, draw and ratio among ties;
                ' plans needing 50 or more extra-payment months are skipped.
                If total_months < Best_time And total_additional < 50 Then
                    Best_time = total_months
                    current_best_reccuring_deposit_ratio = Reoccurring_deposit_ratio
                    current_best_initial_deposit_ratio = Initial_deposit_ratio
                    current_best_balance_ratio = Balance_ratio

                End If
            Next
        Next


        ' If no trial qualified, all three values stay 0, so the final plan has no draw, no
        ' recurring deposit and a zero threshold.
        Initial_deposit_ratio = current_best_initial_deposit_ratio
        Reoccurring_deposit_ratio = current_best_reccuring_deposit_ratio
        Balance_ratio = current_best_balance_ratio
        reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
        initial_deposit = 1000 * Initial_deposit_ratio

        If initial_deposit >= Heloc_limit - Initial_Heloc_balance Then
            initial_deposit = Heloc_limit - Initial_Heloc_balance
        End If

        when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio

        ' The final rebuild leaves the shared arrays holding the winning plan for the caller to
        ' display.
        If called_from = "config" Then
            clear_array_from_today(Date.Now)
        Else
            clear_inputs_from_array()
        End If

        create_mortgage_array()
    End Function
    ''' <summary>
    ''' Searches both ratios from 1 to 30, sizing the draw as a multiple of monthly_deposits less
    ''' the current HELOC balance; e.g. ratio 4 with 3000 deposits and 2000 owed gives 10000. Only
    ''' the Wizard caller clears all inputs here.
    ''' </summary>
    Public Function optimize_backup(ByVal called_from As String)

        Dim current_best_initial_deposit_ratio As Integer = 0
        Dim current_best_reccuring_deposit_ratio As Integer = 0
        Dim initial_deposit_ratio_backup, reoccuring_deposit_ratio_backup As Integer
        ' 360 months, so with a 30-year term a plan must beat full-term payoff to count.
        Dim Best_time As Double = 360
        For initial_deposit_ratio_backup = 1 To 30
            Initial_deposit_ratio = initial_deposit_ratio_backup

            For reoccuring_deposit_ratio_backup = 1 To 30
                Reoccurring_deposit_ratio = reoccuring_deposit_ratio_backup
                reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
                initial_deposit = (monthly_deposits * Initial_deposit_ratio) - Initial_Heloc_balance
                ' The draw is capped at the unused credit, as in optimize.
                If initial_deposit > Heloc_limit - Initial_Heloc_balance Then
                    initial_deposit = Heloc_limit - Initial_Heloc_balance
                End If
                ' Every trial starts clean: the wizard clears all inputs, other callers the
                ' current and later months, as in optimize.
                If called_from = "Wizard" Then
                    clear_inputs_from_array()
                Else
                    clear_array_from_today(Date.Now)
                End If
                create_mortgage_array()

                If total_months < Best_time And total_additional < 50 Then
                    Best_time = total_months
                    current_best_reccuring_deposit_ratio = Reoccurring_deposit_ratio
                    current_best_initial_deposit_ratio = Initial_deposit_ratio
                End If
            Next
        Next

        Initial_deposit_ratio = current_best_initial_deposit_ratio
        Reoccurring_deposit_ratio = current_best_reccuring_deposit_ratio
        reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
        initial_deposit = (monthly_deposits * Initial_deposit_ratio) - Initial_Heloc_balance
        If initial_deposit > Heloc_limit - Initial_Heloc_balance Then
            initial_deposit = Heloc_limit - Initial_Heloc_balance
        End If
        If called_from = "Wizard" Then
            clear_inputs_from_array()
        Else
            clear_array_from_today(Date.Now)
        End If
        create_mortgage_array()

    End Function
    ''' <summary>
    ''' Searches like optimize but keeps the plan with the largest interest_saved instead of the
    ''' shortest payoff, and clears all inputs for every trial. Best_interest starts at 0, so only
    ''' plans that save interest can win.
    ''' </summary>
    Public Function optimize_less_interest(ByVal called_from As String)

        Dim current_best_initial_deposit_ratio As Integer = 0
        Dim current_best_reccuring_deposit_ratio As Integer = 0
        Dim current_best_balance_ratio As Integer = 0
        Dim initial_deposit_ratio_backup As Integer
        Dim reoccuring_deposit_ratio_backup As Integer
        Dim Best_interest As Double = 0

        ' Creates or overwrites debug.log in Directory_path on each call.
        Dim myWriter As System.IO.StreamWriter = System.IO.File.CreateText(Directory_path & "\debug.log")
        Dim ran_out_of_credit As Boolean = False

        Wizard.ProgressBar2.Maximum = (Heloc_limit / 1000)
        Wizard.ProgressBar2.Value = 0
        when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio


        For initial_deposit_ratio_backup = 1 To (Heloc_limit / 1000)
            Initial_deposit_ratio = initial_deposit_ratio_backup
            Wizard.ProgressBar2.Increment(1)
            Wizard.ProgressBar3.Value = 0

            ' Reset for each draw; it marks that this draw hit the credit cap.
            ran_out_of_credit = False
            For reoccuring_deposit_ratio_backup = 1 To 30

                Wizard.ProgressBar3.Increment(1)


                Reoccurring_deposit_ratio = reoccuring_deposit_ratio_backup
                reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
                initial_deposit = (1000 * Initial_deposit_ratio)

                ' Once the draw is capped, every larger draw gives the same capped amount.
                If initial_deposit >= Heloc_limit - Initial_Heloc_balance Then
                    initial_deposit = Heloc_limit - Initial_Heloc_balance
                    ran_out_of_credit = True
                End If
                clear_inputs_from_array()
                create_mortgage_array()

                If interest_saved > Best_interest And total_additional < 50 Then
                    Best_interest = interest_saved
                    current_best_reccuring_deposit_ratio = Reoccurring_deposit_ratio
                    current_best_initial_deposit_ratio = Initial_deposit_ratio
                    current_best_balance_ratio = Balance_ratio

                End If
                ' The draw does not depend on the inner loop, so a capped draw is capped on the
                ' first recurring ratio and the loop exits after that single trial; e.g. with
                ' 40000 of unused credit, draws from 40000 up are tried only with ratio 1.
                If ran_out_of_credit = True Then
                    Exit For
                End If
            Next
        Next


        Initial_deposit_ratio = current_best_initial_deposit_ratio
        Reoccurring_deposit_ratio = current_best_reccuring_deposit_ratio
        Balance_ratio = current_best_balance_ratio
        reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
        initial_deposit = (1000 * Initial_deposit_ratio)


        If initial_deposit >= Heloc_limit - Initial_Heloc_balance Then
            initial_deposit = Heloc_limit - Initial_Heloc_balance
        End If

        when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio

        clear_inputs_from_array()

        create_mortgage_array()

        myWriter.Close()
    End Function

    ''' <summary>
    ''' Builds the baseline schedule with no extra payments over all Term*12 rows: row 1 charges
    ''' interest on Loan_amount, later rows on the previous balance, principal is payment minus
    ''' interest and the balance drops by the principal. The sum of column 5 becomes
    ''' original_m_interest. E.g. with rate 0.005 and payment 1500, row 1 has 1250 interest, 250
    ''' principal and a 249750 balance.
    ''' </summary>
    Public Function create_original_mortgage()

        Dim row As Integer = 0
        original_m_interest = 0

        For row = 1 To (Term * 12)

            If row <= (Term * 12) Then original_mortgage(row, 1) = row

            If original_mortgage(row, 1) = 1 Then

                original_mortgage(row, 2) = FormatDateTime(mortgage_start_date, DateFormat.GeneralDate)

                original_mortgage(row, 3) = FormatCurrency(payment, 2)

                original_mortgage(row, 4) = FormatNumber(0)

                original_mortgage(row, 5) = Round((Loan_amount * rate), 2)

                original_mortgage(row, 6) = Round((original_mortgage(row, 3) - original_mortgage(row, 5)), 2)

                original_mortgage(row, 7) = FormatCurrency(Round((Loan_amount - original_mortgage(row, 6)), 2))

            Else

                ' Row r is dated r - 1 months after the start.
                original_mortgage(row, 2) = FormatDateTime(update_month(row - 1), DateFormat.GeneralDate)

                original_mortgage(row, 3) = FormatCurrency(payment, 2)

                original_mortgage(row, 4) = FormatNumber(0)

                original_mortgage(row, 5) = Round((original_mortgage(row - 1, 7) * rate), 2)

                ' Column 4 is 0 in this table, so principal is payment minus interest.
                original_mortgage(row, 6) = Round((original_mortgage(row, 3) - original_mortgage(row, 5) + original_mortgage(row, 4)), 2)

                original_mortgage(row, 7) = FormatCurrency(Round((original_mortgage(row - 1, 7) - original_mortgage(row, 6)), 2))

            End If

            ' Column 5 holds a rounded unformatted number, so the sum converts directly.
            original_m_interest = original_m_interest + original_mortgage(row, 5)

        Next


    End Function
    ''' <summary>
    ''' Builds the plan where each month's surplus from the main table (deposits minus bills) is
    ''' added to principal from the HELOC begin month on, without drawing on the HELOC. It reads
    ''' dates and columns 9 and 10 of mortgage, so create_mortgage_array must have run first. E.g.
    ''' 3000 deposits and 2000 bills add 1000 to each month's principal.
    ''' </summary>
    Public Function create_additional_payment_mortgage()

        Dim row As Integer = 0
        additional_payment_m_interest = 0
        ap_interest_saved = 0
        ap_months_saved = 0
        ap_years_saved = 0
        ap_total_months = 0

        For row = 1 To (Term * 12)

            If row <= (Term * 12) Then additional_payment_mortgage(row, 1) = row

            If additional_payment_mortgage(row, 1) = 1 Then

                additional_payment_mortgage(row, 2) = FormatDateTime(mortgage_start_date, DateFormat.GeneralDate)

                additional_payment_mortgage(row, 3) = FormatCurrency(payment, 2)

                ' Row 1 gets the surplus only when it falls in the HELOC begin month; later rows
                ' get it in that month and every month after.
                If DateDiff("M", mortgage(row, 2), Heloc_begin_date) = 0 Then
                    additional_payment_mortgage(row, 4) = FormatNumber(mortgage(row, 9) - mortgage(row, 10))
                Else
                    additional_payment_mortgage(row, 4) = 0
                End If

                additional_payment_mortgage(row, 5) = Round((Loan_amount * rate), 2)

                additional_payment_mortgage(row, 6) = Round((additional_payment_mortgage(row, 3) - additional_payment_mortgage(row, 5) + additional_payment_mortgage(row, 4)), 2)

                additional_payment_mortgage(row, 7) = FormatCurrency(Round((Loan_amount - additional_payment_mortgage(row, 6)), 2))


            ElseIf additional_payment_mortgage(row - 1, 7) > 0 Then

                ' This branch runs only while the previous balance is still positive.
                additional_payment_mortgage(row, 2) = FormatDateTime(update_month(row - 1), DateFormat.GeneralDate)

                If additional_payment_mortgage(row - 1, 7) <= 0 Then
                    additional_payment_mortgage(row, 3) = 0
                Else
                    additional_payment_mortgage(row, 3) = FormatCurrency(payment, 2)
                End If

                If DateDiff("M", mortgage(row, 2), Heloc_begin_date) <= 0 Then
                    additional_payment_mortgage(row, 4) = FormatNumber(((mortgage(row, 9) - mortgage(row, 10))))
                Else
                    additional_payment_mortgage(row, 4) = 0
                End If

                additional_payment_mortgage(row, 5) = Round((additional_payment_mortgage(row - 1, 7) * rate), 2)

                additional_payment_mortgage(row, 6) = Round((additional_payment_mortgage(row, 3) - additional_payment_mortgage(row, 5) + additional_payment_mortgage(row, 4)), 2)

                additional_payment_mortgage(row, 7) = FormatCurrency(Round((additional_payment_mortgage(row - 1, 7) - additional_payment_mortgage(row, 6)), 2))

            Else
                ' A row after payoff is zeroed, so what an earlier, longer run left there is
                ' neither counted nor carried on.
                For col As Integer = 3 To 7
                    additional_payment_mortgage(row, col) = 0
                Next
            End If

            ' Only rows still owing count, so the payoff row, where the balance reaches 0 or
            ' below, adds neither interest nor a month.
            If additional_payment_mortgage(row, 7) > 0 Then
                additional_payment_m_interest = additional_payment_m_interest + additional_payment_mortgage(row, 5)
                ap_total_months = ap_total_months + 1


            End If

        Next

        ap_interest_saved = original_m_interest - additional_payment_m_interest

        ' E.g. 300 counted months on a 30-year term save 60 months, which is 5 years.
        ap_months_saved = ((Term * 12) - ap_total_months)
        ap_years_saved = Term - (ap_total_months / 12)

    End Function

    ''' <summary>
    ''' Builds a schedule in 14-day rows: before the HELOC begin month only the first row of each
    ''' calendar month pays a full payment at the monthly rate and the rest carry the balance; from
    ''' that month on every row pays half the payment with interest at bi_Weekly_rate. The totals
    ''' count rows with a positive balance and divide by 26 to get years.
    ''' </summary>
    Public Function create_bi_weekly_mortgage()

        Dim row As Integer
        Dim half_payment As Double = payment / 2
        Dim set_month As Integer
        Dim already_paid_this_month As Boolean

        row = 0

        bi_weekly_total_months = 0
        bi_weekly_interest_saved = 0
        new_bi_weekly_m_interest = 0
        bi_weekly_months_saved = 0
        bi_Weekly_years_saved = 0

        For row = 1 To (Term * 26)

            If row <= (Term * 26) Then bi_weekly_payment_mortgage(row, 1) = row Else bi_weekly_payment_mortgage(row, 1) = 0

            If bi_weekly_payment_mortgage(row, 1) > 0 Then


                If bi_weekly_payment_mortgage(row, 1) = 1 Then
                    bi_weekly_payment_mortgage(row, 2) = FormatDateTime(mortgage_start_date, DateFormat.GeneralDate)

                    ' Row 1 pays a full payment when the start falls before or in the HELOC begin
                    ' month, otherwise a half payment; its interest uses the monthly rate either
                    ' way.
                    If DateDiff("M", bi_weekly_payment_mortgage(row, 2), Heloc_begin_date) >= 0 Then
                        bi_weekly_payment_mortgage(row, 3) = FormatCurrency(((half_payment) * 2), 2)
                    Else
                        bi_weekly_payment_mortgage(row, 3) = FormatCurrency(half_payment, 2)
                    End If

                    bi_weekly_payment_mortgage(row, 4) = FormatCurrency(0)

                    bi_weekly_payment_mortgage(row, 5) = FormatCurrency(Round((Loan_amount * rate), 2))

                    bi_weekly_payment_mortgage(row, 6) = FormatCurrency(Round((bi_weekly_payment_mortgage(row, 3) - bi_weekly_payment_mortgage(row, 5)), 2))

                    bi_weekly_payment_mortgage(row, 7) = FormatCurrency(Round((Loan_amount - bi_weekly_payment_mortgage(row, 6)), 2))
                    ' Marks the first calendar month as paid so later rows in that month pay
                    ' nothing.
                    already_paid_this_month = True

                    set_month = Month(bi_weekly_payment_mortgage(row, 2))

                Else

                    bi_weekly_payment_mortgage(row, 2) = FormatDateTime(update_bi_weekly_date(row - 1), DateFormat.GeneralDate)
                    ' Only the month number is compared, not the year. Assigning Nothing to a
                    ' Boolean stores False, so a new month clears the paid flag.
                    If (Month(bi_weekly_payment_mortgage(row, 2))) <> set_month Then
                        already_paid_this_month = Nothing
                        set_month = 0
                    End If
                    ' Rows in months before the HELOC begin month follow the once-per-month rule.
                    If DateDiff("M", bi_weekly_payment_mortgage(row, 2), Heloc_begin_date) > 0 Then
                        ' Comparing with Nothing tests for False: the first row of each new month
                        ' pays the full payment and sets the flag, and further rows that month
                        ' fall to the Else branch and only carry the balance forward.
                        If already_paid_this_month = Nothing Then
                            set_month = Month(bi_weekly_payment_mortgage(row, 2))

                            If (Month(bi_weekly_payment_mortgage(row, 2))) = set_month Then
                                already_paid_this_month = True
                            End If
                            bi_weekly_payment_mortgage(row, 3) = FormatCurrency(((half_payment) * 2), 2)
                            bi_weekly_payment_mortgage(row, 4) = FormatCurrency(0)
                            bi_weekly_payment_mortgage(row, 5) = FormatCurrency(Round((bi_weekly_payment_mortgage(row - 1, 7) * rate), 2))
                            bi_weekly_payment_mortgage(row, 6) = FormatCurrency(Round((bi_weekly_payment_mortgage(row, 3) - bi_weekly_payment_mortgage(row, 5)), 2))
                            bi_weekly_payment_mortgage(row, 7) = FormatCurrency(Round((bi_weekly_payment_mortgage(row - 1, 7) - bi_weekly_payment_mortgage(row, 6)), 2))
                        Else
                            bi_weekly_payment_mortgage(row, 3) = FormatCurrency(0)
                            bi_weekly_payment_mortgage(row, 4) = FormatCurrency(0)
                            bi_weekly_payment_mortgage(row, 5) = FormatCurrency(0)
                            bi_weekly_payment_mortgage(row, 6) = FormatCurrency(0)
                            bi_weekly_payment_mortgage(row, 7) = FormatCurrency(bi_weekly_payment_mortgage(row - 1, 7))
                        End If

                    Else
                        ' From the HELOC begin month on, a paid-off balance stops the payment,
                        ' interest and principal.
                        If bi_weekly_payment_mortgage(row - 1, 7) <= 0 Then
                            bi_weekly_payment_mortgage(row, 3) = 0
                        Else
                            bi_weekly_payment_mortgage(row, 3) = FormatCurrency(half_payment, 2)
                        End If
                        bi_weekly_payment_mortgage(row, 4) = FormatCurrency(0)
                        If bi_weekly_payment_mortgage(row - 1, 7) <= 0 Then
                            bi_weekly_payment_mortgage(row, 5) = (FormatCurrency(0))
                        Else
                            bi_weekly_payment_mortgage(row, 5) = (FormatCurrency(Round((bi_weekly_payment_mortgage(row - 1, 7) * bi_Weekly_rate), 2)))
                        End If
                        If bi_weekly_payment_mortgage(row - 1, 7) <= 0 Then
                            bi_weekly_payment_mortgage(row, 6) = (FormatCurrency(0))
                        Else
                            bi_weekly_payment_mortgage(row, 6) = FormatCurrency(Round((bi_weekly_payment_mortgage(row, 3) - bi_weekly_payment_mortgage(row, 5) + bi_weekly_payment_mortgage(row, 4)), 2))
                        End If
                        ' The new balance is clamped at 0 so a final overpayment never leaves a
                        ' negative balance.
                        If FormatCurrency(Round((bi_weekly_payment_mortgage(row - 1, 7) - bi_weekly_payment_mortgage(row, 6)), 2)) < 0 Then
                            bi_weekly_payment_mortgage(row, 7) = FormatCurrency(0)
                        Else
                            bi_weekly_payment_mortgage(row, 7) = FormatCurrency((Round((bi_weekly_payment_mortgage(row - 1, 7) - bi_weekly_payment_mortgage(row, 6)), 2)))
                        End If
                    End If

                End If

            End If


            ' Each row with a positive balance counts as one 14-day period.
            If bi_weekly_payment_mortgage(row, 7) > 0 Then
                new_bi_weekly_m_interest = new_bi_weekly_m_interest + bi_weekly_payment_mortgage(row, 5)
                bi_weekly_total_months = bi_weekly_total_months + 1
            End If


        Next


        bi_weekly_interest_saved = original_m_interest - new_bi_weekly_m_interest


        ' E.g. 650 counted periods are 25 years, saving 5 years or 60 months on a 30-year term.
        bi_weekly_months_saved = ((Term - (bi_weekly_total_months / 26)) * 12)
        bi_Weekly_years_saved = Term - (bi_weekly_total_months / 26)


    End Function


    ''' <summary>
    ''' Builds the main plan month by month: the loan side charges interest on the previous balance
    ''' and adds any extra payment to principal, and from the HELOC begin month the HELOC side takes
    ''' the initial draw, collects each month's surplus, accrues interest and, whenever its balance
    ''' drops below when_to_deposit, schedules reoccuring_deposit as the next month's extra payment.
    ''' Cells already holding values, or rows flagged in column 16, are kept, which is how per-month
    ''' entries survive a rebuild.
    ''' </summary>
    Public Function create_mortgage_array()

        Dim row As Integer = 0
        new_m_interest = 0
        new_h_interest = 0
        interest_saved = 0


        For row = 1 To (Term * 12)

            If row <= (Term * 12) Then mortgage(row, 1) = row Else mortgage(row, 1) = 0

            If mortgage(row, 1) > 0 Then


                If mortgage(row, 1) = 1 Then

                    mortgage(row, 2) = FormatDateTime(mortgage_start_date, DateFormat.GeneralDate)

                    mortgage(row, 3) = FormatCurrency(payment, 2)

                    mortgage(row, 4) = FormatCurrency(0)

                    mortgage(row, 5) = FormatCurrency(Round((Loan_amount * rate), 2))

                    mortgage(row, 6) = FormatCurrency(Round((mortgage(row, 3) - mortgage(row, 5)), 2))

                    mortgage(row, 7) = FormatCurrency(Round((Loan_amount - mortgage(row, 6)), 2))

                Else

                    mortgage(row, 2) = FormatDateTime(update_month(row - 1), DateFormat.GeneralDate)


                    ' Once the previous balance is 0 no payment is due.
                    If mortgage(row - 1, 7) <= 0 Then
                        mortgage(row, 3) = 0
                    Else
                        mortgage(row, 3) = FormatCurrency(payment, 2)
                    End If


                    ' A positive extra was either entered for the month or written by the previous
                    ' row's HELOC step below, so it is kept, as are flagged rows' values.
                    ' Otherwise only the HELOC begin month gets the initial draw, skipped when the
                    ' existing HELOC balance already covers it.
                    If mortgage(row, 4) > 0 Or mortgage(row, 16) = 1 Then
                        mortgage(row, 4) = FormatCurrency(mortgage(row, 4))
                    ElseIf DateDiff("M", mortgage(row, 2), Heloc_begin_date) = 0 Then
                        If Initial_Heloc_balance > 0 Then
                            If Initial_Heloc_balance < initial_deposit Then
                                mortgage(row, 4) = FormatCurrency(initial_deposit)
                            Else
                                mortgage(row, 4) = FormatCurrency(0)
                            End If
                        Else
                            mortgage(row, 4) = FormatCurrency(initial_deposit)
                        End If
                    Else
                        mortgage(row, 4) = FormatCurrency(0)
                    End If


                    If mortgage(row - 1, 7) <= 0 Then
                        mortgage(row, 5) = (FormatCurrency(0))
                    Else
                        mortgage(row, 5) = (FormatCurrency(Round((mortgage(row - 1, 7) * rate), 2)))
                    End If


                    If mortgage(row - 1, 7) <= 0 Then
                        mortgage(row, 6) = (FormatCurrency(0))
                    Else
                        ' E.g. a 1500 payment with 1000 interest and a 13000 extra puts 13500
                        ' toward principal.
                        mortgage(row, 6) = FormatCurrency(Round((mortgage(row, 3) - mortgage(row, 5) + mortgage(row, 4)), 2))
                    End If

                    ' Clamps the loan balance at 0 when the extra overshoots.
                    If FormatCurrency(Round((mortgage(row - 1, 7) - mortgage(row, 6)), 2)) < 0 Then
                        mortgage(row, 7) = FormatCurrency(0)
                    Else
                        mortgage(row, 7) = FormatCurrency((Round((mortgage(row - 1, 7) - mortgage(row, 6)), 2)))
                    End If

                End If
                'Set heloc variables

                If DateDiff("M", mortgage(row, 2), Heloc_begin_date) < 0 Then

                    ' For months after the HELOC begin month: when the previous HELOC balance is
                    ' gone and the loan needs no payment, both debts are settled and the row is
                    ' zeroed.
                    If mortgage(row - 1, 12) <= 0 And mortgage(row, 3) = 0 Then
                        mortgage(row, 9) = FormatCurrency(0)
                        mortgage(row, 10) = FormatCurrency(0)
                        mortgage(row, 11) = FormatCurrency(0)
                        mortgage(row, 12) = FormatCurrency(0)
                        mortgage(row, 13) = FormatCurrency(0)
                        mortgage(row, 14) = FormatCurrency(0)
                        mortgage(row, 15) = 0
                    Else


                        ' Per-month entries in columns 9 and 10 override monthly_deposits and
                        ' Monthly_bills; a zero cell falls back to the default.
                        If mortgage(row, 9) > 0 Then
                            mortgage(row, 9) = FormatCurrency(mortgage(row, 9))
                        Else : mortgage(row, 9) = FormatCurrency(monthly_deposits)
                        End If

                        If mortgage(row, 10) > 0 Then
                            mortgage(row, 10) = FormatCurrency(mortgage(row, 10))
                        Else : mortgage(row, 10) = FormatCurrency(Monthly_bills)
                        End If


                        ' Net surplus; 3000 - 2000 = 1000 with the defaults.
                        mortgage(row, 11) = FormatCurrency(mortgage(row, 9) - mortgage(row, 10))


                        ' The surplus lowers the HELOC balance and any extra payment is drawn from
                        ' it, so 20000 owed, 1000 surplus and a 13000 extra give 32000 before
                        ' interest; once the loan needs no payment the extra is no longer added.
                        ' Flagged rows keep their stored balance.
                        If mortgage(row, 3) = 0 Then
                            If mortgage(row, 16) = 1 Then
                                mortgage(row, 12) = FormatCurrency(mortgage(row, 12))
                            Else
                                mortgage(row, 12) = (FormatCurrency(mortgage(row - 1, 12) - mortgage(row, 11)))
                            End If
                        Else
                            If mortgage(row, 16) = 1 Then
                                mortgage(row, 12) = FormatCurrency(mortgage(row, 12))
                            Else
                                mortgage(row, 12) = FormatCurrency(mortgage(row - 1, 12) - mortgage(row, 11) + mortgage(row, 4))
                            End If
                        End If

                        ' Below the threshold, the next month's extra payment becomes the
                        ' recurring deposit, e.g. a balance of 3500 under 4000 schedules 13000;
                        ' the next row then keeps that value in column 4. Nothing is scheduled
                        ' once the loan balance is 0.
                        If mortgage(row, 12) < when_to_deposit And mortgage(row, 7) <> 0 Then
                            If mortgage(row + 1, 16) <> 1 Then 'Checks if heloc is paid off next month
                                mortgage(row + 1, 4) = FormatCurrency(reoccuring_deposit)
                            End If
                        End If

                        ' Unflagged rows end up with monthly_rate on either path; flagged rows
                        ' keep their stored rate.
                        If mortgage(row, 15) > 0 Then
                            If mortgage(row, 16) <> 1 Then
                                mortgage(row, 15) = monthly_rate
                            Else
                                mortgage(row, 15) = CDbl(mortgage(row, 15))
                            End If

                        ElseIf monthly_rate = CDbl(mortgage(row - 1, 15)) Then
                            mortgage(row, 15) = CDbl(mortgage(row - 1, 15))
                        Else : mortgage(row, 15) = monthly_rate
                        End If

                        ' Interest is rate times balance, e.g. 0.0075 * 20000 = 150, and is added
                        ' to the balance below.
                        If mortgage(row, 16) <> 1 Then
                            mortgage(row, 13) = (FormatCurrency(mortgage(row, 15) * mortgage(row, 12)))
                        Else : mortgage(row, 13) = mortgage(row, 13)
                        End If



                        If mortgage(row, 16) = 1 Then
                            mortgage(row, 12) = FormatCurrency(mortgage(row, 12))
                        Else : mortgage(row, 12) = (FormatCurrency(CDbl(mortgage(row, 12)) + mortgage(row, 13)))
                        End If

                        ' Surplus left after HELOC interest, e.g. 1000 - 150 = 850.
                        mortgage(row, 14) = (FormatCurrency(mortgage(row, 11) - mortgage(row, 13)))

                    End If
                End If

                ' The HELOC begin month opens the line: with an existing balance smaller than the
                ' draw, the draw goes to the loan and the HELOC owes draw - surplus + existing
                ' (30000 - 1000 + 10000 = 39000); with an existing balance at or above the draw,
                ' no draw is made and it owes existing - surplus; with none, it owes draw -
                ' surplus.
                If DateDiff("M", mortgage(row, 2), Heloc_begin_date) = 0 Then
                    If mortgage(row, 9) > 0 Then
                        mortgage(row, 9) = FormatCurrency(mortgage(row, 9))
                    Else : mortgage(row, 9) = FormatCurrency(monthly_deposits)
                    End If

                    If mortgage(row, 10) > 0 Then
                        mortgage(row, 10) = FormatCurrency(mortgage(row, 10))
                    Else : mortgage(row, 10) = FormatCurrency(Monthly_bills)
                    End If

                    mortgage(row, 11) = FormatCurrency(mortgage(row, 9) - mortgage(row, 10))

                    If Initial_Heloc_balance > 0 Then
                        If Initial_Heloc_balance < initial_deposit Then
                            If mortgage(row, 16) <> 1 Then
                                mortgage(row, 4) = FormatCurrency(initial_deposit)
                                mortgage(row, 12) = FormatCurrency(mortgage(row, 4) - mortgage(row, 11) + Initial_Heloc_balance)
                            End If

                        Else
                            If mortgage(row, 16) <> 1 Then
                                mortgage(row, 12) = FormatCurrency(Initial_Heloc_balance - mortgage(row, 11))
                            End If

                        End If
                    Else
                        If mortgage(row, 16) <> 1 Then
                            mortgage(row, 4) = FormatCurrency(initial_deposit)
                            mortgage(row, 12) = FormatCurrency(mortgage(row, 4) - mortgage(row, 11))
                        End If

                        ' Row 1 took the first-row branch above, which ignores extras, so its
                        ' principal and balance are recomputed here to include the draw.
                        If mortgage(row, 1) = 1 Then
                            mortgage(row, 6) = FormatCurrency(Round((mortgage(row, 3) - mortgage(row, 5) + mortgage(row, 4)), 2))
                            mortgage(row, 7) = FormatCurrency(Round((Loan_amount - mortgage(row, 6)), 2))
                        End If

                    End If


                    If mortgage(row, 16) <> 1 Then
                        mortgage(row, 15) = monthly_rate
                    Else : mortgage(row, 15) = CDbl(mortgage(row, 15))
                    End If

                    If mortgage(row, 16) <> 1 Then
                        mortgage(row, 13) = FormatCurrency(mortgage(row, 15) * mortgage(row, 12))
                    Else : mortgage(row, 13) = 0
                    End If


                    If mortgage(row, 16) <> 1 Then
                        mortgage(row, 12) = (FormatCurrency(CDbl(mortgage(row, 12)) + mortgage(row, 13)))
                    End If


                    mortgage(row, 14) = (FormatCurrency(mortgage(row, 11) - mortgage(row, 13)))

                End If
            End If


            ' Rows past payoff add 0 here because their interest cells were zeroed.
            new_m_interest = new_m_interest + mortgage(row, 5)
            new_h_interest = new_h_interest + mortgage(row, 13)

            ' Months before the HELOC begin month are flagged after their row is computed, so the
            ' flag takes effect on later rebuilds; of the clearing routines here, only clear_array
            ' resets it.
            If DateDiff("M", mortgage(row, 2), Heloc_begin_date) > 0 Then
                mortgage(row, 16) = "1"
            End If
        Next


        ' Counts both loan and HELOC interest against the baseline, so create_original_mortgage
        ' must have run for the same inputs.
        interest_saved = original_m_interest - (new_m_interest + new_h_interest)

        calculate_savings()

    End Function


    ''' <summary>
    ''' Finds the row dated in the current calendar month and copies its loan balance, HELOC balance
    ''' and row number; if no row matches, the previous values stay. An exception ends the scan and
    ''' shows a message only when debug is True.
    ''' </summary>
    Public Function current_outlook()

        Dim current_month As Integer

        Try
            For current_month = 1 To (Term * 12)
                If DateDiff("M", mortgage(current_month, 2), Now.Date) = 0 Then

                    current_m_bal = mortgage(current_month, 7)
                    current_h_bal = mortgage(current_month, 12)
                    current_m_number = mortgage(current_month, 1)

                End If
            Next
        Catch ex As Exception
            If debug = True Then
                MsgBox("Error Code: 5")
            End If
        End Try


    End Function

    'Gets mortgage loan balance > 0 and heloc paid off by the savings
    Public Function calculate_savings()

        ' Counts a month while the loan still has a balance, whatever the HELOC owes, plus months
        ' after the loan is paid while the HELOC still owes; e.g. 200 loan months and 10 more
        ' HELOC months give 210, saving 150 months or 12.5 years on a 30-year term.
        Dim row, heloc_balance_not_zero, mortgage_balance_not_zero As Integer
        heloc_balance_not_zero = 0
        mortgage_balance_not_zero = 0
        total_months = 0

        For row = 1 To (Term * 12)
            If mortgage(row, 7) > 0 And mortgage(row, 12) <= 0 Then
                mortgage_balance_not_zero = mortgage_balance_not_zero + 1
            ElseIf mortgage(row, 7) > 0 And mortgage(row, 12) > 0 Then
                mortgage_balance_not_zero = mortgage_balance_not_zero + 1
            ElseIf mortgage(row, 7) <= 0 And mortgage(row, 12) > 0 Then
                heloc_balance_not_zero = heloc_balance_not_zero + 1
            End If
        Next

        years_saved = Term - ((mortgage_balance_not_zero + heloc_balance_not_zero) / 12)
        total_months = mortgage_balance_not_zero + heloc_balance_not_zero
        months_saved = (Term * 12) - total_months


        interest_paid = new_m_interest + new_h_interest

        ' Refreshes total_additional, which the optimizers test after each rebuild.
        total_additional_payments()

    End Function
    ''' <summary>
    ''' Gives the date of row j + 1 of a monthly schedule, e.g. j = 1 is one month after the start.
    ''' </summary>
    Public Function update_month(ByVal j As Integer) As Date

        Return mortgage_start_date.AddMonths(j)

    End Function
    ''' <summary>
    ''' Row j + 1 of the bi-weekly schedule falls j * 14 days after the start, e.g. j = 2 gives day
    ''' 28.
    ''' </summary>
    Public Function update_bi_weekly_date(ByVal j As Integer) As Date

        Return (mortgage_start_date.AddDays(j * 14))

    End Function


    ''' <summary>
    ''' Resets the per-month inputs in every row so the next create_mortgage_array falls back to the
    ''' defaults and the initial draw; dates, HELOC balances and column 16 flags stay.
    ''' </summary>
    Public Function clear_inputs_from_array()
        Dim row As Integer
        For row = 1 To (Term * 12)

            mortgage(row, 4) = 0 'additional payment
            mortgage(row, 9) = 0 'monthly deposits
            mortgage(row, 10) = 0 'monthly bills
            mortgage(row, 15) = 0 'heloc interest rate

        Next
    End Function
    ''' <summary>
    ''' Resets inputs, HELOC balance and HELOC interest in rows dated in the month of
    ''' clear_from_date or later, where the DateDiff is 0 or negative, leaving earlier months as
    ''' recorded. It relies on the column 2 dates from an earlier build. The second loop zeroes the
    ''' same months of the additional-payment plan.
    ''' </summary>
    Public Function clear_array_from_today(ByVal clear_from_date As Date)

        Dim row As Integer

        For row = 1 To (Term * 12)

            If DateDiff("M", mortgage(row, 2), clear_from_date) <= 0 Then 'Cut off at current month

                mortgage(row, 4) = 0 'additional payment
                mortgage(row, 9) = 0 'monthly deposits
                mortgage(row, 10) = 0 'monthly bills
                mortgage(row, 12) = 0
                mortgage(row, 13) = 0
                mortgage(row, 15) = 0 'heloc interest rate

            End If

        Next

        For row = 1 To (Term * 12)

            If DateDiff("M", mortgage(row, 2), clear_from_date) <= 0 Then 'Cut off at current month

                additional_payment_mortgage(row, 3) = 0
                additional_payment_mortgage(row, 4) = 0
                additional_payment_mortgage(row, 5) = 0
                additional_payment_mortgage(row, 6) = 0
                additional_payment_mortgage(row, 7) = 0

            End If

        Next

    End Function
    ''' <summary>
    ''' A DateDiff of -1 selects only the row dated in the month after today.
    ''' </summary>
    Public Function clear_array_from_next_month()
        Dim row As Integer

        For row = 1 To (Term * 12)

            If DateDiff("M", mortgage(row, 2), Now.Date) = -1 Then

                mortgage(row, 4) = 0 'additional payment
                mortgage(row, 9) = 0 'monthly deposits
                mortgage(row, 10) = 0 'monthly bills
                mortgage(row, 15) = 0 'heloc interest rate

            End If

        Next

    End Function
    ''' <summary>
    ''' Zeroes columns 1 to 20 of both monthly tables, including dates and column 16 flags, so a
    ''' later rebuild keeps nothing from before.
    ''' </summary>
    Public Function clear_array()
        Dim row, col As Integer

        For row = 1 To (Term * 12)
            For col = 1 To 20
                mortgage(row, col) = 0
            Next
        Next

        For row = 1 To (Term * 12)
            For col = 1 To 20
                additional_payment_mortgage(row, col) = 0
            Next
        Next

    End Function

    ''' <summary>
    ''' Reads the stored email and registration values for the current user, appends a fixed string
    ''' to the email and hashes the result with MD5 twice: UTF-16 bytes rendered as Base64, and
    ''' UTF-8 bytes rendered as lowercase hex. A match with either form sets registered.
    ''' </summary>
    Public Function check_registration()

        Try

            Dim tmpSource() As Byte
            Dim tmpHash() As Byte
            Dim i As Integer

            Dim BaseKey As Microsoft.Win32.RegistryKey
            BaseKey = Microsoft.Win32.Registry.CurrentUser
            ' OpenSubKey returns Nothing when the key is absent, so GetValue throws and the Catch
            ' ends the call without changing registered; the result is then Nothing.
            BaseKey = BaseKey.OpenSubKey("SOFTWARE\Streamline Mortgage\")
            Dim email, registration As Object
            email = BaseKey.GetValue("email")
            registration = BaseKey.GetValue("registration")

            Dim secret_handshake As String = "<REGISTRATION_SECRET>"
            Dim email_with_secret_handshake As String
            email_with_secret_handshake = email + secret_handshake
            Dim ByteConverter As New System.Text.UnicodeEncoding()

            tmpSource = ByteConverter.GetBytes(email_with_secret_handshake)
            Dim md5MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
            tmpHash = md5MD5.ComputeHash(tmpSource)
            ' Base64 of the 16-byte hash is 24 characters.
            Dim hash_base64 As String = Convert.ToBase64String(tmpHash)

            Dim theHash As String = ""
            Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
            ''populate the array with the UTF8-encoded data
            Dim p_data_array As Byte() = System.Text.Encoding.UTF8.GetBytes(email_with_secret_handshake)

            ''feed the encoded data into the MD5 hasher
            Dim p_hashed_array As Byte() = md5.ComputeHash(p_data_array)

            ''cleanup
            md5.Clear()

            ''loop through the hashed array
            For i = 0 To p_hashed_array.Length - 1
                ''add each value to the string
                theHash += p_hashed_array(i).ToString("x").PadLeft(2, "0")
            Next

            ' theHash has two lowercase hex digits per byte, e.g. 10 becomes 0a, so 32 characters;
            ' both tests are plain string equality.
            If registration = hash_base64 Or registration = theHash Then
                registered = True
                Return True
            Else : registered = False
                Return False
            End If

        Catch m As Exception

        End Try


    End Function
    ''' <summary>
    ''' Opens the subkey for writing under the chosen hive, creating it when absent, and sets the
    ''' value. A hive not in the list leaves ParentKey unset, so the call throws and returns False,
    ''' as it does for any registry error such as denied access.
    ''' </summary>
    Public Function WriteToRegistry(ByVal ParentKeyHive As Microsoft.Win32.RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object) As Boolean
        'ParentKeyHive = The name of the parent key. For example, HKEY_CURRENT_USER.
        'SubKeyName = The name of the subkey to be modified or created. 
        'ValueName = The name of the value to be created or modified. 
        'Value = The value you wish to set this to.
        Try
            Dim ParentKey As Microsoft.Win32.RegistryKey
            Select Case ParentKeyHive
                Case Microsoft.Win32.RegistryHive.ClassesRoot : ParentKey = Microsoft.Win32.Registry.ClassesRoot
                Case Microsoft.Win32.RegistryHive.CurrentConfig : ParentKey = Microsoft.Win32.Registry.CurrentConfig
                Case Microsoft.Win32.RegistryHive.CurrentUser : ParentKey = Microsoft.Win32.Registry.CurrentUser
                Case Microsoft.Win32.RegistryHive.DynData : ParentKey = Microsoft.Win32.Registry.DynData
                Case Microsoft.Win32.RegistryHive.LocalMachine : ParentKey = Microsoft.Win32.Registry.LocalMachine
                Case Microsoft.Win32.RegistryHive.PerformanceData : ParentKey = Microsoft.Win32.Registry.PerformanceData
                Case Microsoft.Win32.RegistryHive.Users : ParentKey = Microsoft.Win32.Registry.Users
            End Select
            Dim BaseKey As Microsoft.Win32.RegistryKey
            BaseKey = ParentKey.OpenSubKey(SubKeyName, True)
            If BaseKey Is Nothing Then BaseKey = ParentKey.CreateSubKey(SubKeyName)
            BaseKey.SetValue(ValueName, Value)
            WriteToRegistry = True
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Module
