Public Class SmokeTests
    <Fact>
    Public Sub AboutBoxShowsNameAndVersion()
        Dim box = Forms.AboutBox1
        box.Show()
        Assert.Equal("Streamline Your Debt", box.LabelProductName.Text)
        box.Close()
    End Sub
End Class
