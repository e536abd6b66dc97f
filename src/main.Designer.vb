<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lbl_first_name = New System.Windows.Forms.Label()
        Me.lbl_last_name = New System.Windows.Forms.Label()
        Me.lbl_address_line_one = New System.Windows.Forms.Label()
        Me.lbl_address_line_two = New System.Windows.Forms.Label()
        Me.lbl_city = New System.Windows.Forms.Label()
        Me.lbl_state = New System.Windows.Forms.Label()
        Me.lbl_zip_code = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_company_name = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(770, 564)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'lbl_first_name
        '
        Me.lbl_first_name.AutoSize = True
        Me.lbl_first_name.Location = New System.Drawing.Point(16, 50)
        Me.lbl_first_name.Name = "lbl_first_name"
        Me.lbl_first_name.Size = New System.Drawing.Size(77, 15)
        Me.lbl_first_name.TabIndex = 1
        Me.lbl_first_name.Text = "First Name"
        '
        'lbl_last_name
        '
        Me.lbl_last_name.AutoSize = True
        Me.lbl_last_name.Location = New System.Drawing.Point(119, 50)
        Me.lbl_last_name.Name = "lbl_last_name"
        Me.lbl_last_name.Size = New System.Drawing.Size(76, 15)
        Me.lbl_last_name.TabIndex = 2
        Me.lbl_last_name.Text = "Last Name"
        '
        'lbl_address_line_one
        '
        Me.lbl_address_line_one.AutoSize = True
        Me.lbl_address_line_one.Location = New System.Drawing.Point(16, 74)
        Me.lbl_address_line_one.Name = "lbl_address_line_one"
        Me.lbl_address_line_one.Size = New System.Drawing.Size(120, 15)
        Me.lbl_address_line_one.TabIndex = 3
        Me.lbl_address_line_one.Text = "Address Line One"
        '
        'lbl_address_line_two
        '
        Me.lbl_address_line_two.AutoSize = True
        Me.lbl_address_line_two.Location = New System.Drawing.Point(15, 101)
        Me.lbl_address_line_two.Name = "lbl_address_line_two"
        Me.lbl_address_line_two.Size = New System.Drawing.Size(120, 15)
        Me.lbl_address_line_two.TabIndex = 4
        Me.lbl_address_line_two.Text = "Address Line Two"
        '
        'lbl_city
        '
        Me.lbl_city.AutoSize = True
        Me.lbl_city.Location = New System.Drawing.Point(15, 128)
        Me.lbl_city.Name = "lbl_city"
        Me.lbl_city.Size = New System.Drawing.Size(30, 15)
        Me.lbl_city.TabIndex = 5
        Me.lbl_city.Text = "City"
        '
        'lbl_state
        '
        Me.lbl_state.AutoSize = True
        Me.lbl_state.Location = New System.Drawing.Point(97, 128)
        Me.lbl_state.Name = "lbl_state"
        Me.lbl_state.Size = New System.Drawing.Size(40, 15)
        Me.lbl_state.TabIndex = 6
        Me.lbl_state.Text = "State"
        '
        'lbl_zip_code
        '
        Me.lbl_zip_code.AutoSize = True
        Me.lbl_zip_code.Location = New System.Drawing.Point(184, 128)
        Me.lbl_zip_code.Name = "lbl_zip_code"
        Me.lbl_zip_code.Size = New System.Drawing.Size(64, 15)
        Me.lbl_zip_code.TabIndex = 7
        Me.lbl_zip_code.Text = "Zip Code"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_company_name)
        Me.GroupBox1.Controls.Add(Me.lbl_first_name)
        Me.GroupBox1.Controls.Add(Me.lbl_zip_code)
        Me.GroupBox1.Controls.Add(Me.lbl_last_name)
        Me.GroupBox1.Controls.Add(Me.lbl_state)
        Me.GroupBox1.Controls.Add(Me.lbl_address_line_one)
        Me.GroupBox1.Controls.Add(Me.lbl_city)
        Me.GroupBox1.Controls.Add(Me.lbl_address_line_two)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(319, 159)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "This Software Brought to you by:"
        '
        'lbl_company_name
        '
        Me.lbl_company_name.AutoSize = True
        Me.lbl_company_name.Location = New System.Drawing.Point(16, 25)
        Me.lbl_company_name.Name = "lbl_company_name"
        Me.lbl_company_name.Size = New System.Drawing.Size(108, 15)
        Me.lbl_company_name.TabIndex = 8
        Me.lbl_company_name.Text = "Company Name"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(770, 564)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.Text = "Intro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_first_name As System.Windows.Forms.Label
    Friend WithEvents lbl_last_name As System.Windows.Forms.Label
    Friend WithEvents lbl_address_line_one As System.Windows.Forms.Label
    Friend WithEvents lbl_address_line_two As System.Windows.Forms.Label
    Friend WithEvents lbl_city As System.Windows.Forms.Label
    Friend WithEvents lbl_state As System.Windows.Forms.Label
    Friend WithEvents lbl_zip_code As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_company_name As System.Windows.Forms.Label

End Class
