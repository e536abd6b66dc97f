<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class commit_data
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.rtf_principal_payment = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_principal_payment = New System.Windows.Forms.Label
        Me.txt_principal_payment = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_balance = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_heloc_rate = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_today_date = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.txt_monthly_bill = New System.Windows.Forms.TextBox
        Me.txt_monthly_deposit = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Enabled = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(434, 240)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(249, 49)
        Me.RichTextBox1.TabIndex = 40
        Me.RichTextBox1.Text = "Click the ""Commit"" button to add this info to the database as a permanent entry an" & _
            "d search for the next entry." & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RichTextBox1.Visible = False
        '
        'rtf_principal_payment
        '
        Me.rtf_principal_payment.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.rtf_principal_payment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtf_principal_payment.Enabled = False
        Me.rtf_principal_payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtf_principal_payment.Location = New System.Drawing.Point(434, 176)
        Me.rtf_principal_payment.Name = "rtf_principal_payment"
        Me.rtf_principal_payment.ReadOnly = True
        Me.rtf_principal_payment.Size = New System.Drawing.Size(249, 42)
        Me.rtf_principal_payment.TabIndex = 39
        Me.rtf_principal_payment.Text = "Did you make any principal payment this month? Your balance needs to reflect this" & _
            " data for this month." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(311, 20)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Import and Confirm Monthly Data for :"
        '
        'lbl_principal_payment
        '
        Me.lbl_principal_payment.AutoSize = True
        Me.lbl_principal_payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_principal_payment.Location = New System.Drawing.Point(70, 183)
        Me.lbl_principal_payment.Name = "lbl_principal_payment"
        Me.lbl_principal_payment.Size = New System.Drawing.Size(248, 13)
        Me.lbl_principal_payment.TabIndex = 37
        Me.lbl_principal_payment.Text = "Principal Payment Sent To Your Mortgage:"
        '
        'txt_principal_payment
        '
        Me.txt_principal_payment.Location = New System.Drawing.Point(328, 176)
        Me.txt_principal_payment.Name = "txt_principal_payment"
        Me.txt_principal_payment.Size = New System.Drawing.Size(100, 20)
        Me.txt_principal_payment.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "HELOC Balance For This Month:"
        '
        'txt_balance
        '
        Me.txt_balance.Location = New System.Drawing.Point(328, 152)
        Me.txt_balance.Name = "txt_balance"
        Me.txt_balance.Size = New System.Drawing.Size(100, 20)
        Me.txt_balance.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(68, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "HELOC Monthly Interest Rate (if changed):"
        '
        'txt_heloc_rate
        '
        Me.txt_heloc_rate.Location = New System.Drawing.Point(328, 127)
        Me.txt_heloc_rate.Name = "txt_heloc_rate"
        Me.txt_heloc_rate.Size = New System.Drawing.Size(126, 20)
        Me.txt_heloc_rate.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(111, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(207, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Total Monthly Bills Paid By HELOC:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(93, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(225, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Total Monthly Deposit Sent to HELOC:"
        '
        'lbl_today_date
        '
        Me.lbl_today_date.AutoSize = True
        Me.lbl_today_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_today_date.Location = New System.Drawing.Point(329, 31)
        Me.lbl_today_date.Name = "lbl_today_date"
        Me.lbl_today_date.Size = New System.Drawing.Size(99, 20)
        Me.lbl_today_date.TabIndex = 30
        Me.lbl_today_date.Text = "00/00/0000"
        '
        'btn_update
        '
        Me.btn_update.Location = New System.Drawing.Point(328, 240)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(97, 21)
        Me.btn_update.TabIndex = 29
        Me.btn_update.Text = "Commit & Continue"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'txt_monthly_bill
        '
        Me.txt_monthly_bill.Location = New System.Drawing.Point(328, 103)
        Me.txt_monthly_bill.Name = "txt_monthly_bill"
        Me.txt_monthly_bill.Size = New System.Drawing.Size(108, 20)
        Me.txt_monthly_bill.TabIndex = 27
        '
        'txt_monthly_deposit
        '
        Me.txt_monthly_deposit.Location = New System.Drawing.Point(328, 79)
        Me.txt_monthly_deposit.Name = "txt_monthly_deposit"
        Me.txt_monthly_deposit.Size = New System.Drawing.Size(134, 20)
        Me.txt_monthly_deposit.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(535, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 43)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Import Bank Statement"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'commit_data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(734, 318)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.rtf_principal_payment)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_principal_payment)
        Me.Controls.Add(Me.txt_principal_payment)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_balance)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_heloc_rate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_today_date)
        Me.Controls.Add(Me.btn_update)
        Me.Controls.Add(Me.txt_monthly_bill)
        Me.Controls.Add(Me.txt_monthly_deposit)
        Me.Name = "commit_data"
        Me.Text = "commit_data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtf_principal_payment As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_principal_payment As System.Windows.Forms.Label
    Friend WithEvents txt_principal_payment As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_balance As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_heloc_rate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_today_date As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents txt_monthly_bill As System.Windows.Forms.TextBox
    Friend WithEvents txt_monthly_deposit As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
