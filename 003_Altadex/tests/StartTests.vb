Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub StartQueryFillsTheBoxes()
        Using Stand As New Instrument("003"), Form As New Altadex.Form1(), Answers As New Dialogs(Form, "OK")
            Form.Show()
            Assert.Contains("will attempt to establish communications", Answers.AllSeen())
            Assert.Equal("4", Form.ComGp1.Text)
            Assert.Equal("10.00000000000", Form.Freq2.Text)
            Assert.Equal("0.00", Form.Phase2.Text)
            Assert.Equal("100.0", Form.Amp2.Text)
            Assert.Equal("1", Form.Prescale.Text)
            Assert.Equal("1", Form.Divide.Text)
            Assert.Equal("Internal", Form.ClockSource.Text)
        End Using
    End Sub
End Class
