' Collects an email, first name, last name and registration code, pre-filling them on load from a
' current-user registry subkey. On submit, each field is passed to WriteToRegistry under that same
' subkey, then check_registration decides whether three buttons on mdi_main are enabled or
' disabled. The form closes after submit whatever the outcome.
Imports Microsoft.Win32

Public Class registration
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim IsWriteOK As Boolean
        ' Only exactly empty boxes fail this check, so a box holding just spaces passes.
        If Not check_text_boxes() Then
            MsgBox("Please fill out all the fields.")
        Else
            'write the fields to the registry
            Try
                ' All four writes share one Try, so an exception in any write skips the ones after
                ' it. Validation below still runs either way.
                IsWriteOK = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "email", txt_email.Text)
                IsWriteOK = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "first_name", txt_first_name.Text)
                IsWriteOK = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "last_name", txt_last_name.Text)
                IsWriteOK = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Streamline Mortgage\", "registration", txt_registration.Text)
            Catch ex As Exception

            End Try
            'now check to see if the registration code is a good one. 
            If check_registration() Then
                'enable all the buttons 
                mdi_main.Button4.Enabled = True
                mdi_main.Button2.Enabled = True
                mdi_main.Button3.Enabled = True
            Else
                ' Only the text box is cleared here. Values already written to the registry stay
                ' as entered.
                MsgBox("Please Enter a Valid Registration Code and the email address used to register the software")
                'clear the registration code
                txt_registration.Text = ""
                'disable all the buttons. 
                mdi_main.Button4.Enabled = False
                mdi_main.Button2.Enabled = False
                mdi_main.Button3.Enabled = False
            End If
            'close the window. 

            Me.Close()
        End If
    End Sub
    Private Sub registration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'populate the fields
        Try
            Dim email, first_name, last_name, registration As Object
            Dim Key As RegistryKey
            Key = Registry.CurrentUser
            ' OpenSubKey returns Nothing when the subkey is absent, as on first run. The GetValue
            ' call then throws, the Catch swallows it, and the boxes keep their designer defaults.
            Key = Key.OpenSubKey("SOFTWARE\Streamline Mortgage")

            email = Key.GetValue("email")
            registration = Key.GetValue("registration")
            first_name = Key.GetValue("first_name")
            last_name = Key.GetValue("last_name")
            ' GetValue yields Nothing for a missing value, and assigning Nothing to Text shows an
            ' empty box.
            txt_email.Text = email
            txt_first_name.Text = first_name
            txt_last_name.Text = last_name
            txt_registration.Text = registration
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing anything or touching mdi_main's buttons.
        Me.Close()
    End Sub
    Private Function check_text_boxes()
        If txt_email.Text = "" Or txt_first_name.Text = "" Or txt_last_name.Text = "" Or txt_registration.Text = "" Then
            Return False
        End If
        Return True
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://vendor.example/blog/?p=27")
    End Sub
End Class
