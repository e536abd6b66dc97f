''' <summary>
''' Shows the interest, months and years saved by extra monthly and by bi-weekly payments, all read
''' from shared values in variables, and opens the matching schedule forms. Each repaint refreshes
''' these labels and the two payoff dates.
''' </summary>
Public Class alternatives

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Display_ap_mortgage.Show()
    End Sub

    ''' <summary>
    ''' This runs on every repaint. If no schedule row drops to zero or below, the payoff label
    ''' keeps its earlier text.
    ''' </summary>
    Private Sub alternatives_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        lbl_interest_saved.Text = FormatCurrency(variables.ap_interest_saved)
        lbl_months_saved.Text = FormatNumber(variables.ap_months_saved)
        lbl_years_saved.Text = FormatNumber(variables.ap_years_saved)

        lbl_bi_weekly_int_saved.Text = FormatCurrency(variables.bi_weekly_interest_saved)
        lbl_bi_weekly_months_saved.Text = FormatNumber(variables.bi_weekly_months_saved)
        lbl_bi_weekly_years_saved.Text = FormatNumber(variables.bi_Weekly_years_saved)

        'Get additional payment payoff date
        Dim i As Integer = 0
        ' There is one row per month, starting at index 1, so a 30-year term scans rows 1 to 360.
        For i = 1 To variables.Term * 12

            If variables.additional_payment_mortgage(i, 7) <= 0 Then
                lbl_payoff_date.Text = variables.additional_payment_mortgage(i, 2)
                Exit For
            End If

        Next

        'Get Bi-Weekly payment payoff date
        i = 0
        ' There are 26 payments a year, so a 30-year term scans rows 1 to 780.
        For i = 1 To variables.Term * 26

            If variables.bi_weekly_payment_mortgage(i, 7) <= 0 Then
                lbl_bi_weekly_payoff_date.Text = variables.bi_weekly_payment_mortgage(i, 2)
                Exit For
            End If

        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Display_bi_weekly_mortgage.Show()
    End Sub
End Class
