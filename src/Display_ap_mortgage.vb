''' <summary>
''' Shows the schedule that includes extra payments, held in variables.additional_payment_mortgage,
''' in DataGridView2. It uses the same seven-column layout and the same array columns 1 to 7 as the
''' standard monthly schedule, so the two grids can be compared line by line. The Load handler runs
''' the Paint handler once to fill the grid. After that, every repaint builds a new table from the
''' array and rebinds it, so the grid follows later changes to the array.
''' </summary>
Public Class Display_ap_mortgage
    Private Sub Display_ap_mortgage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono no Paint reaches a form that its Dock=Fill grid covers, so the rows are
        ' built once here as well.
        Display_ap_mortgage_Paint(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The handler ignores e, which is why the Load handler can call it with Nothing.
    ''' </summary>
    Private Sub Display_ap_mortgage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim ap_mortgage As New DataTable("ap_mortgage")

        Dim column3 As DataColumn
        Dim column4 As DataColumn
        Dim column5 As DataColumn
        Dim column7 As DataColumn
        Dim row As DataRow
        Dim payment As Integer
        payment = 0
        Dim column0 As DataColumn
        ' The columns are String, so values from the array show exactly as their text conversion.
        ' The order of the Add calls (Number, Payment Date, Payment Amount, Extra Payment,
        ' Interest Payment, Principal Payment, Balance) sets the grid's column order.
        column0 = New DataColumn("Number")
        column0.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column0)
        Dim column2 As DataColumn
        column2 = New DataColumn("Payment Date")
        column2.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column2)

        Dim column1 As DataColumn
        column1 = New DataColumn("Payment Amount")
        column1.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column1)

        column3 = New DataColumn("Extra Payment")
        column3.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column3)

        column4 = New DataColumn("Interest Payment")
        column4.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column4)

        column7 = New DataColumn("Principal Payment")
        column7.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column7)

        column5 = New DataColumn("Balance")
        column5.DataType = System.Type.GetType("System.String")
        ap_mortgage.Columns.Add(column5)

        ' The row count is Term*12, the same as the standard schedule. Months after the balance
        ' would reach zero still get a row, holding whatever the array has at that index. The
        ' first index of additional_payment_mortgage must therefore run from 1 to at least
        ' Term*12.
        For payment = 1 To (variables.Term * 12)
            row = ap_mortgage.NewRow()
            ' Array columns 1 to 7 map to the headers in order, the same mapping the standard
            ' schedule uses.
            row.Item("Number") = variables.additional_payment_mortgage(payment, 1)
            row.Item("Payment Date") = variables.additional_payment_mortgage(payment, 2)
            row.Item("Payment Amount") = variables.additional_payment_mortgage(payment, 3)
            row.Item("Extra Payment") = variables.additional_payment_mortgage(payment, 4)
            row.Item("Interest Payment") = variables.additional_payment_mortgage(payment, 5)
            row.Item("Principal Payment") = variables.additional_payment_mortgage(payment, 6)
            row.Item("Balance") = variables.additional_payment_mortgage(payment, 7)
            ap_mortgage.Rows.Add(row)

        Next

        Dim ds As New DataSet()
        ds.Tables.Add(ap_mortgage)
        ' This form binds to DataGridView2, not DataGridView1, so a designer change to the grid's
        ' name has to be made here as well.
        Me.DataGridView2.DataSource = ap_mortgage

    End Sub
End Class
