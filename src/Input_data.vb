''' <summary>
''' A data-entry form that reads and writes the monthly figures for one mortgage month, always the
''' calendar month one before the current date. On load it finds the row of the shared mortgage
''' array whose date column 2 falls in that month and copies its values into the text boxes. The
''' LostFocus handlers check each typed value and reformat it. On Update the typed values are
''' written back into that same row, the array is rebuilt, the main window is refreshed, and the
''' summary form is opened in place of this one.
''' </summary>
Public Class input_data

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click

        ' Closes form, saves user input to mortgage()(), and deletes mortgage from array starting with today date.

        Dim today_month As Integer
        ' -1 means "field left empty". The real values can't clash with it because the LostFocus
        ' checks reject anything under 1.
        Dim total_bills As Double = -1
        Dim balance As Double = -1
        Dim monthly_deposit As Double = -1
        Dim principal_payment As Double = -1


        today_month = 0

        'delete entries from array which occur on today's date of greater

        clear_array_from_today(Now.Date.AddMonths(-1))


        If txt_monthly_deposit.Text <> "" Then
            ' FormatCurrency returns a string, and it is converted back to Double on assignment.
            ' The text box usually already holds a currency string from its LostFocus handler,
            ' such as "$1,250.00".
            monthly_deposit = FormatCurrency(txt_monthly_deposit.Text)
        End If

        If txt_monthly_bill.Text <> "" Then
            total_bills = FormatCurrency(txt_monthly_bill.Text)
        End If

        If txt_balance.Text <> "" Then
            balance = FormatCurrency(txt_balance.Text)
        End If

        If txt_principal_payment.Text <> "" Then
            principal_payment = FormatCurrency(txt_principal_payment.Text)
        End If

        If total_bills <> -1 Then
            ' A value is only stored when the field was filled and is positive. An empty field
            ' leaves that month's column 10 as it was.
            If total_bills > 0 Then
                'Search for today's date

                For today_month = 1 To Term * 12

                    ' add entries to the array

                    If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                        ' DateDiff with "M" counts calendar-month boundaries, so any day in the
                        ' target month matches. For example, a row dated the 1st and a target of
                        ' the 28th of the same month give 0.
                        mortgage(today_month, 10) = FormatCurrency(txt_monthly_bill.Text)
                    End If
                Next
            End If
        End If

        If monthly_deposit <> -1 Then
            If monthly_deposit > 0 Then
                'Search for today's date

                For today_month = 1 To Term * 12

                    ' add entries to the array

                    If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                        mortgage(today_month, 9) = FormatCurrency(txt_monthly_deposit.Text)
                    End If
                Next
            End If
        End If

        If txt_heloc_rate.Text <> "" Then
            'Search for today's date

            For today_month = 1 To Term * 12

                ' add entries to the array

                If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                    ' Converts the annual percentage to a monthly fraction. For example, "6.0000"
                    ' gives 6 / 12 / 100 = 0.005, and Load reverses this.
                    mortgage(today_month, 15) = txt_heloc_rate.Text / 12 / 100
                End If
            Next
        End If


        If balance <> -1 Then
            If balance > 0 Then
                'Search for today's date

                For today_month = 1 To Term * 12

                    ' add entries to the array

                    If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                        mortgage(today_month, 12) = FormatCurrency(txt_balance.Text)
                    End If
                Next
            End If
        End If

        ' Unlike the other fields there is no check for a value above zero here, so an entered 0
        ' is written into column 4.
        If principal_payment <> -1 Then

            'Search for today's date

            For today_month = 1 To Term * 12

                ' add entries to the array

                If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                    mortgage(today_month, 4) = FormatCurrency(txt_principal_payment.Text)
                End If
            Next

        End If

        ' Runs on every Update, even when all fields were empty, so the matched month's column 16
        ' always ends up as 1.
        For today_month = 1 To Term * 12

            ' add entries to the array

            If DateDiff("M", mortgage(today_month, 2), Now.Date.AddMonths(-1)) = 0 Then
                mortgage(today_month, 16) = 1
            End If
        Next

        ' Called only after all the columns of the target month are written, so the rebuild and
        ' the outlook see the new values.
        Call create_mortgage_array()
        Call current_outlook()

        'clear values from form

        txt_monthly_bill.Text = ""
        ' Only the bill, deposit and HELOC boxes are emptied; the balance and principal payment
        ' boxes keep their text.
        txt_monthly_deposit.Text = ""
        txt_heloc_rate.Text = ""

        ' The main window is refreshed before the summary form opens and this form closes.
        mdi_main.save_text()  ' cause the revised values to appear in the main window
        mdi_main.open_form(summary)
        Me.Close()

    End Sub

    Private Sub input_data_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub txt_heloc_rate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_heloc_rate.LostFocus
        If txt_heloc_rate.Text <> "" Then
            ' The accepted range is 1 to 20 inclusive, because only values below 1 or above 20 are
            ' rejected. The value is rounded to four decimals before the check, so 20.00004
            ' becomes 20.0000 and passes.
            If IsNumeric(txt_heloc_rate.Text) = True Then
                txt_heloc_rate.Text = FormatNumber(txt_heloc_rate.Text, 4)
                If CDbl(txt_heloc_rate.Text) < 1 Or CDbl(txt_heloc_rate.Text) > 20 Then
                    MsgBox("Please enter a value greater than 1% and less than 20%")
                    txt_heloc_rate.Text = ""
                End If
            Else
                MsgBox("Please enter a numeric value")
                txt_heloc_rate.Text = ""
            End If
        End If
    End Sub

    Private Sub txt_monthly_deposit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_monthly_deposit.LostFocus
        If txt_monthly_deposit.Text <> "" Then
            If IsNumeric(txt_monthly_deposit.Text) = True Then
                ' Rounding to two decimals happens before the range test, so 0.996 becomes 1.00
                ' and is accepted. A value that passes is then shown as currency.
                txt_monthly_deposit.Text = FormatNumber(txt_monthly_deposit.Text, 2)
                If CDbl(txt_monthly_deposit.Text) < 1 Or CDbl(txt_monthly_deposit.Text) > 10000 Then
                    MsgBox("Please enter a value greater than 1 and less than $10,000")
                    txt_monthly_deposit.Text = ""
                End If
                If txt_monthly_deposit.Text <> "" Then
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
            If IsNumeric(txt_monthly_bill.Text) = True Then
                ' Same flow as the deposit check, but with an upper limit of 50,000.
                txt_monthly_bill.Text = FormatNumber(txt_monthly_bill.Text, 2)
                If CDbl(txt_monthly_bill.Text) < 1 Or CDbl(txt_monthly_bill.Text) > 50000 Then
                    MsgBox("Please enter a value greater than 1 and less than $50,000")
                    txt_monthly_bill.Text = ""
                End If
                If txt_monthly_bill.Text <> "" Then
                    txt_monthly_bill.Text = FormatCurrency(txt_monthly_bill.Text)
                End If
            Else
                MsgBox("Please enter a numeric value")
                txt_monthly_bill.Text = ""
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ImportBankStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportBankStatementToolStripMenuItem.Click
        Import_account_statement.Show(Now.Date.AddMonths(-1))
    End Sub

    Private Sub input_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'load display values with user input from mortgage array data

        Dim today_month As Integer


        ' Every row is scanned rather than stopping at the first match. If several rows fall in
        ' the target month, the last one's values end up in the boxes.
        For today_month = 1 To Term * 12

            If DateDiff("M", Now.Date.AddMonths(-1), mortgage(today_month, 2)) = 0 Then
                txt_monthly_deposit.Text = mortgage(today_month, 9)
                txt_monthly_bill.Text = mortgage(today_month, 10)
                ' Turns the stored monthly fraction back into an annual percentage with three
                ' decimals. For example, 0.005 * 12 * 100 shows as "6.000".
                txt_heloc_rate.Text = FormatNumber((mortgage(today_month, 15) * 12 * 100), 3)
                txt_balance.Text = FormatCurrency(mortgage(today_month, 12))
                ' The principal payment controls appear only when the month already has a positive
                ' column 4. Otherwise they keep their design-time visibility.
                If mortgage(today_month, 4) > 0 Then
                    txt_principal_payment.Visible = True
                    lbl_principal_payment.Visible = True
                    rtf_principal_payment.Visible = True
                    txt_principal_payment.Text = FormatCurrency(mortgage(today_month, 4))
                End If
            End If
        Next

        ' Shows the date one month before today, the same month that Load reads and Update writes.
        lbl_today_date.Text = Now.Date.AddMonths(-1)
    End Sub


End Class
