' A form collects the mortgage, HELOC and cash-flow figures and checks each box when it loses
' focus. Out-of-range entries are replaced with a fallback value. The OK button turns the box
' texts into shared variables, works out the payment and deposit figures, and runs the chosen
' optimisation. It then opens the summary form. A registry value marks that a plan has been built,
' so a later Load refills the boxes from those shared variables instead of leaving them blank.
Imports Microsoft.Win32

Public Class Wizard


    '----------------------------------- Begin Start Button Code ---------------------------------------------

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            ' The date check runs before the button is disabled. If the dates are rejected, the
            ' button stays enabled and the user can retry at once.
            If Not check_dates() Then
                Exit Sub
            End If
            ' This disables the button while the plan is built; a failure or the next Load enables
            ' it again.
            Me.OK_Button.Enabled = False
            ' Boxes are reformatted before they are read. A box that is non-empty but not numeric
            ' throws here or in the reads below, and control passes to the Catch.
            format_text_boxes()
            Term = FormatNumber(txt_length.Text)
            Mort_rate = FormatNumber(txt_rate.Text, 3)
            ' The annual percentage becomes a monthly fraction. For example, 6 becomes 6 / 12 /
            ' 100 = 0.005.
            rate = Mort_rate / 12 / 100

            Loan_amount = FormatCurrency(txt_loan_value.Text, 2)
            mortgage_start_date = FormatDateTime(txt_mortgage_date.Value, DateFormat.ShortDate)
            House_value = FormatCurrency(txt_house_value.Text, 2)

            Heloc_limit = FormatCurrency(txt_HELOC_max.Text, 2)
            Heloc_rate = FormatNumber(txt_HELOC_Interest_Rate.Text, 4)
            Heloc_begin_date = FormatDateTime(txt_HELOC_Date.Value, DateFormat.ShortDate)
            Initial_Heloc_balance = FormatCurrency(txt_Initial_HELOC_Bal.Text, 2)

            Monthly_bills = FormatCurrency(txt_Monthly_Bills.Text, 2)
            monthly_deposits = FormatCurrency(txt_Monthly_deposit.Text, 2)

            ' Pmt returns a negative outflow, so it is negated and rounded to cents. A loan of
            ' 200,000 at 6% for 30 years gives Pmt(0.005, 360, 200000), which is about -1199.10.
            ' The stored payment is 1,199.10.
            payment = FormatCurrency(Math.Round(-Pmt(rate, Term * 12, Loan_amount, 0, DueDate.EndOfPeriod), 2), 2)
            Initial_deposit_ratio = 1
            Reoccurring_deposit_ratio = 13
            Balance_ratio = 1

            ' With deposits of 5,000 and bills of 3,000, the result is (5000 - 3000) * 13 =
            ' 26,000.
            reoccuring_deposit = (monthly_deposits - Monthly_bills) * Reoccurring_deposit_ratio
            ' With deposits of 5,000 and an initial HELOC balance of 1,000, the result is 5000 * 1
            ' - 1000 = 4,000.
            initial_deposit = monthly_deposits * Initial_deposit_ratio - Initial_Heloc_balance

            ' The HELOC rate becomes a monthly fraction held as text rounded to five places. For
            ' example, 8 gives 8 / 12 / 100 = 0.006666…, stored as 0.00667.
            monthly_rate = FormatNumber(Heloc_rate / 12 / 100, 5)

            ' This value is divided only by 365, not by 100. For example, 7.3 gives 0.02.
            heloc_daily_rate = Heloc_rate / 365

            create_original_mortgage()
            clear_array()

            ' The two radio checks are independent tests. If neither option is checked, no
            ' optimisation routine is called.
            If rad_optimize_interest.Checked Then
                optimize_less_interest("Wizard")
            End If
            If rad_optimize_months.Checked Then
                optimize("Wizard", "")
            End If
            ' The flag is written only once every box has been read and the plan built.
            set_first_run()

            summary.WindowState = FormWindowState.Maximized
            summary.BringToFront()
            summary.Show()
            summary.Refresh()
            Me.Close()
        Catch ex As Exception
            If debug Then
                MsgBox("Error Code: 6")
            End If
            MsgBox("Please fill out all the fields with numeric values.")
            Me.OK_Button.Enabled = True
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '--------------------------------------- Begin Cancel Button Code ----------------------------------------------
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The dialog result is set to Cancel before closing, so a caller that shows this form as a
        ' dialog sees Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub txt_house_value_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_house_value.LostFocus
        ' Empty text is skipped, so tabbing through a blank box raises no message. The range check
        ' is inclusive: both 1 and 1,000,000 are accepted. A value such as 0.5 is replaced with 1
        ' and then shown as currency.
        If txt_house_value.Text <> "" Then
            If IsNumeric(txt_house_value.Text) Then
                txt_house_value.Text = FormatNumber(txt_house_value.Text, 2)
                If txt_house_value.Text < 1 Or txt_house_value.Text > 1000000 Then
                    MsgBox("Please enter a value greater than 1 and less than $1,000,000")
                    txt_house_value.Text = 1
                End If
                txt_house_value.Text = FormatCurrency(txt_house_value.Text, 2)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The loan amount follows the same inclusive range of 1 to 1,000,000 as the house value, with
    ''' the same reset to 1.
    ''' </summary>
    Private Sub txt_loan_value_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_loan_value.LostFocus
        If txt_loan_value.Text <> "" Then
            If IsNumeric(txt_loan_value.Text) Then
                txt_loan_value.Text = FormatNumber(txt_loan_value.Text, 2)
                If txt_loan_value.Text < 1 Or txt_loan_value.Text > 1000000 Then
                    MsgBox("Please enter a value greater than 1 and less than $1,000,000")
                    txt_loan_value.Text = 1
                End If
                txt_loan_value.Text = FormatCurrency(txt_loan_value.Text, 2)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rounding to zero decimals happens before the range check. An entry of 2.6 becomes 3 and is
    ''' then checked against the inclusive range of 1 to 40 years. The value is not shown as
    ''' currency.
    ''' </summary>
    Private Sub txt_length_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_length.LostFocus
        If txt_length.Text <> "" Then
            If IsNumeric(txt_length.Text) Then
                txt_length.Text = FormatNumber(txt_length.Text, 0)
                If Val(txt_length.Text) < 1 Or Val(txt_length.Text) > 40 Then
                    MsgBox("Please enter a value greater than 1 and less than 40 years")
                    txt_length.Text = 1
                End If
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The upper bound depends on the current house value and loan boxes. Changing either of those
    ''' later does not recheck a limit that was already entered.
    ''' </summary>
    Private Sub txt_HELOC_max_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_HELOC_max.LostFocus
        If txt_HELOC_max.Text <> "" Then
            If IsNumeric(txt_HELOC_max.Text) Then
                txt_HELOC_max.Text = FormatNumber(txt_HELOC_max.Text, 2)
                ' The limit is the equity. With 300,000 and 250,000 it is 50,000, and an
                ' out-of-range entry is reset to that equity rather than to 1. The check waits
                ' until both the house value and the loan are numbers.
                If IsNumeric(txt_house_value.Text) And IsNumeric(txt_loan_value.Text) Then
                    If FormatNumber(txt_HELOC_max.Text, 2) < 1 Or FormatNumber(txt_HELOC_max.Text, 2) > FormatNumber(txt_house_value.Text, 2) - FormatNumber(txt_loan_value.Text, 2) Then
                        MsgBox("Please enter a value greater than 1 and less than house value minus loan value")
                        txt_HELOC_max.Text = FormatNumber(txt_house_value.Text, 2) - FormatNumber(txt_loan_value.Text, 2)
                    End If
                End If
                txt_HELOC_max.Text = FormatCurrency(txt_HELOC_max.Text, 2)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The rate is kept to four decimals and must lie between 1 and 20 inclusive. Any other value
    ''' becomes 1.
    ''' </summary>
    Private Sub txt_HELOC_Interest_Rate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_HELOC_Interest_Rate.LostFocus
        If txt_HELOC_Interest_Rate.Text <> "" Then
            If IsNumeric(txt_HELOC_Interest_Rate.Text) Then
                txt_HELOC_Interest_Rate.Text = FormatNumber(txt_HELOC_Interest_Rate.Text, 4)
                If Val(txt_HELOC_Interest_Rate.Text) < 1 Or Val(txt_HELOC_Interest_Rate.Text) > 20 Then
                    MsgBox("Please enter a value greater than 1% and less than 20%")
                    txt_HELOC_Interest_Rate.Text = 1
                End If
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zero is an accepted balance. A negative entry, or one above the HELOC maximum, is replaced
    ''' with the maximum. If the maximum box is empty, no range check runs at all.
    ''' </summary>
    Private Sub txt_Initial_HELOC_Bal_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Initial_HELOC_Bal.LostFocus
        If txt_Initial_HELOC_Bal.Text <> "" Then
            If IsNumeric(txt_Initial_HELOC_Bal.Text) Then
                txt_Initial_HELOC_Bal.Text = FormatNumber(txt_Initial_HELOC_Bal.Text, 2)
                ' An out-of-range balance is reset to the current HELOC maximum text, once that
                ' maximum is a number.
                If IsNumeric(txt_HELOC_max.Text) Then
                    If txt_Initial_HELOC_Bal.Text < 0 Or CDbl(txt_Initial_HELOC_Bal.Text) > CDbl(FormatNumber(txt_HELOC_max.Text, 2)) Then
                        MsgBox("Please enter a value greater than 0 and less than Heloc Max Value")
                        txt_Initial_HELOC_Bal.Text = txt_HELOC_max.Text
                    End If
                End If
                txt_Initial_HELOC_Bal.Text = FormatCurrency(txt_Initial_HELOC_Bal.Text)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deposits must lie between 1 and 50,000 inclusive. Any other value becomes 1 before being
    ''' shown as currency.
    ''' </summary>
    Private Sub txt_Monthly_deposit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Monthly_deposit.LostFocus
        If txt_Monthly_deposit.Text <> "" Then
            If IsNumeric(txt_Monthly_deposit.Text) Then
                txt_Monthly_deposit.Text = FormatNumber(txt_Monthly_deposit.Text, 2)
                If txt_Monthly_deposit.Text < 1 Or txt_Monthly_deposit.Text > 50000 Then
                    MsgBox("Please enter a value greater than 1 and less than $50,000")
                    txt_Monthly_deposit.Text = 1
                End If
                txt_Monthly_deposit.Text = FormatCurrency(txt_Monthly_deposit.Text)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bills follow the same inclusive range of 1 to 50,000 and the same reset to 1 as deposits.
    ''' </summary>
    Private Sub txt_Monthly_Bills_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Monthly_Bills.LostFocus
        If txt_Monthly_Bills.Text <> "" Then
            If IsNumeric(txt_Monthly_Bills.Text) Then
                txt_Monthly_Bills.Text = FormatNumber(txt_Monthly_Bills.Text, 2)
                If txt_Monthly_Bills.Text < 1 Or txt_Monthly_Bills.Text > 50000 Then
                    MsgBox("Please enter a value greater than 1 and less than $50,000")
                    txt_Monthly_Bills.Text = 1
                End If
                txt_Monthly_Bills.Text = FormatCurrency(txt_Monthly_Bills.Text)
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    Private Sub Wizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar2.Value = 0
        ProgressBar3.Value = 0

        OK_Button.Enabled = True


        ' is_this_first_run returns an Integer of 0 or -1. Not therefore gives -1, which is true,
        ' only when a plan has already been built. Only then are the boxes filled back from the
        ' shared variables.
        If Not is_this_first_run() Then
            txt_house_value.Text = House_value
            txt_loan_value.Text = Loan_amount
            txt_length.Text = Term
            txt_rate.Text = Mort_rate
            txt_mortgage_date.Value = mortgage_start_date
            txt_HELOC_max.Text = Heloc_limit
            txt_HELOC_Interest_Rate.Text = Heloc_rate
            txt_Initial_HELOC_Bal.Text = Initial_Heloc_balance
            txt_HELOC_Date.Value = Heloc_begin_date
            txt_Monthly_deposit.Text = monthly_deposits
            txt_Monthly_Bills.Text = Monthly_bills

        End If
        ' Restored values are reformatted as currency or fixed decimals. A box that is still blank
        ' stays empty.
        format_text_boxes()
        alert = False
    End Sub

    ''' <summary>
    ''' Any registry failure is swallowed. In that case the next Load still treats the program as a
    ''' first run and leaves the boxes blank.
    ''' </summary>
    Private Sub set_first_run()
        Try
            ''here I try to add the key. It may exist so I trap the exception if it happens and do nothing
            ' Registry key names are case-insensitive, so this is the same key that
            ' is_this_first_run reads.
            WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "First Time Run", "1")
        Catch ex As Exception
            If debug Then
                MsgBox("Error Code: Failed to create registry key")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The mortgage rate must lie between 1 and 10 inclusive, with four decimals. Any other value
    ''' becomes 1.
    ''' </summary>
    Private Sub txt_rate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_rate.LostFocus
        If txt_rate.Text <> "" Then
            If IsNumeric(txt_rate.Text) Then
                txt_rate.Text = FormatNumber(txt_rate.Text, 4)
                If Val(txt_rate.Text) < 1 Or Val(txt_rate.Text) > 10 Then
                    MsgBox("Please enter a value greater than 1% and less than 10%")
                    txt_rate.Text = 1
                End If
            Else
                MsgBox("Please enter a numeric value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each box is reformatted only when it is non-empty. Converting an empty string would throw,
    ''' and this function has no handler of its own.
    ''' </summary>
    Private Function format_text_boxes()
        If txt_house_value.Text <> "" Then
            txt_house_value.Text = FormatCurrency(txt_house_value.Text, 2)
        End If
        If txt_loan_value.Text <> "" Then
            txt_loan_value.Text = FormatCurrency(txt_loan_value.Text, 2)
        End If
        If txt_length.Text <> "" Then
            txt_length.Text = FormatNumber(txt_length.Text, 0)
        End If
        If txt_HELOC_max.Text <> "" Then
            txt_HELOC_max.Text = FormatCurrency(txt_HELOC_max.Text, 2)
        End If
        If txt_HELOC_Interest_Rate.Text <> "" Then
            txt_HELOC_Interest_Rate.Text = FormatNumber(txt_HELOC_Interest_Rate.Text, 4)
        End If
        If txt_Initial_HELOC_Bal.Text <> "" Then
            txt_Initial_HELOC_Bal.Text = FormatCurrency(txt_Initial_HELOC_Bal.Text)
        End If
        If txt_Monthly_deposit.Text <> "" Then
            txt_Monthly_deposit.Text = FormatCurrency(txt_Monthly_deposit.Text)
        End If
        If txt_Monthly_Bills.Text <> "" Then
            txt_Monthly_Bills.Text = FormatCurrency(txt_Monthly_Bills.Text)
        End If
        If txt_rate.Text <> "" Then
            txt_rate.Text = FormatNumber(txt_rate.Text, 4)
        End If
    End Function
    ''' <summary>
    ''' DateDiff counts calendar-month boundaries, not days. A mortgage date of 15 March with a
    ''' HELOC date of 1 March gives 0 and is accepted. A HELOC date in February gives -1 and is
    ''' rejected.
    ''' </summary>
    Private Function check_dates()
        If DateDiff("M", txt_mortgage_date.Value, txt_HELOC_Date.Value) < 0 Then
            MsgBox("Please enter a HELOC date that is not before the Mortgage start date")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The True and False results are converted to the Integer values -1 and 0. Any failure to read
    ''' the key counts as a first run.
    ''' </summary>
    Public Function is_this_first_run() As Integer

        '; Do they have the registry key here?
        Try
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser
            ' When the key does not exist, OpenSubKey returns Nothing. The GetValue call on the
            ' next line then throws, and the Catch returns True.
            regKey = regKey.OpenSubKey("SOFTWARE\STREAMLINE MORTGAGE")

            Dim ThisValue As Object
            ThisValue = regKey.GetValue("First Time Run")
            regKey.Close()
            ' The stored text "1" is compared with the number 1 through a late-bound comparison. A
            ' missing value comes back as Nothing, does not equal 1, and so counts as a first run.
            If ThisValue = 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

End Class
