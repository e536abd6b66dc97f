Imports System.IO

Public Class Import_account_statement

    ''' <summary>
    ''' Only rows 1 to 300 are read. Column 1 holds the date, 3 the withdrawal, 4 the deposit and 6
    ''' the memo.
    ''' </summary>
    Public checking_account(300, 12) As String ' rows are transactions, columns date,amount, description
    Dim current_date As Date

    ''' <summary>
    ''' The month must be stored before the form is used, because the import keeps only transactions
    ''' from that month.
    ''' </summary>
    Public Overloads Sub Show(ByVal date_to_import As Date)
        ' Display the real statement in import csv format.
        current_date = date_to_import
        MyBase.Show()
    End Sub

    Private Function create_data()
        ' Create a table for the Dataset.
        Dim table As New DataTable("Account")

        Dim dateCol As New DataColumn("Date")
        dateCol.DataType = Type.GetType("System.String")
        table.Columns.Add(dateCol)

        Dim debit As New DataColumn("Debit")
        debit.DataType = Type.GetType("System.String")
        table.Columns.Add(debit)

        Dim credit As New DataColumn("Credit")
        credit.DataType = Type.GetType("System.String")
        table.Columns.Add(credit)

        Dim memoCol As New DataColumn("Memo")
        memoCol.DataType = Type.GetType("System.String")
        table.Columns.Add(memoCol)

        Dim i As Integer = 1
        For i = 1 To 300
            Dim newRow As DataRow = table.NewRow()
            newRow("Date") = checking_account(i, 1)
            newRow("Debit") = checking_account(i, 3)
            newRow("Credit") = checking_account(i, 4)
            newRow("Memo") = checking_account(i, 6)
            table.Rows.Add(newRow)
        Next

        ' Create a dataset and add the table.
        Dim accountSet As New DataSet()
        accountSet.Tables.Add(table)

        ' Bind to control.

        Me.DataGridView1.DataSource = table

        Me.DataGridView1.AutoResizeColumns()


    End Function
    Public Function calculate_total_debits() As Decimal
        ' Sums the withdrawals imported
        Dim count As Integer = 0
        count = 1
        Dim Total As Decimal

        While count <= 300
            ' Unfilled rows are empty strings and add nothing to the sum.
            If checking_account(count, 3) <> "" Then
                Total = Total + CDec(checking_account(count, 3))
            End If
            count = count + 1
        End While

        lbl_total_debits.Text = Total
        Return Total

    End Function

    Public Function calculate_total_credits() As Decimal
        ' Sums the deposits imported
        Dim count As Integer = 0
        count = 1
        Dim Total As Decimal

        While count <= 300
            If checking_account(count, 4) <> "" Then
                Total = Total + CDec(checking_account(count, 4))
            End If
            count = count + 1
        End While

        lbl_total_deposits.Text = Total
        Return Total

    End Function

    Public Function get_total()

        Dim Credits As Decimal = calculate_total_credits()
        Dim Debits As Decimal = calculate_total_debits()

        ' Net total is deposits minus withdrawals. It is shown red when negative and blue when
        ' zero or more.
        lbl_total.Text = Credits - Debits

        If (lbl_total.Text) < 0 Then
            lbl_total.ForeColor = Color.Red
        End If

        If (lbl_total.Text) >= 0 Then
            lbl_total.ForeColor = Color.Blue
        End If

    End Function
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        With OpenFileDialog1
            .Filter = "QIF File (*.qif)|*.qif"

            .FilterIndex = 1

            .FileName = ""

            .Title = "Select a .qif file to import..."

            .CheckFileExists = True

            .CheckPathExists = True

            .ValidateNames = True

            .DereferenceLinks = True

            .InitialDirectory = "c:\"

            .ShowDialog(Me)

            If .FileName = "" Then

                txt_import_file.Text = ""
                Button3.Enabled = False


            Else

                txt_import_file.Text = .FileName
                ' Update is enabled only once a file has been chosen.
                Button3.Enabled = True
                import_qif()

            End If

        End With

    End Sub

    Private Function import_qif()
        ' Read in the qif file given in the filename and create account statement.

        Dim previous_balance As Decimal
        previous_balance = get_starting_balance()

        ' Open the qif file.
        Dim chk_account As StreamReader
        chk_account = File.OpenText(txt_import_file.Text)

        ' Create a variable to scan through the file.
        Dim s As String

        ' Variables for transaction.
        Dim Amount As String
        Dim transaction_date As Date
        Dim payee As String
        Dim control As Char
        Dim counter As Integer = 1
        ' A new import replaces the rows of an earlier one.
        Array.Clear(checking_account, 0, checking_account.Length)
        ' The first line of a QIF file is its header, so it is read and dropped before the records
        ' are scanned.
        s = chk_account.ReadLine()
        Try
            Do While chk_account.Peek() <> -1
                s = Trim(chk_account.ReadLine())
                ' Blank lines are skipped, and the end of the file also ends the last record.
                If s = "" Then Continue Do
                ' Each record ends with a "^" line. D carries the date, P the payee text and T the
                ' amount. A field missing from a record keeps the value from the previous record.
                While s <> "^"
                    control = s.PadRight(1).Chars(0)
                    Select Case control
                        Case "D"
                            transaction_date = CDate(s.Substring(1))

                        Case "P"
                            payee = s.Substring(1)

                        Case "T"
                            Amount = s.Substring(1)

                    End Select
                    s = Trim(If(chk_account.ReadLine(), "^"))
                End While

                ' CHECK IF THE DATE IS GOOD AND FILL SPREADSHEET.
                ' If the month of import_date = current date then insert the line.
                Dim num_mths As Double = DateDiff("M", transaction_date, current_date)

                If num_mths = 0 Then

                    checking_account(counter, 1) = transaction_date
                    checking_account(counter, 6) = payee
                    ' Zero and positive amounts are deposits. Negative ones go to the withdrawal
                    ' column with the minus sign removed, so "-45.20" is stored as 45.20.
                    If CDbl(Amount) >= 0 Then
                        checking_account(counter, 4) = CDec(Amount)
                    Else
                        checking_account(counter, 3) = CDec(Amount.Substring(1))
                    End If

                    counter += 1
                End If

            Loop
        Catch ex As Exception
            ' An unreadable date or amount, or more than 300 transactions, stops the import; the
            ' partial totals are not offered for Update.
            MsgBox("The statement could not be imported: " & ex.Message)
            Button3.Enabled = False
        End Try
        chk_account.Close()
        create_data()
        get_total()
        ' Current balance is the starting balance plus the net total. For example, 1000 + (500 -
        ' 200) = 1300.
        lbl_current_balance.Text = Convert.ToDouble(previous_balance) + lbl_total.Text

    End Function
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Update Commit Data Form
        commit_data.txt_monthly_deposit.Text = lbl_total_deposits.Text
        commit_data.txt_monthly_bill.Text = lbl_total_debits.Text
        commit_data.txt_balance.Text = lbl_current_balance.Text
        Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Close Button
        Close()
    End Sub

    Private Function get_starting_balance()
        ' Check what time period for the statement. If equal to current date, the return the current balance of the HELOC amortization table. Else find the previous balance point in the mortgage and return it.
        Dim num_mths As Double = DateDiff("M", current_date, Heloc_begin_date)
        ' The month the HELOC begins has no earlier schedule row, so the initial balance is used.
        If num_mths = 0 Then
            Return Initial_Heloc_balance
        End If

        Dim i As Integer
        For i = 1 To (Term * 12)
            ' The balance to start from is column 12 of the row before the schedule row whose date
            ' falls in this month.
            num_mths = DateDiff("M", current_date, mortgage(i, 2))
            If num_mths = 0 Then
                ' found where to start import statement.
                Return mortgage(i - 1, 12)
            End If
        Next

    End Function

End Class
