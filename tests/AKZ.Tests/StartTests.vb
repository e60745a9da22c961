''' <summary>
''' The start: the main form as the program makes it, with the default settings.
''' </summary>
Public Class StartTests
    Inherits MainFormTest

    <Fact>
    Public Sub MainFormLoadsInBattingModeAndCalculates()
        Assert.Equal({"打率モード", "表示", "秋風"}, {F.STB_Mode.Text, F.STB_List.Text, F.Text})
        Assert.Equal({560, 3, 2}, {F.Width, F.ScrlAVG.Value, F.ScrlERA.Value})
        F.NumNowDasu.Value = 100
        F.NumNowHit.Value = 30
        Assert.Equal(".300", F.LblAvg0.Text)
    End Sub
End Class
