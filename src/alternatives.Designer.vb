<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alternatives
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alternatives))
        Me.grp_no_heloc = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lbl_years_saved = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_payoff_date = New System.Windows.Forms.Label()
        Me.lbl_months_saved = New System.Windows.Forms.Label()
        Me.lbl_interest_saved = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_bi_weekly_years_saved = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbl_bi_weekly_payoff_date = New System.Windows.Forms.Label()
        Me.lbl_bi_weekly_int_saved = New System.Windows.Forms.Label()
        Me.lbl_bi_weekly_months_saved = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grp_no_heloc.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_no_heloc
        '
        Me.grp_no_heloc.Controls.Add(Me.RichTextBox1)
        Me.grp_no_heloc.Controls.Add(Me.lbl_years_saved)
        Me.grp_no_heloc.Controls.Add(Me.Label8)
        Me.grp_no_heloc.Controls.Add(Me.lbl_payoff_date)
        Me.grp_no_heloc.Controls.Add(Me.lbl_months_saved)
        Me.grp_no_heloc.Controls.Add(Me.lbl_interest_saved)
        Me.grp_no_heloc.Controls.Add(Me.Button1)
        Me.grp_no_heloc.Controls.Add(Me.Label3)
        Me.grp_no_heloc.Controls.Add(Me.Label2)
        Me.grp_no_heloc.Controls.Add(Me.Label1)
        Me.grp_no_heloc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_no_heloc.Location = New System.Drawing.Point(12, 21)
        Me.grp_no_heloc.Name = "grp_no_heloc"
        Me.grp_no_heloc.Size = New System.Drawing.Size(285, 507)
        Me.grp_no_heloc.TabIndex = 0
        Me.grp_no_heloc.TabStop = False
        Me.grp_no_heloc.Text = "Acceleration w/o HELOC"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(9, 237)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(258, 253)
        Me.RichTextBox1.TabIndex = 9
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'lbl_years_saved
        '
        Me.lbl_years_saved.AutoSize = True
        Me.lbl_years_saved.Location = New System.Drawing.Point(109, 104)
        Me.lbl_years_saved.Name = "lbl_years_saved"
        Me.lbl_years_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_years_saved.TabIndex = 8
        Me.lbl_years_saved.Text = "$$$"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Years Saved:"
        '
        'lbl_payoff_date
        '
        Me.lbl_payoff_date.AutoSize = True
        Me.lbl_payoff_date.Location = New System.Drawing.Point(108, 141)
        Me.lbl_payoff_date.Name = "lbl_payoff_date"
        Me.lbl_payoff_date.Size = New System.Drawing.Size(28, 15)
        Me.lbl_payoff_date.TabIndex = 6
        Me.lbl_payoff_date.Text = "$$$"
        '
        'lbl_months_saved
        '
        Me.lbl_months_saved.AutoSize = True
        Me.lbl_months_saved.Location = New System.Drawing.Point(108, 75)
        Me.lbl_months_saved.Name = "lbl_months_saved"
        Me.lbl_months_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_months_saved.TabIndex = 5
        Me.lbl_months_saved.Text = "$$$"
        '
        'lbl_interest_saved
        '
        Me.lbl_interest_saved.AutoSize = True
        Me.lbl_interest_saved.Location = New System.Drawing.Point(108, 43)
        Me.lbl_interest_saved.Name = "lbl_interest_saved"
        Me.lbl_interest_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_interest_saved.TabIndex = 4
        Me.lbl_interest_saved.Text = "$$$"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 183)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Amortization Table"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Payoff Date:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Months Saved:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Interest Saved:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_bi_weekly_years_saved)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.lbl_bi_weekly_payoff_date)
        Me.GroupBox1.Controls.Add(Me.lbl_bi_weekly_int_saved)
        Me.GroupBox1.Controls.Add(Me.lbl_bi_weekly_months_saved)
        Me.GroupBox1.Controls.Add(Me.RichTextBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(320, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 507)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bi-Weekly Program"
        '
        'lbl_bi_weekly_years_saved
        '
        Me.lbl_bi_weekly_years_saved.AutoSize = True
        Me.lbl_bi_weekly_years_saved.Location = New System.Drawing.Point(112, 104)
        Me.lbl_bi_weekly_years_saved.Name = "lbl_bi_weekly_years_saved"
        Me.lbl_bi_weekly_years_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_bi_weekly_years_saved.TabIndex = 14
        Me.lbl_bi_weekly_years_saved.Text = "$$$"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Years Saved:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 183)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(158, 24)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Amortization Table"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbl_bi_weekly_payoff_date
        '
        Me.lbl_bi_weekly_payoff_date.AutoSize = True
        Me.lbl_bi_weekly_payoff_date.Location = New System.Drawing.Point(112, 130)
        Me.lbl_bi_weekly_payoff_date.Name = "lbl_bi_weekly_payoff_date"
        Me.lbl_bi_weekly_payoff_date.Size = New System.Drawing.Size(28, 15)
        Me.lbl_bi_weekly_payoff_date.TabIndex = 11
        Me.lbl_bi_weekly_payoff_date.Text = "$$$"
        '
        'lbl_bi_weekly_int_saved
        '
        Me.lbl_bi_weekly_int_saved.AutoSize = True
        Me.lbl_bi_weekly_int_saved.Location = New System.Drawing.Point(112, 43)
        Me.lbl_bi_weekly_int_saved.Name = "lbl_bi_weekly_int_saved"
        Me.lbl_bi_weekly_int_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_bi_weekly_int_saved.TabIndex = 10
        Me.lbl_bi_weekly_int_saved.Text = "$$$"
        '
        'lbl_bi_weekly_months_saved
        '
        Me.lbl_bi_weekly_months_saved.AutoSize = True
        Me.lbl_bi_weekly_months_saved.Location = New System.Drawing.Point(112, 75)
        Me.lbl_bi_weekly_months_saved.Name = "lbl_bi_weekly_months_saved"
        Me.lbl_bi_weekly_months_saved.Size = New System.Drawing.Size(28, 15)
        Me.lbl_bi_weekly_months_saved.TabIndex = 5
        Me.lbl_bi_weekly_months_saved.Text = "$$$"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Location = New System.Drawing.Point(9, 237)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(270, 277)
        Me.RichTextBox2.TabIndex = 3
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Payoff Date:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Months Saved:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Interest Saved:"
        '
        'alternatives
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(791, 540)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grp_no_heloc)
        Me.Name = "alternatives"
        Me.Text = "Alternative Accelerators"
        Me.grp_no_heloc.ResumeLayout(False)
        Me.grp_no_heloc.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp_no_heloc As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_payoff_date As System.Windows.Forms.Label
    Friend WithEvents lbl_months_saved As System.Windows.Forms.Label
    Friend WithEvents lbl_interest_saved As System.Windows.Forms.Label
    Friend WithEvents lbl_years_saved As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_bi_weekly_payoff_date As System.Windows.Forms.Label
    Friend WithEvents lbl_bi_weekly_int_saved As System.Windows.Forms.Label
    Friend WithEvents lbl_bi_weekly_months_saved As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbl_bi_weekly_years_saved As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
