''' <summary>
''' Shows the standard monthly payment schedule held in variables.mortgage as a grid. The Paint
''' handler builds a new DataTable of seven text columns, fills one row per month from columns 1 to
''' 7 of that array, and binds it to DataGridView1. The Load handler calls the Paint handler once so
''' the grid has rows before any repaint. Paint runs on every repaint, so each time the table is
''' rebuilt from the array and rebound, and the grid shows the array's current values.
''' </summary>
Public Class Display_Mortgage_1

  
    Private Sub Display_Mortgage_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono no Paint reaches a form that its Dock=Fill grid covers, so the rows are
        ' built once here as well.
        Display_Mortgage_1_Paint(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The handler never reads e, so the Load handler can pass Nothing for it.
    ''' </summary>
    Private Sub Display_Mortgage_1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim mortgage As New DataTable("mortgage")

        Dim column3 As DataColumn
        Dim column4 As DataColumn
        Dim column5 As DataColumn
        Dim column7 As DataColumn
        Dim row As DataRow
        Dim payment As Integer
        payment = 0
        Dim column0 As DataColumn
        ' Every column is String, so each array value is stored as text in its cell. The table's
        ' column order comes from the order of the Add calls, not from the variable names: column7
        ' holds Principal Payment and column5 holds Balance.
        column0 = New DataColumn("Number")
        column0.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column0)
        Dim column2 As DataColumn
        column2 = New DataColumn("Payment Date")
        column2.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column2)

        Dim column1 As DataColumn
        column1 = New DataColumn("Payment Amount")
        column1.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column1)

        column3 = New DataColumn("Extra Payment")
        column3.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column3)

        column4 = New DataColumn("Interest Payment")
        column4.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column4)

        column7 = New DataColumn("Principal Payment")
        column7.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column7)

        column5 = New DataColumn("Balance")
        column5.DataType = System.Type.GetType("System.String")
        mortgage.Columns.Add(column5)

        ' There is one row per month, from 1 to Term*12, so the array's first index must start at
        ' 1 and reach Term*12. For example, a Term of 20 gives 240 rows, and a Term of 0 leaves a
        ' table with headers and no rows.
        For payment = 1 To (variables.Term * 12)
            row = mortgage.NewRow()
            row.Item("Number") = variables.mortgage(payment, 1)
            row.Item("Payment Date") = variables.mortgage(payment, 2)
            row.Item("Payment Amount") = variables.mortgage(payment, 3)
            row.Item("Extra Payment") = variables.mortgage(payment, 4)
            row.Item("Interest Payment") = variables.mortgage(payment, 5)
            row.Item("Principal Payment") = variables.mortgage(payment, 6)
            row.Item("Balance") = variables.mortgage(payment, 7)
            mortgage.Rows.Add(row)

        Next
        Dim ds As New DataSet()
        ds.Tables.Add(mortgage)
        ' Binding the new table replaces the table bound by the previous paint.
        Me.DataGridView1.DataSource = mortgage


    End Sub


End Class
