Public Class Payment_Dates

    ''' <summary>
    ''' Lists every month of the plan with a lump payment (column 4 above 0): its date and amount.
    ''' The table is built on Load, because under Mono a form covered by its Dock=Fill grid gets no
    ''' Paint.
    ''' </summary>
    Private Sub Payment_Dates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dates As New DataTable("payment_dates")
        dates.Columns.Add("Payment Date", System.Type.GetType("System.String"))
        dates.Columns.Add("Amount", System.Type.GetType("System.String"))

        For payment As Integer = 1 To (Term * 12)
            If mortgage(payment, 4) > 0 Then
                dates.Rows.Add(mortgage(payment, 2), mortgage(payment, 4))
            End If
        Next
        Me.DataGridView1.DataSource = dates
        Me.DataGridView1.AutoResizeColumns()
    End Sub

    ''' <summary>
    ''' A double-click on a row draws the check for that payment.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
            Check.Show(row.Cells("Amount").Value, row.Cells("Payment Date").Value)
        End If
    End Sub

End Class
