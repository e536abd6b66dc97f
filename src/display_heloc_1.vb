''' <summary>
''' Shows a different view of the same variables.mortgage array used by the standard monthly
''' schedule: deposits, bills, amounts sent, rate, interest and balance for each month. The Paint
''' handler builds an eight-column text table, reads array columns 2, 4, 9, 10, 11, 12, 13 and 15
''' for each of the Term*12 months, and turns the stored rate into a yearly percentage string. It
''' then binds the table to DataGridView1 and sizes the columns. The Load handler runs the Paint
''' handler once, and each repaint rebuilds the grid from the array's current values.
''' </summary>
Public Class display_heloc_1

    
    Private Sub display_heloc_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono no Paint reaches a form that its Dock=Fill grid covers, so the rows are
        ' built once here as well.
        display_heloc_1_Paint(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The handler does not read e, so the Load handler can call it with Nothing.
    ''' </summary>
    Private Sub display_heloc_1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim mortgage As New DataTable("mortgage")

        Dim column As DataColumn
        Dim column3 As DataColumn
        Dim column4 As DataColumn
        Dim column5 As DataColumn
        Dim row As DataRow
        Dim payment As Integer
        payment = 0

        Dim column3_2 As DataColumn
        ' Every column is String. Their display order is Payment Date, Monthly Deposit, Monthly
        ' Bills, Principal Payment, Extra Sent, Interest Rate, Interest Payment, Balance, which is
        ' set by the order of these Add calls.
        column3_2 = New DataColumn("Payment Date")
        column3_2.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column3_2)

        Dim column4_2 As DataColumn
        column4_2 = New DataColumn("Monthly Deposit")
        column4_2.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column4_2)

        Dim column2_2 As DataColumn
        column2_2 = New DataColumn("Monthly Bills")
        column2_2.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column2_2)

        Dim column9_2 As DataColumn
        column9_2 = New DataColumn("Principal Payment")
        column9_2.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column9_2)

        column = New DataColumn("Extra Sent")
        column.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column)

        column5 = New DataColumn("Interest Rate")
        column5.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column5)

        column4 = New DataColumn("Interest Payment")
        column4.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column4)

        column3 = New DataColumn("Balance")
        column3.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column3)

        ' There is one row per month, from 1 to Term*12. The array must be filled to column 15 for
        ' every one of those months, because the rate column is computed from column 15 rather
        ' than copied.
        For payment = 1 To (variables.Term * 12)
            row = mortgage.NewRow()
            row.Item("Payment Date") = variables.mortgage(payment, 2)
            row.Item("Monthly Deposit") = variables.mortgage(payment, 9)
            row.Item("Monthly Bills") = variables.mortgage(payment, 10)
            ' The Principal Payment header takes array column 4, and the Balance header takes
            ' column 12 rather than column 7.
            row.Item("Principal Payment") = variables.mortgage(payment, 4)
            row.Item("Extra Sent") = variables.mortgage(payment, 11)
            ' The stored value is multiplied by 100 and by 12, then shown with three decimals and
            ' a percent sign. For example, 0.005 becomes 0.005*100*12 = 6, which shows as 6.000%.
            row.Item("Interest Rate") = FormatNumber(variables.mortgage(payment, 15) * 100 * 12, 3) & "%"
            row.Item("Interest Payment") = variables.mortgage(payment, 13)
            row.Item("Balance") = variables.mortgage(payment, 12)

            mortgage.Rows.Add(row)

        Next
        Dim ds As New DataSet()
        ds.Tables.Add(mortgage)
        Me.DataGridView1.DataSource = mortgage
        ' The columns are resized to fit their contents after binding, so the computed rate text
        ' and the other values are not cut off. This resize runs again on every repaint.
        Me.DataGridView1.AutoResizeColumns()


    End Sub
End Class
