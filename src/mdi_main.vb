' Acts as the MDI container for a mortgage and HELOC planner. On load it attaches the child forms,
' makes sure a data folder exists under My Documents, and enables the display buttons according to
' check_registration. It then either starts the wizard on first run or restores saved state. That
' state lives in shared variables: Directory_path, the mortgage table, the loan and HELOC figures,
' rate and payment. get_main_info and GetFileContents fill them from mydata.ini and table.ini, and
' save_text writes them back in the same pipe-delimited layouts. get_main_info derives rate,
' payment and the HELOC rates, so it runs before the schedule routines, and the exit paths call
' save_text before closing.
Imports Microsoft.Win32
Imports System.IO

Public Class mdi_main

    Private Sub mdi_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The child forms are parented here so that open_form later shows them inside this window;
        ' commit_data, config and alternatives are parented again at the point they are opened.
        summary.MdiParent = Me
        Display_Mortgage_1.MdiParent = Me
        display_heloc_1.MdiParent = Me
        config.MdiParent = Me

        ' Directory_path is the one folder every read and write in this form uses. CreateDirectory
        ' does nothing when the folder already exists, so later OpenText and CreateText calls can
        ' rely on it.
        Directory_path = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\streamlineyourdebt"
        System.IO.Directory.CreateDirectory(Directory_path)

        ' The Boolean from check_registration switches the three display buttons together.
        ' Button1, the summary, is not touched, so it stays usable either way.
        If check_registration() Then
            Button4.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            Button4.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If

        ' is_this_first_run returns -1 or 0, which VB reads as True or False. This branch is taken
        ' whenever the registry flag is not 1, including when the key is missing.
        If is_this_first_run() Then
            open_form(summary)
            ' The summary is shown first and the wizard runs modally on top of it, so Load does
            ' not finish until the wizard closes.
            Wizard.ShowDialog()
        Else
            ' get_main_info runs before create_original_mortgage and current_outlook so that rate,
            ' payment, Term and the HELOC rates are already set when those routines are called.
            get_main_info()
            GetFileContents()
            create_original_mortgage()
            current_outlook()
            check_registration()
            open_form(summary)
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 only when "First Time Run" under the current user's Streamline Mortgage key equals
    ''' 1. Every other case returns -1, including any exception.
    ''' </summary>
    Public Function is_this_first_run() As Integer
        Try
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Microsoft.Win32.Registry.CurrentUser
            ' OpenSubKey returns Nothing for a missing key. The GetValue call then throws, and the
            ' Catch reports that as a first run.
            regKey = regKey.OpenSubKey("Software\Streamline Mortgage")
            Dim Result As Object = regKey.GetValue("First Time Run")
            'Checks To see if the Regitry Entry is 1 then runs the config form
            If (Result = 1) Then
                Return 0
            Else
                Return -1
            End If
        Catch ex As Exception
            If debug = True Then
                MsgBox("Error Code: 4")
            End If
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Same registry lookup pattern for the "admin" value: True only when it equals 1, False when
    ''' it differs, is absent or the lookup throws. Registry paths are case-insensitive, so this
    ''' opens the same key as is_this_first_run.
    ''' </summary>
    Private Function is_this_config()
        Try
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Microsoft.Win32.Registry.CurrentUser
            regKey = regKey.OpenSubKey("SOFTWARE\STREAMLINE MORTGAGE")
            Dim Result As Object = regKey.GetValue("admin")
            'Checks To see if the Regitry Entry is 1
            If (Result = 1) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the mortgage table from table.ini, one line per row starting at row 1, one
    ''' pipe-separated field per column starting at column 1. A missing file leaves the table
    ''' untouched, and each per-field error is caught separately so one bad field does not stop the
    ''' load.
    ''' </summary>
    Public Function GetFileContents()
        Dim rdr As System.IO.StreamReader
        Dim counting_month As Integer = 1
        Dim data() As String = New String(30) {}
        Dim Counting_data As Integer

        Dim Fileline As String
        'This checks to see if the file exists

        If (System.IO.File.Exists(Directory_path & "\table.ini") = False) Then
            'Do nothing
        Else
            'Try opens the file
            Try
                rdr = System.IO.File.OpenText(Directory_path & "\table.ini")
                ' Peek returns -1 at end of stream, so the loop reads every line, blank ones
                ' included.
                While rdr.Peek() <> -1
                    Try
                        Fileline = rdr.ReadLine()
                        data = Fileline.Split("|")
                    Catch ex As Exception
                        If debug = True Then
                            MsgBox("Error Code: 8")
                        End If
                    End Try
                    ' Field k lands in column k+1 of the current row. For example "a||c" splits
                    ' into three fields, filling columns 1 to 3, and column 2, being empty,
                    ' becomes 0 at the next step.
                    For Counting_data = 1 To data.Length
                        Try
                            mortgage(counting_month, Counting_data) = data(Counting_data - 1)
                        Catch ex As Exception
                            If debug = True Then
                                MsgBox("Error Code: 9")
                            End If
                        End Try
                        Try
                            ' Empty fields are stored as 0 rather than an empty string.
                            If data(Counting_data - 1) = "" Then
                                mortgage(counting_month, Counting_data) = 0
                            End If
                            ' Column 2 is treated as a date. A value IsDate rejects, including the
                            ' 0 just stored for an empty field, is replaced with the fixed default
                            ' date.
                            If Counting_data = 2 Then
                                If IsDate(data(Counting_data - 1)) = False Then
                                    mortgage(counting_month, Counting_data) = "1/1/2008"
                                End If
                            End If
                        Catch ex As Exception
                            If debug = True Then
                                MsgBox("Error Code: 1")
                            End If
                        End Try
                    Next
                    ' The row index advances once per line read, so row numbers follow line order
                    ' in the file.
                    counting_month += 1
                End While
                rdr.Close()
            Catch ex As Exception
                If debug = True Then
                    MsgBox("Error Code: 7")
                End If
            End Try
        End If
    End Function

    ''' <summary>
    ''' Loads the loan and HELOC inputs and the summary results from mydata.ini, or seeds them with
    ''' defaults when the file is absent. It then derives the monthly mortgage rate, the payment,
    ''' and the HELOC monthly and daily rates.
    ''' </summary>
    Public Function get_main_info()

        Dim rdr As System.IO.StreamReader
        Dim Fileline As String
        Dim Arrfilelines() As Object

        'Uses default values when there is no ini file with Data
        Try
            ' The defaults are strings formatted the way save_text writes them, so both paths hand
            ' later code the same shapes.
            If (System.IO.File.Exists(Directory_path & "\mydata.ini") = False) Then
                Loan_amount = "$250,000"
                Initial_Heloc_balance = "$0.00"
                Monthly_bills = "$4,000"
                Heloc_limit = "$50,000"
                Heloc_rate = "7"
                Heloc_begin_date = "1/1/2011"
                monthly_deposits = "$4,500"
                House_value = "$300,000"
                Mort_rate = "6.125"
                Term = "30"
                mortgage_start_date = "1 / 1 / 2008"
                Initial_deposit_ratio = "1"
                initial_deposit = "0"
                Reoccurring_deposit_ratio = "1"
                reoccuring_deposit = "0"
                Balance_ratio = "1"
                when_to_deposit = "0"
                total_months = "0"
                months_saved = "0"
                total_additional = "0"
                interest_saved = "0"
                years_saved = "0"
                interest_paid = "$0.00"
                ' The rate and payment step at the end is skipped on this path, so it is done
                ' here from the defaults.
                rate = Mort_rate / 12 / 100
                ' Pmt returns a negative amount for a positive loan, hence the minus. With the
                ' defaults, rate = 6.125 / 12 / 100 ≈ 0.0051042 over 30 × 12 = 360 periods on
                ' 250,000, giving $1,519.03.
                payment = FormatCurrency(Math.Round(-Pmt(rate, (Term * 12), Loan_amount, 0, DueDate.EndOfPeriod), 2), 2)
                monthly_rate = Heloc_rate / 12 / 100
                ' The daily rate stays in percentage points: 7 / 365 ≈ 0.0192. By contrast,
                ' monthly_rate is divided by 100, giving 7 / 12 / 100 ≈ 0.005833.
                heloc_daily_rate = Heloc_rate / 365
                Exit Function
            End If
        Catch ex As Exception
            If debug = True Then
                MsgBox("Error Code: 3")
            End If
        End Try

        'Try to open the config File
        Try
            rdr = System.IO.File.OpenText(Directory_path & "\mydata.ini")
            'Read the information
            'This runs Until all the data is assigned
            While rdr.Peek() <> -1
                'Seperates the values from the names
                Fileline = rdr.ReadLine()
                ' Splitting on "|" gives the label at index 0 and the value at index 1. A labelled
                ' line with no "|" has no index 1, throws, and lands in the Catch.
                Arrfilelines = Split(Fileline, "|") 'ini file has values delimited by |

                'Assigns the values to varibale
                'Each variable above has to be looked for by name and saved appropriately
                Select Case Arrfilelines(0)

                    Case "Loan Amount"
                        Loan_amount = CDbl(Arrfilelines(1))
                    Case "Initial Heloc Balance"
                        Initial_Heloc_balance = CDbl(Arrfilelines(1))
                    Case "Monthly Bills"
                        Monthly_bills = CDbl(Arrfilelines(1))
                    Case "Heloc Limit"
                        Heloc_limit = CDbl(Arrfilelines(1))
                    Case "Heloc Rate"
                        Heloc_rate = CDbl(Arrfilelines(1))
                    Case "Heloc Begin Date"
                        Heloc_begin_date = CDate(Arrfilelines(1))
                    Case "Monthly Deposit"
                        monthly_deposits = CDbl(Arrfilelines(1))
                    Case "House Value"
                        House_value = CDbl(Arrfilelines(1))
                    Case "Mort Rate"
                        Mort_rate = CDbl(Arrfilelines(1))
                    Case "Term"
                        Term = CDbl(Arrfilelines(1))
                    Case "Mortgage Start Date"
                        mortgage_start_date = CDate(Arrfilelines(1))
                    Case "Initial Deposit Ratio"
                        Initial_deposit_ratio = CDbl(Arrfilelines(1))
                    Case "Initial Deposit"
                        initial_deposit = CDbl(Arrfilelines(1))
                    Case "Reoccuring Deposit Ratio"
                        Reoccurring_deposit_ratio = CDbl(Arrfilelines(1))
                    Case "Reoccuring Deposit"
                        reoccuring_deposit = CDbl(Arrfilelines(1))
                    Case "Balance Ratio"
                        Balance_ratio = CInt(Arrfilelines(1))
                    Case "When to Deposit"
                        when_to_deposit = CDbl(Arrfilelines(1))
                    Case "Total Months"
                        total_months = CInt(Arrfilelines(1))
                    Case "Months Saved"
                        months_saved = CDbl(Arrfilelines(1))
                    Case "Total Additional"
                        total_additional = CInt(Arrfilelines(1))
                    Case "Interest Saved"
                        interest_saved = CDbl(Arrfilelines(1))
                    Case "Years Saved"
                        years_saved = CDbl(Arrfilelines(1))
                    Case "Interest Paid"
                        interest_paid = CDbl(Arrfilelines(1))
                End Select
            End While
            'Closes the config File
            rdr.Close()
            ' This is the same derivation as the default path, run only after the whole file has
            ' parsed.
            rate = Mort_rate / 12 / 100
            payment = FormatCurrency(Math.Round(-Pmt(rate, (Term * 12), Loan_amount, 0, DueDate.EndOfPeriod), 2), 2)
            monthly_rate = Heloc_rate / 12 / 100
            heloc_daily_rate = Heloc_rate / 365
        Catch ex As Exception
            ' Any failed conversion ends the whole read. Values read before the bad line keep
            ' their new values, values after it keep their old ones, and the rate and payment step
            ' is skipped. The file is closed, so save_text can write it again.
            If rdr IsNot Nothing Then rdr.Close()
            MsgBox("File is corrupt or does not exist")
        End Try
    End Function
  
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        open_form(summary)
    End Sub

    Private Sub StartupWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartupWizardToolStripMenuItem.Click
        Wizard.ShowDialog()
        save_text()

    End Sub

    ''' <summary>
    ''' Writes the mortgage table to table.ini and the inputs and results to mydata.ini, in the
    ''' layouts GetFileContents and get_main_info read back. CreateText creates each file or
    ''' truncates an existing one before anything is written.
    ''' </summary>
    Public Function save_text()
        Dim table_writer As StreamWriter
        Dim i As Integer
        Dim data_writer As StreamWriter
        table_writer = System.IO.File.CreateText(Directory_path & "\table.ini")
        data_writer = System.IO.File.CreateText(Directory_path & "\mydata.ini")

        With SaveFileDialog1

            'Save the mortgage schedule
            For i = 1 To Term * 12
                ' Sixteen fields per row. Only columns 6 and 7 are currency-formatted, and the
                ' digit count of -1 takes the number of decimals from the regional settings.
                table_writer.WriteLine(mortgage(i, 1) & "|" & mortgage(i, 2) & "|" & mortgage(i, 3) & "|" & mortgage(i, 4) & "|" & mortgage(i, 5) & "|" & FormatCurrency(mortgage(i, 6), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "|" & FormatCurrency(mortgage(i, 7), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "|" & mortgage(i, 8) & "|" & mortgage(i, 9) & "|" & mortgage(i, 10) & "|" & mortgage(i, 11) & "|" & mortgage(i, 12) & "|" & mortgage(i, 13) & "|" & mortgage(i, 14) & "|" & mortgage(i, 15) & "|" & mortgage(i, 16))
            Next
            table_writer.Close()

            'Save the data table to mydata.ini
            data_writer.WriteLine("Loan Amount" & "|" & FormatCurrency(Loan_amount, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Initial Heloc Balance" & "|" & FormatCurrency(Initial_Heloc_balance, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Monthly Bills" & "|" & FormatCurrency(Monthly_bills, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Heloc Limit" & "|" & FormatCurrency(Heloc_limit, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Heloc Rate" & "|" & FormatNumber(Heloc_rate, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Heloc Begin Date" & "|" & FormatDateTime(Heloc_begin_date, DateFormat.GeneralDate))
            data_writer.WriteLine("Monthly Deposit" & "|" & FormatCurrency(monthly_deposits, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("House Value" & "|" & FormatCurrency(House_value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            ' The mortgage rate is written unformatted, so a value such as 6.125 keeps all its
            ' decimals.
            data_writer.WriteLine("Mort Rate" & "|" & Mort_rate)
            data_writer.WriteLine("Term" & "|" & FormatNumber(Term, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.WriteLine("Mortgage Start Date" & "|" & FormatDateTime(mortgage_start_date, DateFormat.GeneralDate))
            data_writer.WriteLine("Initial Deposit Ratio" & "|" & Initial_deposit_ratio)
            data_writer.WriteLine("Initial Deposit" & "|" & initial_deposit)
            data_writer.WriteLine("Reoccuring Deposit Ratio" & "|" & Reoccurring_deposit_ratio)
            data_writer.WriteLine("Reoccuring Deposit" & "|" & reoccuring_deposit)
            data_writer.WriteLine("Balance Ratio" & "|" & Balance_ratio)
            data_writer.WriteLine("When to Deposit" & "|" & when_to_deposit)
            data_writer.WriteLine("Total Months" & "|" & total_months)
            data_writer.WriteLine("Months Saved" & "|" & months_saved)
            data_writer.WriteLine("Total Additional" & "|" & total_additional)
            data_writer.WriteLine("Interest Saved" & "|" & interest_saved)
            data_writer.WriteLine("Years Saved" & "|" & years_saved)
            data_writer.WriteLine("Interest Paid" & "|" & FormatCurrency(interest_paid, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            data_writer.Close()
        End With
    End Function

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Saving comes before Close so the current figures reach disk while the shared state is
        ' still loaded.
        save_text()
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        save_text()
        Me.Close()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetFileContents()
        get_main_info()
        current_outlook()
        create_original_mortgage()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        save_text()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        open_form(display_heloc_1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' commit_data is not parented in Load, so it is attached here before open_form maximizes
        ' it inside this window.
        commit_data.MdiParent = Me
        open_form(commit_data)
    End Sub

    ''' <summary>
    ''' Maximized is set before Show, so the child fills the MDI client area. BringToFront also
    ''' raises a child that is already open. Activate comes first: under Mono a child that is not
    ''' active when it is maximized keeps a title-bar size.
    ''' </summary>
    Public Function open_form(ByVal form_name As Form)
        form_name.Activate()
        form_name.WindowState = FormWindowState.Maximized
        form_name.BringToFront()
        form_name.Show()
        form_name.Refresh()
    End Function

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Check.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim reg_code As String
        Dim name As String

        Dim registry_code As Object
        Dim regKey As Microsoft.Win32.RegistryKey

        name = "owner@vendor.example"
        reg_code = name & "john_doe"
        ' GetHashCode returns an Integer. Assigning it to the String stores its decimal text,
        ' which the message then shows beside the stored "Registration" value.
        reg_code = reg_code.GetHashCode
        regKey = Microsoft.Win32.Registry.CurrentUser
        regKey = regKey.OpenSubKey("SOFTWARE\STREAMLINE")
        registry_code = regKey.GetValue("Registration")
        MsgBox("New Hash = " & reg_code & " --- Registry Hash = " & registry_code)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'create the reg code
        Dim reg_code As String 'will write the key
        Dim name As String
        Dim regSet As Boolean 'tells if the registry is set

        name = "owner@vendor.example"
        reg_code = name & "owner"
        reg_code = reg_code.GetHashCode

        ' The hash text is stored as "Registration" under the current user's Streamline Mortgage
        ' key, and regSet receives the Boolean WriteToRegistry returns.
        regSet = variables.WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "Registration", reg_code)
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        registration.Show()
    End Sub

    Private Sub CommitDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        commit_data.Show()
    End Sub

    Private Sub UserManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManualToolStripMenuItem.Click
        ' The document name is relative, so it is looked up in the process's current working
        ' directory.
        Process.Start("Streamline_Your_Debt.doc")
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        open_form(Display_Mortgage_1)
    End Sub

    ''' <summary>
    ''' config is re-parented before opening, which has no effect when Load has already set the same
    ''' parent.
    ''' </summary>
    Private Sub ConfigureAdvancedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureAdvancedToolStripMenuItem.Click
        config.MdiParent = Me
        open_form(config)
    End Sub

    Private Sub btn_alternative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_alternative.Click

        'Update all the information
        current_outlook()
        create_additional_payment_mortgage()
        ' The yearly percentage is spread over 26 periods. For example, 6.125 / 26 / 100 =
        ' 0.0023557692…, which rounds to 0.00235577 at eight places.
        bi_Weekly_rate = Math.Round(Mort_rate / 26 / 100, 8)
        create_bi_weekly_mortgage()
        alternatives.MdiParent = Me
        open_form(alternatives)

    End Sub

End Class
