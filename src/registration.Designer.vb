<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registration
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
        Me.components = New System.ComponentModel.Container()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_registration = New System.Windows.Forms.Label()
        Me.txt_registration = New System.Windows.Forms.TextBox()
        Me.lbl_first_name = New System.Windows.Forms.Label()
        Me.txt_first_name = New System.Windows.Forms.TextBox()
        Me.txt_last_name = New System.Windows.Forms.TextBox()
        Me.lbl_last_name = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbl_register_header = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txt_email
        '
        Me.txt_email.Location = New System.Drawing.Point(165, 73)
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(205, 20)
        Me.txt_email.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_email, "Please Enter a valid Email address.")
        '
        'lbl_email
        '
        Me.lbl_email.AutoSize = True
        Me.lbl_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_email.Location = New System.Drawing.Point(81, 78)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(48, 15)
        Me.lbl_email.TabIndex = 1
        Me.lbl_email.Text = "Email:"
        '
        'lbl_registration
        '
        Me.lbl_registration.AutoSize = True
        Me.lbl_registration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_registration.Location = New System.Drawing.Point(3, 178)
        Me.lbl_registration.Name = "lbl_registration"
        Me.lbl_registration.Size = New System.Drawing.Size(126, 15)
        Me.lbl_registration.TabIndex = 2
        Me.lbl_registration.Text = "Registration Code:"
        '
        'txt_registration
        '
        Me.txt_registration.Location = New System.Drawing.Point(165, 173)
        Me.txt_registration.Name = "txt_registration"
        Me.txt_registration.Size = New System.Drawing.Size(205, 20)
        Me.txt_registration.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_registration, "Please Enter a registration code if you have one. If not, leave this field empty.")
        '
        'lbl_first_name
        '
        Me.lbl_first_name.AutoSize = True
        Me.lbl_first_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_first_name.Location = New System.Drawing.Point(48, 110)
        Me.lbl_first_name.Name = "lbl_first_name"
        Me.lbl_first_name.Size = New System.Drawing.Size(81, 15)
        Me.lbl_first_name.TabIndex = 4
        Me.lbl_first_name.Text = "First Name:"
        '
        'txt_first_name
        '
        Me.txt_first_name.Location = New System.Drawing.Point(165, 105)
        Me.txt_first_name.Name = "txt_first_name"
        Me.txt_first_name.Size = New System.Drawing.Size(205, 20)
        Me.txt_first_name.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_first_name, "Please Enter your first name.")
        '
        'txt_last_name
        '
        Me.txt_last_name.Location = New System.Drawing.Point(165, 137)
        Me.txt_last_name.Name = "txt_last_name"
        Me.txt_last_name.Size = New System.Drawing.Size(205, 20)
        Me.txt_last_name.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_last_name, "Please Enter you last name.")
        '
        'lbl_last_name
        '
        Me.lbl_last_name.AutoSize = True
        Me.lbl_last_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_last_name.Location = New System.Drawing.Point(49, 142)
        Me.lbl_last_name.Name = "lbl_last_name"
        Me.lbl_last_name.Size = New System.Drawing.Size(80, 15)
        Me.lbl_last_name.TabIndex = 7
        Me.lbl_last_name.Text = "Last Name:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(242, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 31)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Register"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(336, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 31)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbl_register_header
        '
        Me.lbl_register_header.AutoSize = True
        Me.lbl_register_header.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_register_header.Location = New System.Drawing.Point(161, 22)
        Me.lbl_register_header.Name = "lbl_register_header"
        Me.lbl_register_header.Size = New System.Drawing.Size(107, 20)
        Me.lbl_register_header.TabIndex = 9
        Me.lbl_register_header.Text = "Registration"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 262)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(239, 15)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Click here to get a registrtation code"
        '
        'registration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(453, 286)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lbl_register_header)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbl_last_name)
        Me.Controls.Add(Me.txt_last_name)
        Me.Controls.Add(Me.txt_first_name)
        Me.Controls.Add(Me.lbl_first_name)
        Me.Controls.Add(Me.txt_registration)
        Me.Controls.Add(Me.lbl_registration)
        Me.Controls.Add(Me.lbl_email)
        Me.Controls.Add(Me.txt_email)
        Me.Name = "registration"
        Me.Text = "Registration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents lbl_email As System.Windows.Forms.Label
    Friend WithEvents lbl_registration As System.Windows.Forms.Label
    Friend WithEvents txt_registration As System.Windows.Forms.TextBox
    Friend WithEvents lbl_first_name As System.Windows.Forms.Label
    Friend WithEvents txt_first_name As System.Windows.Forms.TextBox
    Friend WithEvents txt_last_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_last_name As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbl_register_header As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
