Public Class main

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative path resolves against the current working directory; a missing or non-RTF
        ' file leaves the box empty.
        Try
            'Attempts to open the RichTextBox if the file exists.
            RichTextBox1.LoadFile("Streamline_Your_Debt.rtf")
        Catch ex As Exception
            'If the file fails to open we catch the error and do nothing
            'so the user does not experience any negative effects.
        End Try
    End Sub

    Private Sub lbl_address_line_two_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_address_line_two.Click

    End Sub

End Class
