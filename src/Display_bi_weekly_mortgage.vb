''' <summary>
''' Shows the bi-weekly schedule held in variables.bi_weekly_payment_mortgage in DataGridView2. The
''' Paint handler builds a new seven-column text table with the same headers as the monthly
''' schedules and fills one row per bi-weekly payment from array columns 1 to 7. The Load handler
''' runs the Paint handler once so rows appear at startup. Later repaints rebuild the table and
''' rebind it, so the grid shows the array as it stands at each repaint.
''' </summary>
Public Class Display_bi_weekly_mortgage

    Private Sub Display_bi_weekly_mortgage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono no Paint reaches a form that its Dock=Fill grid covers, so the rows are
        ' built once here as well.
        Display_bi_weekly_mortgage_Paint(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The handler never reads e, so the Nothing passed in by the Load handler is harmless.
    ''' </summary>
    Private Sub Display_bi_weekly_mortgage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim bi_weekly_mortgage As New DataTable("bi_weekly_mortgage")

        Dim column3 As DataColumn
        Dim column4 As DataColumn
        Dim column5 As DataColumn
        Dim column7 As DataColumn
        Dim row As DataRow
        Dim payment As Integer
        payment = 0
        Dim column0 As DataColumn
        ' All seven columns hold text. Their order in the grid follows the Add calls, not the
        ' numbered variable names.
        column0 = New DataColumn("Number")
        column0.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column0)
        Dim column2 As DataColumn
        column2 = New DataColumn("Payment Date")
        column2.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column2)

        Dim column1 As DataColumn
        column1 = New DataColumn("Payment Amount")
        column1.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column1)

        column3 = New DataColumn("Extra Payment")
        column3.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column3)

        column4 = New DataColumn("Interest Payment")
        column4.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column4)

        column7 = New DataColumn("Principal Payment")
        column7.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column7)

        column5 = New DataColumn("Balance")
        column5.DataType = System.Type.GetType("System.String")
        bi_weekly_mortgage.Columns.Add(column5)
        ' The row count is Term*26, one row per payment at 26 payments a year, rather than the
        ' Term*12 rows of the monthly forms. For example, a Term of 30 gives 780 rows. The array's
        ' first index must run from 1 to at least Term*26, and a Term of 0 leaves only the
        ' headers.
        For payment = 1 To (variables.Term * 26)
            row = bi_weekly_mortgage.NewRow()
            ' Each array column from 1 to 7 feeds the header in the same position, matching the
            ' monthly forms' layout.
            row.Item("Number") = variables.bi_weekly_payment_mortgage(payment, 1)
            row.Item("Payment Date") = variables.bi_weekly_payment_mortgage(payment, 2)
            row.Item("Payment Amount") = variables.bi_weekly_payment_mortgage(payment, 3)
            row.Item("Extra Payment") = variables.bi_weekly_payment_mortgage(payment, 4)
            row.Item("Interest Payment") = variables.bi_weekly_payment_mortgage(payment, 5)
            row.Item("Principal Payment") = variables.bi_weekly_payment_mortgage(payment, 6)
            row.Item("Balance") = variables.bi_weekly_payment_mortgage(payment, 7)
            bi_weekly_mortgage.Rows.Add(row)

        Next
        Dim ds As New DataSet()
        ds.Tables.Add(bi_weekly_mortgage)
        ' The new table replaces whatever the previous paint bound to DataGridView2.
        Me.DataGridView2.DataSource = bi_weekly_mortgage

    End Sub


End Class
