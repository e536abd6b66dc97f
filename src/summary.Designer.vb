<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class summary
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn_payment_dates = New System.Windows.Forms.Button
        Me.lbl_pay_off_date = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_additional_payments = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl_payments_left = New System.Windows.Forms.Label
        Me.lbl_months_saved = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_years_saved = New System.Windows.Forms.Label
        Me.lbl_interest_saved = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_current_m_number = New System.Windows.Forms.Label
        Me.lbl_current_h_bal = New System.Windows.Forms.Label
        Me.lbl_current_m_bal = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_heloc_begin_date = New System.Windows.Forms.Label
        Me.lbl_heloc_rate = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_heloc_value = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grp_home_info = New System.Windows.Forms.GroupBox
        Me.lbl_mort_start_date = New System.Windows.Forms.Label
        Me.lbl_term = New System.Windows.Forms.Label
        Me.lbl_mort_int_rate = New System.Windows.Forms.Label
        Me.lbl_payment = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_home_value = New System.Windows.Forms.Label
        Me.lbl_loan_amount = New System.Windows.Forms.Label
        Me.lbl_temp = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.payment_due_group = New System.Windows.Forms.GroupBox
        Me.lbl_recorded = New System.Windows.Forms.Label
        Me.lbl_payment_amount = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbl_original_interest = New System.Windows.Forms.Label
        Me.lbl_interest_paid = New System.Windows.Forms.Label
        Me.lbl_original_interest_value = New System.Windows.Forms.Label
        Me.lbl_interest_paid_value = New System.Windows.Forms.Label
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grp_home_info.SuspendLayout()
        Me.payment_due_group.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_payment_dates)
        Me.GroupBox4.Controls.Add(Me.lbl_pay_off_date)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.lbl_additional_payments)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox4.Location = New System.Drawing.Point(36, 258)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 124)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Additional Info"
        '
        'btn_payment_dates
        '
        Me.btn_payment_dates.Location = New System.Drawing.Point(9, 86)
        Me.btn_payment_dates.Name = "btn_payment_dates"
        Me.btn_payment_dates.Size = New System.Drawing.Size(128, 34)
        Me.btn_payment_dates.TabIndex = 15
        Me.btn_payment_dates.Text = "Payment Dates"
        Me.btn_payment_dates.UseVisualStyleBackColor = True
        '
        'lbl_pay_off_date
        '
        Me.lbl_pay_off_date.AutoSize = True
        Me.lbl_pay_off_date.Location = New System.Drawing.Point(107, 55)
        Me.lbl_pay_off_date.Name = "lbl_pay_off_date"
        Me.lbl_pay_off_date.Size = New System.Drawing.Size(31, 15)
        Me.lbl_pay_off_date.TabIndex = 14
        Me.lbl_pay_off_date.Text = "###"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Pay Off Date:"
        '
        'lbl_additional_payments
        '
        Me.lbl_additional_payments.AutoSize = True
        Me.lbl_additional_payments.Location = New System.Drawing.Point(189, 28)
        Me.lbl_additional_payments.Name = "lbl_additional_payments"
        Me.lbl_additional_payments.Size = New System.Drawing.Size(31, 15)
        Me.lbl_additional_payments.TabIndex = 12
        Me.lbl_additional_payments.Text = "###"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(177, 15)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Total Additional Payments:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl_interest_paid_value)
        Me.GroupBox3.Controls.Add(Me.lbl_original_interest_value)
        Me.GroupBox3.Controls.Add(Me.lbl_interest_paid)
        Me.GroupBox3.Controls.Add(Me.lbl_original_interest)
        Me.GroupBox3.Controls.Add(Me.lbl_payments_left)
        Me.GroupBox3.Controls.Add(Me.lbl_months_saved)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.lbl_years_saved)
        Me.GroupBox3.Controls.Add(Me.lbl_interest_saved)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(36, 58)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(299, 183)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Savings"
        '
        'lbl_payments_left
        '
        Me.lbl_payments_left.AutoSize = True
        Me.lbl_payments_left.Location = New System.Drawing.Point(125, 151)
        Me.lbl_payments_left.Name = "lbl_payments_left"
        Me.lbl_payments_left.Size = New System.Drawing.Size(31, 15)
        Me.lbl_payments_left.TabIndex = 9
        Me.lbl_payments_left.Text = "###"
        '
        'lbl_months_saved
        '
        Me.lbl_months_saved.AutoSize = True
        Me.lbl_months_saved.Location = New System.Drawing.Point(125, 124)
        Me.lbl_months_saved.Name = "lbl_months_saved"
        Me.lbl_months_saved.Size = New System.Drawing.Size(31, 15)
        Me.lbl_months_saved.TabIndex = 10
        Me.lbl_months_saved.Text = "###"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 151)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 15)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Years left:"
        '
        'lbl_years_saved
        '
        Me.lbl_years_saved.AutoSize = True
        Me.lbl_years_saved.Location = New System.Drawing.Point(126, 98)
        Me.lbl_years_saved.Name = "lbl_years_saved"
        Me.lbl_years_saved.Size = New System.Drawing.Size(31, 15)
        Me.lbl_years_saved.TabIndex = 9
        Me.lbl_years_saved.Text = "###"
        '
        'lbl_interest_saved
        '
        Me.lbl_interest_saved.AutoSize = True
        Me.lbl_interest_saved.Location = New System.Drawing.Point(126, 76)
        Me.lbl_interest_saved.Name = "lbl_interest_saved"
        Me.lbl_interest_saved.Size = New System.Drawing.Size(31, 15)
        Me.lbl_interest_saved.TabIndex = 8
        Me.lbl_interest_saved.Text = "###"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 15)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Months Saved:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 15)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Interest Saved:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Years Saved:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_current_m_number)
        Me.GroupBox2.Controls.Add(Me.lbl_current_h_bal)
        Me.GroupBox2.Controls.Add(Me.lbl_current_m_bal)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(349, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(299, 183)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Current Progess"
        '
        'lbl_current_m_number
        '
        Me.lbl_current_m_number.AutoSize = True
        Me.lbl_current_m_number.Location = New System.Drawing.Point(201, 76)
        Me.lbl_current_m_number.Name = "lbl_current_m_number"
        Me.lbl_current_m_number.Size = New System.Drawing.Size(31, 15)
        Me.lbl_current_m_number.TabIndex = 7
        Me.lbl_current_m_number.Text = "###"
        '
        'lbl_current_h_bal
        '
        Me.lbl_current_h_bal.AutoSize = True
        Me.lbl_current_h_bal.Location = New System.Drawing.Point(201, 47)
        Me.lbl_current_h_bal.Name = "lbl_current_h_bal"
        Me.lbl_current_h_bal.Size = New System.Drawing.Size(31, 15)
        Me.lbl_current_h_bal.TabIndex = 6
        Me.lbl_current_h_bal.Text = "###"
        '
        'lbl_current_m_bal
        '
        Me.lbl_current_m_bal.AutoSize = True
        Me.lbl_current_m_bal.Location = New System.Drawing.Point(201, 22)
        Me.lbl_current_m_bal.Name = "lbl_current_m_bal"
        Me.lbl_current_m_bal.Size = New System.Drawing.Size(31, 15)
        Me.lbl_current_m_bal.TabIndex = 5
        Me.lbl_current_m_bal.Text = "###"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 15)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Mortgage Payment Number:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(179, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Current Mortgage Balance:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Current Heloc Balance:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_heloc_begin_date)
        Me.GroupBox1.Controls.Add(Me.lbl_heloc_rate)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_heloc_value)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(349, 404)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(211, 193)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Home Equity Line Of Credit"
        '
        'lbl_heloc_begin_date
        '
        Me.lbl_heloc_begin_date.AutoSize = True
        Me.lbl_heloc_begin_date.Location = New System.Drawing.Point(141, 92)
        Me.lbl_heloc_begin_date.Name = "lbl_heloc_begin_date"
        Me.lbl_heloc_begin_date.Size = New System.Drawing.Size(31, 15)
        Me.lbl_heloc_begin_date.TabIndex = 15
        Me.lbl_heloc_begin_date.Text = "###"
        '
        'lbl_heloc_rate
        '
        Me.lbl_heloc_rate.AutoSize = True
        Me.lbl_heloc_rate.Location = New System.Drawing.Point(141, 60)
        Me.lbl_heloc_rate.Name = "lbl_heloc_rate"
        Me.lbl_heloc_rate.Size = New System.Drawing.Size(31, 15)
        Me.lbl_heloc_rate.TabIndex = 14
        Me.lbl_heloc_rate.Text = "###"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 15)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Heloc Begin Date:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 15)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Interest Rate:"
        '
        'lbl_heloc_value
        '
        Me.lbl_heloc_value.AutoSize = True
        Me.lbl_heloc_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_heloc_value.Location = New System.Drawing.Point(141, 33)
        Me.lbl_heloc_value.Name = "lbl_heloc_value"
        Me.lbl_heloc_value.Size = New System.Drawing.Size(31, 15)
        Me.lbl_heloc_value.TabIndex = 11
        Me.lbl_heloc_value.Text = "###"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Heloc Value:"
        '
        'grp_home_info
        '
        Me.grp_home_info.Controls.Add(Me.lbl_mort_start_date)
        Me.grp_home_info.Controls.Add(Me.lbl_term)
        Me.grp_home_info.Controls.Add(Me.lbl_mort_int_rate)
        Me.grp_home_info.Controls.Add(Me.lbl_payment)
        Me.grp_home_info.Controls.Add(Me.Label5)
        Me.grp_home_info.Controls.Add(Me.Label8)
        Me.grp_home_info.Controls.Add(Me.Label4)
        Me.grp_home_info.Controls.Add(Me.Label3)
        Me.grp_home_info.Controls.Add(Me.lbl_home_value)
        Me.grp_home_info.Controls.Add(Me.lbl_loan_amount)
        Me.grp_home_info.Controls.Add(Me.lbl_temp)
        Me.grp_home_info.Controls.Add(Me.Label1)
        Me.grp_home_info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grp_home_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_home_info.Location = New System.Drawing.Point(36, 404)
        Me.grp_home_info.Name = "grp_home_info"
        Me.grp_home_info.Size = New System.Drawing.Size(299, 193)
        Me.grp_home_info.TabIndex = 9
        Me.grp_home_info.TabStop = False
        Me.grp_home_info.Text = "Home Info"
        '
        'lbl_mort_start_date
        '
        Me.lbl_mort_start_date.AutoSize = True
        Me.lbl_mort_start_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mort_start_date.Location = New System.Drawing.Point(123, 145)
        Me.lbl_mort_start_date.Name = "lbl_mort_start_date"
        Me.lbl_mort_start_date.Size = New System.Drawing.Size(31, 15)
        Me.lbl_mort_start_date.TabIndex = 10
        Me.lbl_mort_start_date.Text = "###"
        '
        'lbl_term
        '
        Me.lbl_term.AutoSize = True
        Me.lbl_term.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_term.Location = New System.Drawing.Point(123, 119)
        Me.lbl_term.Name = "lbl_term"
        Me.lbl_term.Size = New System.Drawing.Size(31, 15)
        Me.lbl_term.TabIndex = 9
        Me.lbl_term.Text = "###"
        '
        'lbl_mort_int_rate
        '
        Me.lbl_mort_int_rate.AutoSize = True
        Me.lbl_mort_int_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mort_int_rate.Location = New System.Drawing.Point(123, 92)
        Me.lbl_mort_int_rate.Name = "lbl_mort_int_rate"
        Me.lbl_mort_int_rate.Size = New System.Drawing.Size(31, 15)
        Me.lbl_mort_int_rate.TabIndex = 8
        Me.lbl_mort_int_rate.Text = "###"
        '
        'lbl_payment
        '
        Me.lbl_payment.AutoSize = True
        Me.lbl_payment.Location = New System.Drawing.Point(123, 175)
        Me.lbl_payment.Name = "lbl_payment"
        Me.lbl_payment.Size = New System.Drawing.Size(31, 15)
        Me.lbl_payment.TabIndex = 1
        Me.lbl_payment.Text = "###"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Loan Start Date:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Payment:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Rate:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Interest Rate:"
        '
        'lbl_home_value
        '
        Me.lbl_home_value.AutoSize = True
        Me.lbl_home_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_home_value.Location = New System.Drawing.Point(123, 33)
        Me.lbl_home_value.Name = "lbl_home_value"
        Me.lbl_home_value.Size = New System.Drawing.Size(31, 15)
        Me.lbl_home_value.TabIndex = 3
        Me.lbl_home_value.Text = "###"
        '
        'lbl_loan_amount
        '
        Me.lbl_loan_amount.AutoSize = True
        Me.lbl_loan_amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_loan_amount.Location = New System.Drawing.Point(123, 60)
        Me.lbl_loan_amount.Name = "lbl_loan_amount"
        Me.lbl_loan_amount.Size = New System.Drawing.Size(31, 15)
        Me.lbl_loan_amount.TabIndex = 0
        Me.lbl_loan_amount.Text = "###"
        '
        'lbl_temp
        '
        Me.lbl_temp.AutoSize = True
        Me.lbl_temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_temp.Location = New System.Drawing.Point(14, 33)
        Me.lbl_temp.Name = "lbl_temp"
        Me.lbl_temp.Size = New System.Drawing.Size(89, 15)
        Me.lbl_temp.TabIndex = 2
        Me.lbl_temp.Text = "Home Value:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Loan Amount:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(273, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 31)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Summary"
        '
        'payment_due_group
        '
        Me.payment_due_group.Controls.Add(Me.lbl_recorded)
        Me.payment_due_group.Controls.Add(Me.lbl_payment_amount)
        Me.payment_due_group.Controls.Add(Me.Label19)
        Me.payment_due_group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payment_due_group.ForeColor = System.Drawing.Color.Red
        Me.payment_due_group.Location = New System.Drawing.Point(358, 258)
        Me.payment_due_group.Name = "payment_due_group"
        Me.payment_due_group.Size = New System.Drawing.Size(367, 84)
        Me.payment_due_group.TabIndex = 15
        Me.payment_due_group.TabStop = False
        Me.payment_due_group.Text = "Payment Due This Month!"
        Me.payment_due_group.Visible = False
        '
        'lbl_recorded
        '
        Me.lbl_recorded.AutoSize = True
        Me.lbl_recorded.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_recorded.Location = New System.Drawing.Point(83, 57)
        Me.lbl_recorded.Name = "lbl_recorded"
        Me.lbl_recorded.Size = New System.Drawing.Size(237, 13)
        Me.lbl_recorded.TabIndex = 2
        Me.lbl_recorded.Text = "This payment has already been recorded"
        Me.lbl_recorded.Visible = False
        '
        'lbl_payment_amount
        '
        Me.lbl_payment_amount.AutoSize = True
        Me.lbl_payment_amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_payment_amount.Location = New System.Drawing.Point(6, 55)
        Me.lbl_payment_amount.Name = "lbl_payment_amount"
        Me.lbl_payment_amount.Size = New System.Drawing.Size(39, 20)
        Me.lbl_payment_amount.TabIndex = 1
        Me.lbl_payment_amount.Text = "$$$"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(0, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(348, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Please move this amount from your HELOC to your mortgage"
        '
        'lbl_original_interest
        '
        Me.lbl_original_interest.AutoSize = True
        Me.lbl_original_interest.Location = New System.Drawing.Point(6, 22)
        Me.lbl_original_interest.Name = "lbl_original_interest"
        Me.lbl_original_interest.Size = New System.Drawing.Size(147, 15)
        Me.lbl_original_interest.TabIndex = 11
        Me.lbl_original_interest.Text = "Original Interest Paid:"
        '
        'lbl_interest_paid
        '
        Me.lbl_interest_paid.AutoSize = True
        Me.lbl_interest_paid.Location = New System.Drawing.Point(6, 47)
        Me.lbl_interest_paid.Name = "lbl_interest_paid"
        Me.lbl_interest_paid.Size = New System.Drawing.Size(92, 15)
        Me.lbl_interest_paid.TabIndex = 12
        Me.lbl_interest_paid.Text = "Interest Paid:"
        '
        'lbl_original_interest_value
        '
        Me.lbl_original_interest_value.AutoSize = True
        Me.lbl_original_interest_value.Location = New System.Drawing.Point(159, 22)
        Me.lbl_original_interest_value.Name = "lbl_original_interest_value"
        Me.lbl_original_interest_value.Size = New System.Drawing.Size(31, 15)
        Me.lbl_original_interest_value.TabIndex = 13
        Me.lbl_original_interest_value.Text = "###"
        '
        'lbl_interest_paid_value
        '
        Me.lbl_interest_paid_value.AutoSize = True
        Me.lbl_interest_paid_value.Location = New System.Drawing.Point(126, 47)
        Me.lbl_interest_paid_value.Name = "lbl_interest_paid_value"
        Me.lbl_interest_paid_value.Size = New System.Drawing.Size(31, 15)
        Me.lbl_interest_paid_value.TabIndex = 14
        Me.lbl_interest_paid_value.Text = "###"
        '
        'summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(842, 642)
        Me.Controls.Add(Me.payment_due_group)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grp_home_info)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "summary"
        Me.Text = "Summary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp_home_info.ResumeLayout(False)
        Me.grp_home_info.PerformLayout()
        Me.payment_due_group.ResumeLayout(False)
        Me.payment_due_group.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_additional_payments As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_months_saved As System.Windows.Forms.Label
    Friend WithEvents lbl_years_saved As System.Windows.Forms.Label
    Friend WithEvents lbl_interest_saved As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_current_m_number As System.Windows.Forms.Label
    Friend WithEvents lbl_current_h_bal As System.Windows.Forms.Label
    Friend WithEvents lbl_current_m_bal As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_heloc_begin_date As System.Windows.Forms.Label
    Friend WithEvents lbl_heloc_rate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_heloc_value As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp_home_info As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_mort_start_date As System.Windows.Forms.Label
    Friend WithEvents lbl_term As System.Windows.Forms.Label
    Friend WithEvents lbl_mort_int_rate As System.Windows.Forms.Label
    Friend WithEvents lbl_payment As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_home_value As System.Windows.Forms.Label
    Friend WithEvents lbl_loan_amount As System.Windows.Forms.Label
    Friend WithEvents lbl_temp As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_pay_off_date As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_payment_dates As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_payments_left As System.Windows.Forms.Label
    Friend WithEvents payment_due_group As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_payment_amount As System.Windows.Forms.Label
    Friend WithEvents lbl_recorded As System.Windows.Forms.Label
    Friend WithEvents lbl_interest_paid As System.Windows.Forms.Label
    Friend WithEvents lbl_original_interest As System.Windows.Forms.Label
    Friend WithEvents lbl_interest_paid_value As System.Windows.Forms.Label
    Friend WithEvents lbl_original_interest_value As System.Windows.Forms.Label
End Class
