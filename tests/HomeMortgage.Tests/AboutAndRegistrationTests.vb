''' <summary>
''' Checks that the about box shows the assembly's own product name and version, and that
''' registration refuses input twice: first when a field is blank, then when the code does not pass.
''' The saved registry values are deleted before and after, so each run starts with nothing stored.
''' </summary>
Public Class AboutAndRegistrationTests

    <Fact>
    Public Sub AboutShowsTheProductNameAndVersion()
        Dim box = Forms.AboutBox1
        box.Show()
        Assert.Equal("Streamline Your Debt", box.LabelProductName.Text)
        Assert.Contains(GetType(AboutBox1).Assembly.GetName().Version.ToString(), box.LabelVersion.Text)
        box.Close()
    End Sub

    <Fact>
    Public Sub RegisterAsksForEveryFieldAndRefusesAMadeUpCode()
        Dim key = ProgramKey()
        For Each name In {"email", "first_name", "last_name", "registration"}
            key.DeleteValue(name, False)
        Next
        Dim form = Forms.registration
        form.Show()
        Try
            form.txt_email.Text = "someone@example.com"
            form.txt_first_name.Text = "Ada"
            form.txt_last_name.Text = ""
            form.txt_registration.Text = "12345"
            ' A blank last name must stop the form before anything is stored, so the email value
            ' is still absent afterwards.
            Assert.Equal({"Please fill out all the fields."}, Messages(Sub() Click(form, "Button1_Click")))
            Assert.Null(key.GetValue("email"))

            form.txt_last_name.Text = "Lovelace"
            Dim said = Messages(Sub() Click(form, "Button1_Click"))
            Assert.StartsWith("Please Enter a Valid Registration Code", said.Single())
            Assert.False(registered)
            ' While the user is not registered, the main window's schedule buttons must stay
            ' disabled.
            Assert.False(Forms.mdi_main.Button2.Enabled)
            Assert.False(Forms.mdi_main.Button3.Enabled)
            Assert.False(Forms.mdi_main.Button4.Enabled)
        Finally
            For Each name In {"email", "first_name", "last_name", "registration"}
                key.DeleteValue(name, False)
            Next
        End Try
    End Sub
End Class
