Imports Xunit

''' <summary>Each job of 002_Altadex through its own menu item, with stand-ins on COM4 and COM5.</summary>
Public Class JobTests
    Implements IDisposable

    Private ReadOnly Stand As New Instrument("002", "COM4", "COM5")
    Private ReadOnly Form As New Altadex.Form1()

    Public Sub New()
        Form.Show()
        Form.ComGp0.Text = "5"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Stand.Dispose()
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedPorts()
        Assert.Equal(Altadex.My.Settings.ComGp1Config.ToString(), Form.ComGp1.Text)
        Using Other As New Altadex.Form1()
            Other.Show()
            Assert.Equal(Altadex.My.Settings.ComGp0Config.ToString(), Other.ComGp0.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayCurrentSettingsFillsBothGroups()
        Form.QueryCurrent1940ASettingsToolStripMenuItem.PerformClick()
        For Each Box As TextBox In {Form.Freq1A, Form.Freq1B, Form.Freq0A, Form.Freq0B}
            Assert.Equal("10", Box.Text)
        Next
        For Each Box As TextBox In {Form.Atten1A, Form.Atten1B, Form.Atten0A, Form.Atten0B}
            Assert.Equal("0", Box.Text)
        Next
    End Sub
End Class
