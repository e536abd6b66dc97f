' A form for confirming ("committing") one month's figures in the shared mortgage array. On load,
' find_uncommitted_data picks the first uncommitted row dated between the HELOC start and last
' month, fills the boxes from it and stores its date in current_date. The LostFocus handlers check
' and reformat each box, so Commit sees each box as either empty or formatted. Commit writes the
' non-empty boxes into the row for that month, flags the row as committed and rebuilds the later
' rows. It then saves and loads the next uncommitted month, or returns to summary when none is
' left.
Option Explicit On
Public Class commit_data
    ''' <summary>
    ''' Date of the row being edited, set only by find_uncommitted_data. Every row match in Commit
    ''' compares months against it, so Commit is meaningful only after a row was found.
    ''' </summary>
    Dim current_date As DateTime
  

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ' -1 marks a box left empty, so that column of the row is not overwritten.
        Dim monthly_deposit_orig As Double = -1
        Dim principal_outstanding_orig As Double = -1
        Dim monthly_bill_orig As Double = -1
        Dim principal_payment_orig As Double = -1
        Dim x As Integer = 0
        clear_array_from_today(current_date)
        'Check to see if boxes are empty--------------------------
        If txt_monthly_deposit.Text <> "" Then
            ' FormatCurrency returns a currency string, which is converted back to a Double on
            ' assignment, e.g. "1,234.5" becomes "$1,234.50" and then 1234.5.
            monthly_deposit_orig = FormatCurrency(txt_monthly_deposit.Text)
        End If

        If txt_monthly_bill.Text <> "" Then
            monthly_bill_orig = FormatCurrency(txt_monthly_bill.Text)
        End If

        If txt_balance.Text <> "" Then
            principal_outstanding_orig = FormatCurrency(txt_balance.Text)
        End If

        If txt_principal_payment.Text <> "" Then
            principal_payment_orig = FormatCurrency(txt_principal_payment.Text)
        End If

        'Place Data into Array___________________________________

        If monthly_bill_orig <> -1 Then
            ' Both the empty-box test and the positive test must pass before column 10 is touched.
            If monthly_bill_orig > 0 Then
                For x = 1 To (Term * 12)
                    ' DateDiff in months is 0 whenever the row falls in the same calendar month
                    ' and year as current_date, whatever the day, e.g. the 15th and the 1st of the
                    ' same month both match.
                    If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                        ' The currency string is stored, not the parsed Double.
                        mortgage(x, 10) = FormatCurrency(txt_monthly_bill.Text)
                    End If
                Next
            End If
        End If

        If monthly_deposit_orig <> -1 Then
            If monthly_deposit_orig > 0 Then
                For x = 1 To (Term * 12)
                    If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                        mortgage(x, 9) = FormatCurrency(txt_monthly_deposit.Text)
                    End If
                Next
            End If
        End If

        If txt_heloc_rate.Text <> "" Then
            For x = 1 To (Term * 12)
                If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                    ' The box holds an annual percentage and the row holds a monthly fraction,
                    ' e.g. 6 becomes 6/12/100 = 0.005. find_uncommitted_data reverses this.
                    mortgage(x, 15) = CStr((CDbl(txt_heloc_rate.Text) / 12 / 100))
                End If

            Next
        End If

        If principal_outstanding_orig <> -1 Then
            If principal_outstanding_orig > 0 Then
                For x = 1 To (Term * 12)
                    If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                        mortgage(x, 12) = FormatCurrency(txt_balance.Text)
                    End If

                Next
            End If
        End If

        ' Unlike the other amounts, only the empty-box test applies here, with no positive check.
        If principal_payment_orig <> -1 Then
            For x = 1 To (Term * 12)
                If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                    mortgage(x, 4) = FormatCurrency(txt_principal_payment.Text)
                End If
            Next
        End If

        'Editing that this entry is committed______________

        For x = 1 To (Term * 12)
            If DateDiff("M", mortgage(x, 2), current_date) = 0 Then
                ' find_uncommitted_data looks for column 16 equal to 0, so this row is no longer
                ' offered.
                mortgage(x, 16) = "1"
            End If

        Next

        'Recreate all future data based on changes________________
        create_mortgage_array()
        ' Runs after create_mortgage_array, so it works on the rows rebuilt from the new values.
        current_outlook()

        'Save Data_____________________________________

        txt_monthly_bill.Text = ""
        ' The balance and principal boxes are not cleared here; find_uncommitted_data overwrites
        ' all five boxes if another month is pending.
        txt_monthly_deposit.Text = ""
        txt_heloc_rate.Text = ""
        mdi_main.save_text()
        ' Clears the payment-due alert and the amount shown on the summary form.
        alert = False
        summary.payment_due_group.Visible = False
        summary.lbl_payment_amount.Text = "0"

        ' find_uncommitted_data also loads the next pending row into the boxes and current_date.
        ' When it returns true, the form stays open on that month.
        If Not find_uncommitted_data() Then
            MsgBox("All unconfirmed data has been entered into the system")
            mdi_main.open_form(summary)
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Bounds are inclusive despite the message: 1 and 30 are accepted. The text is kept to four
    ''' decimals, e.g. "6.5" becomes "6.5000".
    ''' </summary>
    Private Sub txt_heloc_rate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_heloc_rate.LostFocus

        If txt_heloc_rate.Text <> "" Then
            If IsNumeric(txt_heloc_rate.Text) = True Then
                txt_heloc_rate.Text = FormatNumber(txt_heloc_rate.Text, 4)

                If CDbl(txt_heloc_rate.Text) < 1 Or CDbl(txt_heloc_rate.Text) > 30 Then
                    MsgBox("Please enter a value greater than 1% and less than 30%")
                    txt_heloc_rate.Text = ""
                End If


            Else
                ' Non-numeric text is cleared like an out-of-range rate, so Commit skips the box.
                MsgBox("Please enter a numeric value")
                txt_heloc_rate.Text = ""
            End If

        End If

    End Sub

    Private Sub txt_monthly_deposit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_monthly_deposit.LostFocus


        If txt_monthly_deposit.Text <> "" Then

            If IsNumeric(txt_monthly_deposit.Text) = True Then
                ' Rounding to two decimals happens before the range test, so "0.999" becomes
                ' "1.00" and passes, then shows as "$1.00".
                txt_monthly_deposit.Text = FormatNumber(txt_monthly_deposit.Text, 2)

                If CDbl(txt_monthly_deposit.Text) < 1 Or CDbl(txt_monthly_deposit.Text) > 100000 Then
                    MsgBox("Please enter a value greater than 1 and less than $100,000")
                    txt_monthly_deposit.Text = ""
                Else
                    txt_monthly_deposit.Text = FormatCurrency(txt_monthly_deposit.Text)
                End If
            Else
                MsgBox("Please enter a numeric value")
                txt_monthly_deposit.Text = ""
            End If

        End If

    End Sub

    Private Sub txt_monthly_bill_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_monthly_bill.LostFocus


        If txt_monthly_bill.Text <> "" Then
            ' Same rules as the monthly deposit box: 1 to 100,000 inclusive after rounding to two
            ' decimals, stored back as currency.
            If IsNumeric(txt_monthly_bill.Text) = True Then
                txt_monthly_bill.Text = FormatNumber(txt_monthly_bill.Text, 2)

                If CDbl(txt_monthly_bill.Text) < 1 Or CDbl(txt_monthly_bill.Text) > 100000 Then
                    MsgBox("Please enter a value greater than 1 and less than $100,000")
                    txt_monthly_bill.Text = ""

                Else
                    txt_monthly_bill.Text = FormatCurrency(txt_monthly_bill.Text)
                End If
            Else
                MsgBox("Please enter a numeric value")
                txt_monthly_bill.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this code wires it to an event.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub commit_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The button is enabled first and only disabled when no pending month exists.
        btn_update.Enabled = True

        txt_monthly_deposit.Text = ""
        txt_monthly_bill.Text = ""
        txt_heloc_rate.Text = ""
        txt_balance.Text = ""
        txt_principal_payment.Text = ""
        ' Cleared first so that, when no row is found, the boxes and date label stay empty rather
        ' than showing old values.
        lbl_today_date.Text = ""
        If Not find_uncommitted_data() Then
            btn_update.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A row qualifies when its month is not before Heloc_begin_date's month, column 16 is 0, and
    ''' its month is not after the month one month before today. For example, with today in June and
    ''' the HELOC starting in January, January through May qualify and June does not. The first
    ''' qualifying row in array order wins.
    ''' </summary>
    Function find_uncommitted_data() 'Check to see if old data is still there--------------------
        Dim x As Integer = 0
        Dim found_uncommitted As Boolean = False

        For x = 1 To (Term * 12)

            If DateDiff("M", Heloc_begin_date, mortgage(x, 2)) >= 0 And _
            mortgage(x, 16) = 0 And _
            DateDiff("M", Now.Date.AddMonths(-1), mortgage(x, 2)) <= 0 Then
                txt_monthly_deposit.Text = mortgage(x, 9)
                txt_monthly_bill.Text = mortgage(x, 10)
                ' Converts the stored monthly fraction back to an annual percentage, e.g. 0.005 ×
                ' 12 × 100 gives "6.000".
                txt_heloc_rate.Text = FormatNumber((mortgage(x, 15) * 12 * 100), 3)
                txt_balance.Text = FormatCurrency(mortgage(x, 12))
                txt_principal_payment.Text = FormatCurrency(mortgage(x, 4))
                found_uncommitted = True
                ' Sets current_date to this row's date, which Commit then uses to find the
                ' matching rows.
                current_date = FormatDateTime(CDate(mortgage(x, 2)), DateFormat.GeneralDate)
                lbl_today_date.Text = FormatDateTime(mortgage(x, 2), DateFormat.GeneralDate)

                Exit For
            End If

        Next
        Return found_uncommitted


    End Function

    ''' <summary>
    ''' Checks the five boxes in a fixed order. An out-of-range value clears its box and stops the
    ''' checks, leaving the later boxes unformatted. A non-numeric value only shows a message and
    ''' continues to the next box.
    ''' </summary>
    Function verify_inputs()
        'Verify Inputs here
        If IsNumeric(txt_heloc_rate.Text) = True Then
            txt_heloc_rate.Text = FormatNumber(txt_heloc_rate.Text, 4)
            ' Uses Val, not CDbl as the LostFocus handler does, for the same 1 to 30 range.
            If Val(txt_heloc_rate.Text) < 1 Or Val(txt_heloc_rate.Text) > 30 Then
                MsgBox("Please enter a value greater than 1% and less than 30% for the interest rate")
                txt_heloc_rate.Text = ""
                Exit Function
            End If
        Else
            MsgBox("Please enter a numeric value in the HELCO Interest Rate Field")

        End If

        If IsNumeric(txt_monthly_deposit.Text) = True Then
            txt_monthly_deposit.Text = FormatNumber(txt_monthly_deposit.Text, 2)

            If Val(txt_monthly_deposit.Text) < 1 Or Val(txt_monthly_deposit.Text) > 100000 Then
                MsgBox("Please enter a value greater than 1 and less than $100,000 for the Monthly Deposit")
                txt_monthly_deposit.Text = ""
                Exit Function
            Else
                txt_monthly_deposit.Text = FormatCurrency(txt_monthly_deposit.Text)
            End If
        Else
            MsgBox("Please enter a numeric value in the Monthly Deposits Field")

        End If

        If IsNumeric(txt_monthly_bill.Text) = True Then
            txt_monthly_bill.Text = FormatNumber(txt_monthly_bill.Text, 2)

            If Val(txt_monthly_bill.Text) < 1 Or Val(txt_monthly_bill.Text) > 100000 Then
                MsgBox("Please enter a value greater than 1 and less than $100,000 for the Monthly Bills")
                txt_monthly_bill.Text = ""
                Exit Function
            Else
                txt_monthly_bill.Text = FormatCurrency(txt_monthly_bill.Text)
            End If
        Else
            MsgBox("Please enter a numeric value in the Monthly Bills Field")

        End If


        If IsNumeric(txt_balance.Text) = True Then
            txt_balance.Text = FormatNumber(txt_balance.Text, 2)

            ' The balance uses the same 1 to 100,000 range as the deposit and bill boxes.
            If Val(txt_balance.Text) < 1 Or Val(txt_balance.Text) > 100000 Then
                MsgBox("Please enter a value greater than 1 and less than $100,000 for the Balance")
                txt_balance.Text = ""
                Exit Function
            Else
                txt_balance.Text = FormatCurrency(txt_balance.Text)
            End If
        Else
            MsgBox("Please enter a numeric value in the Balance Field")

        End If


        ' Last check, so an out-of-range value here clears the box without an early exit.
        If IsNumeric(txt_principal_payment.Text) = True Then
            txt_principal_payment.Text = FormatNumber(txt_principal_payment.Text, 2)

            If Val(txt_principal_payment.Text) < 1 Or Val(txt_principal_payment.Text) > 100000 Then
                MsgBox("Please enter a value greater than 1 and less than $100,000 for the principal payment")
                txt_principal_payment.Text = ""
            Else
                txt_principal_payment.Text = FormatCurrency(txt_principal_payment.Text)
            End If
        Else
            MsgBox("Please enter a numeric value in the Principal Payment Field")

        End If
    End Function

    Private Sub txt_balance_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_balance.LostFocus
        If txt_balance.Text <> "" Then

            ' An empty box is skipped, so Commit leaves the balance column unchanged.
            If IsNumeric(txt_balance.Text) = True Then
                txt_balance.Text = FormatNumber(txt_balance.Text, 2)

                If CDbl(txt_balance.Text) < 1 Or CDbl(txt_balance.Text) > 100000 Then
                    MsgBox("Please enter a value greater than 1 and less than $100,000")
                    txt_balance.Text = ""
                Else
                    txt_balance.Text = FormatCurrency(txt_balance.Text)
                End If
            Else
                MsgBox("Please enter a numeric value in the Balance Field")
                txt_balance.Text = ""
            End If

        End If
    End Sub

 

    Private Sub txt_principal_payment_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_principal_payment.LostFocus
        If txt_principal_payment.Text <> "" Then
            ' Only a numeric check applies here, with no range limit. The value is rounded to two
            ' decimals and then shown as currency.
            If IsNumeric(txt_principal_payment.Text) = True Then
                txt_principal_payment.Text = FormatNumber(txt_principal_payment.Text, 2)

                txt_principal_payment.Text = FormatCurrency(txt_principal_payment.Text)
            Else
                MsgBox("Please enter a numeric value in the Principal Payment Field")
                txt_principal_payment.Text = ""
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Passes the date of the month being committed to the import form.
        Import_account_statement.Show(current_date) 'Show the import account form
    End Sub


End Class
