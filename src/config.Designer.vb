<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class config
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
        Me.txt_initial_deposit = New System.Windows.Forms.TextBox
        Me.txt_reoccuring_deposit = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txt_balance_ratio = New System.Windows.Forms.TextBox
        Me.txt_instructions = New System.Windows.Forms.TextBox
        Me.txt_initial_deposit_value = New System.Windows.Forms.TextBox
        Me.txt_reoccuring_deposit_value = New System.Windows.Forms.TextBox
        Me.txt_balance_value = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rad_balance_value = New System.Windows.Forms.RadioButton
        Me.rad_balance_ratio = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rad_reoccuring_value = New System.Windows.Forms.RadioButton
        Me.rad_reoccuring_ratio = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rad_deposit_value = New System.Windows.Forms.RadioButton
        Me.rad_deposit_ratio = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.btn_update = New System.Windows.Forms.Button
        Me.txt_monthly_bills = New System.Windows.Forms.TextBox
        Me.lbl_monthly_bills = New System.Windows.Forms.Label
        Me.lbl_monthly_deposit = New System.Windows.Forms.Label
        Me.txt_monthly_deposit = New System.Windows.Forms.TextBox
        Me.txt_heloc_rate = New System.Windows.Forms.TextBox
        Me.lbl_heloc_rate = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_initial_deposit
        '
        Me.txt_initial_deposit.Location = New System.Drawing.Point(166, 3)
        Me.txt_initial_deposit.Name = "txt_initial_deposit"
        Me.txt_initial_deposit.Size = New System.Drawing.Size(100, 20)
        Me.txt_initial_deposit.TabIndex = 0
        '
        'txt_reoccuring_deposit
        '
        Me.txt_reoccuring_deposit.Location = New System.Drawing.Point(166, 3)
        Me.txt_reoccuring_deposit.Name = "txt_reoccuring_deposit"
        Me.txt_reoccuring_deposit.Size = New System.Drawing.Size(100, 20)
        Me.txt_reoccuring_deposit.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(510, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Recalculate!"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txt_balance_ratio
        '
        Me.txt_balance_ratio.Location = New System.Drawing.Point(166, 0)
        Me.txt_balance_ratio.Name = "txt_balance_ratio"
        Me.txt_balance_ratio.Size = New System.Drawing.Size(100, 20)
        Me.txt_balance_ratio.TabIndex = 10
        '
        'txt_instructions
        '
        Me.txt_instructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_instructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_instructions.Location = New System.Drawing.Point(12, 179)
        Me.txt_instructions.Multiline = True
        Me.txt_instructions.Name = "txt_instructions"
        Me.txt_instructions.ReadOnly = True
        Me.txt_instructions.Size = New System.Drawing.Size(632, 140)
        Me.txt_instructions.TabIndex = 11
        '
        'txt_initial_deposit_value
        '
        Me.txt_initial_deposit_value.Location = New System.Drawing.Point(466, 3)
        Me.txt_initial_deposit_value.Name = "txt_initial_deposit_value"
        Me.txt_initial_deposit_value.Size = New System.Drawing.Size(100, 20)
        Me.txt_initial_deposit_value.TabIndex = 15
        '
        'txt_reoccuring_deposit_value
        '
        Me.txt_reoccuring_deposit_value.Location = New System.Drawing.Point(466, 3)
        Me.txt_reoccuring_deposit_value.Name = "txt_reoccuring_deposit_value"
        Me.txt_reoccuring_deposit_value.Size = New System.Drawing.Size(100, 20)
        Me.txt_reoccuring_deposit_value.TabIndex = 16
        '
        'txt_balance_value
        '
        Me.txt_balance_value.Location = New System.Drawing.Point(466, 3)
        Me.txt_balance_value.Name = "txt_balance_value"
        Me.txt_balance_value.Size = New System.Drawing.Size(100, 20)
        Me.txt_balance_value.TabIndex = 17
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(638, 161)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Change Algorithm Values"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txt_balance_ratio)
        Me.Panel3.Controls.Add(Me.txt_balance_value)
        Me.Panel3.Controls.Add(Me.rad_balance_value)
        Me.Panel3.Controls.Add(Me.rad_balance_ratio)
        Me.Panel3.Location = New System.Drawing.Point(6, 101)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(612, 30)
        Me.Panel3.TabIndex = 26
        '
        'rad_balance_value
        '
        Me.rad_balance_value.AutoSize = True
        Me.rad_balance_value.Location = New System.Drawing.Point(338, 3)
        Me.rad_balance_value.Name = "rad_balance_value"
        Me.rad_balance_value.Size = New System.Drawing.Size(97, 17)
        Me.rad_balance_value.TabIndex = 22
        Me.rad_balance_value.TabStop = True
        Me.rad_balance_value.Text = "Balance Value:"
        Me.rad_balance_value.UseVisualStyleBackColor = True
        '
        'rad_balance_ratio
        '
        Me.rad_balance_ratio.AutoSize = True
        Me.rad_balance_ratio.Checked = True
        Me.rad_balance_ratio.Location = New System.Drawing.Point(10, 3)
        Me.rad_balance_ratio.Name = "rad_balance_ratio"
        Me.rad_balance_ratio.Size = New System.Drawing.Size(95, 17)
        Me.rad_balance_ratio.TabIndex = 23
        Me.rad_balance_ratio.TabStop = True
        Me.rad_balance_ratio.Text = "Balance Ratio:"
        Me.rad_balance_ratio.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txt_reoccuring_deposit_value)
        Me.Panel2.Controls.Add(Me.txt_reoccuring_deposit)
        Me.Panel2.Controls.Add(Me.rad_reoccuring_value)
        Me.Panel2.Controls.Add(Me.rad_reoccuring_ratio)
        Me.Panel2.Location = New System.Drawing.Point(6, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(612, 30)
        Me.Panel2.TabIndex = 25
        '
        'rad_reoccuring_value
        '
        Me.rad_reoccuring_value.AutoSize = True
        Me.rad_reoccuring_value.Location = New System.Drawing.Point(338, 6)
        Me.rad_reoccuring_value.Name = "rad_reoccuring_value"
        Me.rad_reoccuring_value.Size = New System.Drawing.Size(122, 17)
        Me.rad_reoccuring_value.TabIndex = 20
        Me.rad_reoccuring_value.TabStop = True
        Me.rad_reoccuring_value.Text = "Reoccuring Deposit:"
        Me.rad_reoccuring_value.UseVisualStyleBackColor = True
        '
        'rad_reoccuring_ratio
        '
        Me.rad_reoccuring_ratio.AutoSize = True
        Me.rad_reoccuring_ratio.Checked = True
        Me.rad_reoccuring_ratio.Location = New System.Drawing.Point(10, 6)
        Me.rad_reoccuring_ratio.Name = "rad_reoccuring_ratio"
        Me.rad_reoccuring_ratio.Size = New System.Drawing.Size(150, 17)
        Me.rad_reoccuring_ratio.TabIndex = 21
        Me.rad_reoccuring_ratio.TabStop = True
        Me.rad_reoccuring_ratio.Text = "Reoccuring Deposit Ratio:"
        Me.rad_reoccuring_ratio.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txt_initial_deposit_value)
        Me.Panel1.Controls.Add(Me.txt_initial_deposit)
        Me.Panel1.Controls.Add(Me.rad_deposit_value)
        Me.Panel1.Controls.Add(Me.rad_deposit_ratio)
        Me.Panel1.Location = New System.Drawing.Point(6, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(612, 30)
        Me.Panel1.TabIndex = 24
        '
        'rad_deposit_value
        '
        Me.rad_deposit_value.AutoSize = True
        Me.rad_deposit_value.Location = New System.Drawing.Point(339, 4)
        Me.rad_deposit_value.Name = "rad_deposit_value"
        Me.rad_deposit_value.Size = New System.Drawing.Size(121, 17)
        Me.rad_deposit_value.TabIndex = 18
        Me.rad_deposit_value.TabStop = True
        Me.rad_deposit_value.Text = "Initial Deposit Value:"
        Me.rad_deposit_value.UseVisualStyleBackColor = True
        '
        'rad_deposit_ratio
        '
        Me.rad_deposit_ratio.AutoSize = True
        Me.rad_deposit_ratio.Checked = True
        Me.rad_deposit_ratio.Location = New System.Drawing.Point(10, 6)
        Me.rad_deposit_ratio.Name = "rad_deposit_ratio"
        Me.rad_deposit_ratio.Size = New System.Drawing.Size(119, 17)
        Me.rad_deposit_ratio.TabIndex = 19
        Me.rad_deposit_ratio.TabStop = True
        Me.rad_deposit_ratio.Text = "Initial Deposit Ratio:"
        Me.rad_deposit_ratio.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_heloc_rate)
        Me.GroupBox1.Controls.Add(Me.txt_heloc_rate)
        Me.GroupBox1.Controls.Add(Me.ProgressBar3)
        Me.GroupBox1.Controls.Add(Me.ProgressBar2)
        Me.GroupBox1.Controls.Add(Me.btn_update)
        Me.GroupBox1.Controls.Add(Me.txt_monthly_bills)
        Me.GroupBox1.Controls.Add(Me.lbl_monthly_bills)
        Me.GroupBox1.Controls.Add(Me.lbl_monthly_deposit)
        Me.GroupBox1.Controls.Add(Me.txt_monthly_deposit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 340)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 133)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Update ""Wizard"" Data"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(260, 50)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(194, 16)
        Me.ProgressBar3.TabIndex = 6
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(260, 28)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(194, 16)
        Me.ProgressBar2.TabIndex = 5
        '
        'btn_update
        '
        Me.btn_update.Location = New System.Drawing.Point(365, 105)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(89, 23)
        Me.btn_update.TabIndex = 4
        Me.btn_update.Text = "Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'txt_monthly_bills
        '
        Me.txt_monthly_bills.Location = New System.Drawing.Point(129, 65)
        Me.txt_monthly_bills.Name = "txt_monthly_bills"
        Me.txt_monthly_bills.Size = New System.Drawing.Size(98, 20)
        Me.txt_monthly_bills.TabIndex = 3
        '
        'lbl_monthly_bills
        '
        Me.lbl_monthly_bills.AutoSize = True
        Me.lbl_monthly_bills.Location = New System.Drawing.Point(13, 72)
        Me.lbl_monthly_bills.Name = "lbl_monthly_bills"
        Me.lbl_monthly_bills.Size = New System.Drawing.Size(68, 13)
        Me.lbl_monthly_bills.TabIndex = 2
        Me.lbl_monthly_bills.Text = "Monthly Bills:"
        '
        'lbl_monthly_deposit
        '
        Me.lbl_monthly_deposit.AutoSize = True
        Me.lbl_monthly_deposit.Location = New System.Drawing.Point(13, 35)
        Me.lbl_monthly_deposit.Name = "lbl_monthly_deposit"
        Me.lbl_monthly_deposit.Size = New System.Drawing.Size(86, 13)
        Me.lbl_monthly_deposit.TabIndex = 1
        Me.lbl_monthly_deposit.Text = "Monthly Deposit:"
        '
        'txt_monthly_deposit
        '
        Me.txt_monthly_deposit.Location = New System.Drawing.Point(129, 28)
        Me.txt_monthly_deposit.Name = "txt_monthly_deposit"
        Me.txt_monthly_deposit.Size = New System.Drawing.Size(98, 20)
        Me.txt_monthly_deposit.TabIndex = 0
        '
        'txt_heloc_rate
        '
        Me.txt_heloc_rate.Location = New System.Drawing.Point(129, 103)
        Me.txt_heloc_rate.Name = "txt_heloc_rate"
        Me.txt_heloc_rate.Size = New System.Drawing.Size(98, 20)
        Me.txt_heloc_rate.TabIndex = 7
        '
        'lbl_heloc_rate
        '
        Me.lbl_heloc_rate.AutoSize = True
        Me.lbl_heloc_rate.Location = New System.Drawing.Point(13, 110)
        Me.lbl_heloc_rate.Name = "lbl_heloc_rate"
        Me.lbl_heloc_rate.Size = New System.Drawing.Size(110, 13)
        Me.lbl_heloc_rate.TabIndex = 8
        Me.lbl_heloc_rate.Text = "HELOC Interest Rate:"
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(666, 503)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txt_instructions)
        Me.Name = "config"
        Me.Text = "config"
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_initial_deposit As System.Windows.Forms.TextBox
    Friend WithEvents txt_reoccuring_deposit As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_balance_ratio As System.Windows.Forms.TextBox
    Friend WithEvents txt_instructions As System.Windows.Forms.TextBox
    Friend WithEvents txt_initial_deposit_value As System.Windows.Forms.TextBox
    Friend WithEvents txt_reoccuring_deposit_value As System.Windows.Forms.TextBox
    Friend WithEvents txt_balance_value As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_deposit_ratio As System.Windows.Forms.RadioButton
    Friend WithEvents rad_deposit_value As System.Windows.Forms.RadioButton
    Friend WithEvents rad_balance_ratio As System.Windows.Forms.RadioButton
    Friend WithEvents rad_balance_value As System.Windows.Forms.RadioButton
    Friend WithEvents rad_reoccuring_ratio As System.Windows.Forms.RadioButton
    Friend WithEvents rad_reoccuring_value As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_monthly_bills As System.Windows.Forms.TextBox
    Friend WithEvents lbl_monthly_bills As System.Windows.Forms.Label
    Friend WithEvents lbl_monthly_deposit As System.Windows.Forms.Label
    Friend WithEvents txt_monthly_deposit As System.Windows.Forms.TextBox
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_heloc_rate As System.Windows.Forms.Label
    Friend WithEvents txt_heloc_rate As System.Windows.Forms.TextBox
End Class
