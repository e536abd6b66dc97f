<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.tab_1 = New System.Windows.Forms.TabPage
        Me.txt_mortgage_date = New System.Windows.Forms.DateTimePicker
        Me.txt_house_value = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_length = New System.Windows.Forms.TextBox
        Me.txt_rate = New System.Windows.Forms.TextBox
        Me.txt_loan_value = New System.Windows.Forms.TextBox
        Me.tab_2 = New System.Windows.Forms.TabPage
        Me.txt_HELOC_Date = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_Initial_HELOC_Bal = New System.Windows.Forms.TextBox
        Me.txt_HELOC_Interest_Rate = New System.Windows.Forms.TextBox
        Me.txt_HELOC_max = New System.Windows.Forms.TextBox
        Me.tab_3 = New System.Windows.Forms.TabPage
        Me.txt_Monthly_Bills = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_Monthly_deposit = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.rad_optimize_interest = New System.Windows.Forms.RadioButton
        Me.rad_optimize_months = New System.Windows.Forms.RadioButton
        Me.TabControl.SuspendLayout()
        Me.tab_1.SuspendLayout()
        Me.tab_2.SuspendLayout()
        Me.tab_3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(329, 389)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 12
        Me.OK_Button.Text = "Optimize"
        Me.ToolTip1.SetToolTip(Me.OK_Button, "Click this button when done." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The program will optimize itself and display" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the results.")
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(401, 389)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 13
        Me.Cancel_Button.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Cancel_Button, "Cancel this wizard.")
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tab_1)
        Me.TabControl.Controls.Add(Me.tab_2)
        Me.TabControl.Controls.Add(Me.tab_3)
        Me.TabControl.Location = New System.Drawing.Point(7, 12)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(465, 319)
        Me.TabControl.TabIndex = 1
        '
        'tab_1
        '
        Me.tab_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_1.Controls.Add(Me.txt_mortgage_date)
        Me.tab_1.Controls.Add(Me.txt_house_value)
        Me.tab_1.Controls.Add(Me.Label5)
        Me.tab_1.Controls.Add(Me.Label4)
        Me.tab_1.Controls.Add(Me.Label3)
        Me.tab_1.Controls.Add(Me.Label2)
        Me.tab_1.Controls.Add(Me.Label1)
        Me.tab_1.Controls.Add(Me.txt_length)
        Me.tab_1.Controls.Add(Me.txt_rate)
        Me.tab_1.Controls.Add(Me.txt_loan_value)
        Me.tab_1.ForeColor = System.Drawing.Color.Black
        Me.tab_1.Location = New System.Drawing.Point(4, 22)
        Me.tab_1.Name = "tab_1"
        Me.tab_1.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_1.Size = New System.Drawing.Size(457, 293)
        Me.tab_1.TabIndex = 0
        Me.tab_1.Text = "Input Home Info"
        '
        'txt_mortgage_date
        '
        Me.txt_mortgage_date.Location = New System.Drawing.Point(15, 132)
        Me.txt_mortgage_date.Name = "txt_mortgage_date"
        Me.txt_mortgage_date.Size = New System.Drawing.Size(200, 20)
        Me.txt_mortgage_date.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_mortgage_date, "Select the Date of the first payment of your first mortgage.")
        '
        'txt_house_value
        '
        Me.txt_house_value.Location = New System.Drawing.Point(15, 24)
        Me.txt_house_value.Name = "txt_house_value"
        Me.txt_house_value.Size = New System.Drawing.Size(100, 20)
        Me.txt_house_value.TabIndex = 1
        Me.txt_house_value.Text = "300,000"
        Me.ToolTip1.SetToolTip(Me.txt_house_value, "Enter the Estimated value of your house." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Currently this has no bearing on the caculation" & _
                "s, but it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "may in future version....")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(241, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "First Mortgage Payment Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(133, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "House Value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(133, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Loan Length (Years)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(133, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Interest Rate"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(133, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Loan Value"
        '
        'txt_length
        '
        Me.txt_length.Location = New System.Drawing.Point(15, 102)
        Me.txt_length.Name = "txt_length"
        Me.txt_length.Size = New System.Drawing.Size(100, 20)
        Me.txt_length.TabIndex = 4
        Me.txt_length.Text = "30"
        '
        'txt_rate
        '
        Me.txt_rate.Location = New System.Drawing.Point(15, 76)
        Me.txt_rate.Name = "txt_rate"
        Me.txt_rate.Size = New System.Drawing.Size(100, 20)
        Me.txt_rate.TabIndex = 3
        Me.txt_rate.Text = "6.125"
        Me.ToolTip1.SetToolTip(Me.txt_rate, "Enter the interest rate for your first mortgage.")
        '
        'txt_loan_value
        '
        Me.txt_loan_value.Location = New System.Drawing.Point(15, 50)
        Me.txt_loan_value.Name = "txt_loan_value"
        Me.txt_loan_value.Size = New System.Drawing.Size(100, 20)
        Me.txt_loan_value.TabIndex = 2
        Me.txt_loan_value.Text = "250,000"
        Me.ToolTip1.SetToolTip(Me.txt_loan_value, "Enter the Original Loan Value of your first mortgage.")
        '
        'tab_2
        '
        Me.tab_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_2.Controls.Add(Me.txt_HELOC_Date)
        Me.tab_2.Controls.Add(Me.Label10)
        Me.tab_2.Controls.Add(Me.Label9)
        Me.tab_2.Controls.Add(Me.Label8)
        Me.tab_2.Controls.Add(Me.Label6)
        Me.tab_2.Controls.Add(Me.txt_Initial_HELOC_Bal)
        Me.tab_2.Controls.Add(Me.txt_HELOC_Interest_Rate)
        Me.tab_2.Controls.Add(Me.txt_HELOC_max)
        Me.tab_2.Location = New System.Drawing.Point(4, 22)
        Me.tab_2.Name = "tab_2"
        Me.tab_2.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_2.Size = New System.Drawing.Size(457, 293)
        Me.tab_2.TabIndex = 1
        Me.tab_2.Text = "Input HELOC Input"
        '
        'txt_HELOC_Date
        '
        Me.txt_HELOC_Date.Location = New System.Drawing.Point(22, 121)
        Me.txt_HELOC_Date.Name = "txt_HELOC_Date"
        Me.txt_HELOC_Date.Size = New System.Drawing.Size(200, 20)
        Me.txt_HELOC_Date.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txt_HELOC_Date, "This is the first month that you want this program to start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculations. Usually selecting tod" & _
                "ay's date is a good start.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(243, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Initial HELOC Start Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(140, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "HELOC Interest Rate"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(140, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Heloc Amount Max"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(140, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Initial HELOC Balance"
        '
        'txt_Initial_HELOC_Bal
        '
        Me.txt_Initial_HELOC_Bal.Location = New System.Drawing.Point(22, 91)
        Me.txt_Initial_HELOC_Bal.Name = "txt_Initial_HELOC_Bal"
        Me.txt_Initial_HELOC_Bal.Size = New System.Drawing.Size(100, 20)
        Me.txt_Initial_HELOC_Bal.TabIndex = 8
        Me.txt_Initial_HELOC_Bal.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txt_Initial_HELOC_Bal, "Do you have an existing balance on this line of credit?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If so, enter it here.")
        '
        'txt_HELOC_Interest_Rate
        '
        Me.txt_HELOC_Interest_Rate.Location = New System.Drawing.Point(22, 62)
        Me.txt_HELOC_Interest_Rate.Name = "txt_HELOC_Interest_Rate"
        Me.txt_HELOC_Interest_Rate.Size = New System.Drawing.Size(100, 20)
        Me.txt_HELOC_Interest_Rate.TabIndex = 7
        Me.txt_HELOC_Interest_Rate.Text = "7"
        Me.ToolTip1.SetToolTip(Me.txt_HELOC_Interest_Rate, "Enter the interest rate of this Line of Credit.")
        '
        'txt_HELOC_max
        '
        Me.txt_HELOC_max.Location = New System.Drawing.Point(22, 35)
        Me.txt_HELOC_max.Name = "txt_HELOC_max"
        Me.txt_HELOC_max.Size = New System.Drawing.Size(100, 20)
        Me.txt_HELOC_max.TabIndex = 6
        Me.txt_HELOC_max.Text = "50,000"
        Me.ToolTip1.SetToolTip(Me.txt_HELOC_max, "Enter the Max amount of you available Home Equity Line of Credit.")
        '
        'tab_3
        '
        Me.tab_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_3.Controls.Add(Me.txt_Monthly_Bills)
        Me.tab_3.Controls.Add(Me.Label11)
        Me.tab_3.Controls.Add(Me.Label7)
        Me.tab_3.Controls.Add(Me.txt_Monthly_deposit)
        Me.tab_3.Location = New System.Drawing.Point(4, 22)
        Me.tab_3.Name = "tab_3"
        Me.tab_3.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_3.Size = New System.Drawing.Size(457, 293)
        Me.tab_3.TabIndex = 2
        Me.tab_3.Text = "Input Income and Expenses"
        '
        'txt_Monthly_Bills
        '
        Me.txt_Monthly_Bills.Location = New System.Drawing.Point(20, 57)
        Me.txt_Monthly_Bills.Name = "txt_Monthly_Bills"
        Me.txt_Monthly_Bills.Size = New System.Drawing.Size(100, 20)
        Me.txt_Monthly_Bills.TabIndex = 11
        Me.txt_Monthly_Bills.Text = "4,000"
        Me.ToolTip1.SetToolTip(Me.txt_Monthly_Bills, "Enter the average amount of money that will be spent " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on monthly bills.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(138, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Monthly Deposit"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(138, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Monthly Bills"
        '
        'txt_Monthly_deposit
        '
        Me.txt_Monthly_deposit.Location = New System.Drawing.Point(20, 31)
        Me.txt_Monthly_deposit.Name = "txt_Monthly_deposit"
        Me.txt_Monthly_deposit.Size = New System.Drawing.Size(100, 20)
        Me.txt_Monthly_deposit.TabIndex = 10
        Me.txt_Monthly_deposit.Text = "4,500"
        Me.ToolTip1.SetToolTip(Me.txt_Monthly_deposit, "Enter the monthly deposit that you will put into this account." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is r" & _
                "ecommended that your weekly paycheck be deposited " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into this account.")
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(7, 350)
        Me.ProgressBar2.Maximum = 30
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(298, 23)
        Me.ProgressBar2.TabIndex = 16
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(7, 389)
        Me.ProgressBar3.Maximum = 30
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(297, 23)
        Me.ProgressBar3.TabIndex = 17
        '
        'rad_optimize_interest
        '
        Me.rad_optimize_interest.AutoSize = True
        Me.rad_optimize_interest.Checked = True
        Me.rad_optimize_interest.Location = New System.Drawing.Point(325, 333)
        Me.rad_optimize_interest.Name = "rad_optimize_interest"
        Me.rad_optimize_interest.Size = New System.Drawing.Size(143, 17)
        Me.rad_optimize_interest.TabIndex = 18
        Me.rad_optimize_interest.TabStop = True
        Me.rad_optimize_interest.Text = "Optimize for Less Interest"
        Me.rad_optimize_interest.UseVisualStyleBackColor = True
        '
        'rad_optimize_months
        '
        Me.rad_optimize_months.AutoSize = True
        Me.rad_optimize_months.Location = New System.Drawing.Point(325, 356)
        Me.rad_optimize_months.Name = "rad_optimize_months"
        Me.rad_optimize_months.Size = New System.Drawing.Size(143, 17)
        Me.rad_optimize_months.TabIndex = 19
        Me.rad_optimize_months.TabStop = True
        Me.rad_optimize_months.Text = "Optimize for Less Months"
        Me.rad_optimize_months.UseVisualStyleBackColor = True
        '
        'Wizard
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(486, 424)
        Me.Controls.Add(Me.rad_optimize_months)
        Me.Controls.Add(Me.rad_optimize_interest)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wizard"
        Me.TabControl.ResumeLayout(False)
        Me.tab_1.ResumeLayout(False)
        Me.tab_1.PerformLayout()
        Me.tab_2.ResumeLayout(False)
        Me.tab_2.PerformLayout()
        Me.tab_3.ResumeLayout(False)
        Me.tab_3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents tab_1 As System.Windows.Forms.TabPage
    Friend WithEvents tab_2 As System.Windows.Forms.TabPage
    Friend WithEvents tab_3 As System.Windows.Forms.TabPage
    Friend WithEvents txt_house_value As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_length As System.Windows.Forms.TextBox
    Friend WithEvents txt_rate As System.Windows.Forms.TextBox
    Friend WithEvents txt_loan_value As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_Initial_HELOC_Bal As System.Windows.Forms.TextBox
    Friend WithEvents txt_HELOC_Interest_Rate As System.Windows.Forms.TextBox
    Friend WithEvents txt_HELOC_max As System.Windows.Forms.TextBox
    Friend WithEvents txt_Monthly_Bills As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_Monthly_deposit As System.Windows.Forms.TextBox
    Friend WithEvents txt_mortgage_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_HELOC_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents rad_optimize_interest As System.Windows.Forms.RadioButton
    Friend WithEvents rad_optimize_months As System.Windows.Forms.RadioButton

End Class
