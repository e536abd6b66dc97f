''' <summary>
''' A form that shows mortgage and HELOC figures taken from shared variables and from the mortgage
''' schedule array. Each repaint calls current_outlook, writes the figures to labels and finds the
''' payoff date by scanning the schedule. When registered is true, it may also show a payment-due
''' group for the current month.
''' </summary>
Public Class summary

    Public Function pay_off()
        Dim count As Integer = 0
        Dim payoffDate
        ' The first row whose columns 7 and 12 are both zero or below supplies the date in column
        ' 2. If no row qualifies, payoffDate stays Nothing.
        For count = 1 To Term * 12
            If mortgage(count, 7) <= 0 And mortgage(count, 12) <= 0 Then
                payoffDate = mortgage(count, 2)
                Exit For
            End If
        Next
        Return payoffDate
    End Function
    Private Sub btn_payment_dates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_payment_dates.Click
        Payment_Dates.Show()
    End Sub
    Public Function calculate_payments_left()

    End Function

    Private Sub summary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' current_outlook runs before any label is filled, so the labels show values read after it
        ' returns.
        current_outlook()
        lbl_loan_amount.Text = FormatCurrency(Loan_amount, 0)
        lbl_home_value.Text = FormatCurrency(House_value, 0)
        lbl_mort_int_rate.Text = FormatNumber(Mort_rate, 3) + "%"
        lbl_term.Text = FormatNumber(Term, 0)
        lbl_mort_start_date.Text = FormatDateTime(mortgage_start_date, DateFormat.GeneralDate)
        lbl_heloc_value.Text = FormatCurrency(Heloc_limit, 0)
        lbl_heloc_rate.Text = FormatNumber(Heloc_rate, 3) + "%"
        lbl_heloc_begin_date.Text = FormatDateTime(Heloc_begin_date, DateFormat.GeneralDate)
        lbl_payment.Text = FormatCurrency(payment, -1)
        lbl_current_m_bal.Text = FormatCurrency(current_m_bal, 2)
        lbl_current_h_bal.Text = FormatCurrency(current_h_bal, 2)
        lbl_current_m_number.Text = FormatNumber(current_m_number, -1)

        lbl_interest_paid_value.Text = FormatCurrency(interest_paid, -1)
        lbl_original_interest_value.Text = FormatCurrency(original_m_interest, -1)
        lbl_interest_saved.Text = FormatCurrency(interest_saved, -1)
        lbl_years_saved.Text = FormatNumber(years_saved, 2)
        lbl_months_saved.Text = FormatNumber(months_saved, 0)

        lbl_additional_payments.Text = total_additional
        lbl_pay_off_date.Text = (pay_off())

        ' For example, Term 30, months_saved 24 and current_m_number 36 give (360 - 24 - 36) / 12
        ' = 25.
        lbl_payments_left.Text = FormatNumber(((Term * 12 - months_saved - current_m_number) / 12), -1)
        If (registered = True) Then
            deposit_alert()
        End If
    End Sub
    Function deposit_alert()
        ' Once alert is true, later paints skip the scan and leave the group as it was last set.
        If (alert = False) Then
            For i As Integer = 1 To Term * 12
                ' The first row whose column-2 date falls in the current calendar month and whose
                ' column 4 is positive wins.
                If (DateDiff("M", mortgage(i, 2), Date.Today) = 0 And mortgage(i, 4) > 0) Then
                    alert = True
                    payment_due_group.Visible = True
                    lbl_payment_amount.Text = mortgage(i, 4)
                    If (mortgage(i, 16) = 1) Then
                        lbl_recorded.Visible = True
                    Else
                        lbl_recorded.Visible = False
                    End If
                    Exit For
                Else
                    ' Each non-matching row hides the group, so it stays hidden when no row
                    ' matches.
                    alert = False
                    payment_due_group.Visible = False
                End If
            Next
        End If
    End Function
End Class
