''' <summary>
''' Batting average, ERA, digits, clearing and adding up, worked out by the main form's own handlers
''' (defaults: AtBat 446, Innings 144, RoundAVG 3, RoundERA 2).
''' </summary>
Public Class CalculationTests
    Inherits MainFormTest

    ''' <summary>
    ''' Current figures of 400 plate appearances, 100 at-bats and 30 hits, plus future figures of
    ''' 50, 20 and 8, so each average and each sum has a distinct expected value.
    ''' </summary>
    Private Sub EnterBatting()
        F.NumNowDaseki.Value = 400
        F.NumNowDasu.Value = 100
        F.NumNowHit.Value = 30
        F.NumSimDaseki.Value = 50
        F.NumSimDasu.Value = 20
        F.NumSimHit.Value = 8
    End Sub

    <Fact>
    Public Sub BattingAverageNowToComeAndCombined()
        EnterBatting()
        ' The current average is 30/100 = .300 and the future one is 8/20 = .400. The combined
        ' average is 38/120 = .3166…, which rounds to .317 at three digits.
        Assert.Equal({".300", ".400", ".317"}, {F.LblAvg0.Text, F.LblAvg1.Text, F.LblAvg2.Text})
        Assert.Equal({"450", "120", "38"}, {F.LblSumDaseki.Text, F.LblSumDasu.Text, F.LblSumHit.Text})
        ' 446 - 400 = 46, so the plate appearances still needed are counted from the current 400,
        ' not from the combined 450.
        Assert.Equal("規定打席まで 46打席です", F.STB_Rulu.Text)
        F.NumNowHit.Value = 101
        ' With more hits than at-bats (101 > 100), no average is shown, only "#".
        Assert.Equal("#", F.LblAvg0.Text)
    End Sub

    <Fact>
    Public Sub EraCarriesThirdsAndShowsInningsStillNeeded()
        ' ERA: 40 × 9 ÷ 140 1/3 innings = 2.565…, which is 2.57 at two digits. Combining 140 1/3
        ' with 2 2/3 gives exactly 143, so the thirds label is empty, and earned runs come to 40 +
        ' 1 = 41.
        F.TabBox.SelectedIndex = 1
        F.NumNowIng.Value = 140
        F.CmbNowIng.SelectedIndex = 1
        F.NumNowJisekiten.Value = 40
        F.NumSimIng.Value = 2
        F.CmbSimIng.SelectedIndex = 2
        F.NumSimJisekiten.Value = 1
        Assert.Equal("2.57", F.LblEra0.Text)
        Assert.Equal({"143", "", "41"}, {F.LblIngA.Text, F.LblIngB.Text, F.LblJisekiten.Text})
        ' 144 - 140 1/3 = 3 2/3, with two spaces before the fraction.
        Assert.Equal("規定投球回まで 3  2/3イニングです", F.STB_Rulu.Text)
        ' The text stays the same only if the OutCount thirds are added to the required innings:
        ' 144 1/3 - 140 2/3 = 3 2/3.
        F.SettingsAKZ.OutCount = 1
        F.CmbNowIng.SelectedIndex = 2
        Assert.Equal("規定投球回まで 3  2/3イニングです", F.STB_Rulu.Text)
        F.NumNowIng.Value = 0
        F.CmbNowIng.SelectedIndex = 0
        ' With zero innings pitched the ERA shows "∞".
        Assert.Equal("∞", F.LblEra0.Text)
    End Sub

    <Fact>
    Public Sub DigitsReRoundTheUnroundedValueAndStopAtTheEnds()
        F.NumNowDasu.Value = 3
        F.NumNowHit.Value = 1
        ' Up raises the digits to four, giving 1/3 = .3333. Two Down clicks stop at three, and
        ' .333 is rounded again from 1/3, not cut from .3333.
        F.MenuUp.PerformClick()
        Assert.Equal(".3333", F.LblAvg0.Text)
        F.MenuDown.PerformClick()
        F.MenuDown.PerformClick()
        Assert.Equal(3, F.ScrlAVG.Value)
        Assert.Equal(".333", F.LblAvg0.Text)
        ' Fifteen is the upper end, so Up leaves it unchanged.
        F.ScrlAVG.Value = 15
        F.MenuUp.PerformClick()
        Assert.Equal(15, F.ScrlAVG.Value)
    End Sub

    <Fact>
    Public Sub ClearEmptiesInputsAndDropsSelectionButKeepsTheRecord()
        AddPlayers("山田")
        F.NumNowDasu.Value = 100
        F.NumNowHit.Value = 30
        ' The hits went into the selected player's record as they were typed. Clear zeroes the
        ' inputs and drops the selection without writing those zeros back.
        F.MenuClear.PerformClick()
        Assert.Equal({0D, 0D}, {F.NumNowDasu.Value, F.NumNowHit.Value})
        Assert.Equal({"", ""}, {F.LblAvg0.Text, F.Box0.Text})
        Assert.Equal(-1, F.ListBox0.SelectedIndex)
        Assert.Equal(30D, F.BattiingDataArry(0).Hit)
    End Sub

    <Fact>
    Public Sub AddUpMovesCombinedFiguresIntoCurrentOnes()
        EnterBatting()
        ' Add-up folds the future figures into the current ones (400 + 50, 100 + 20, 30 + 8) and
        ' zeroes the future inputs, so the average becomes 38/120 = .317.
        F.MenuPlayerCle.PerformClick()
        Assert.Equal({450D, 120D, 38D}, {F.NumNowDaseki.Value, F.NumNowDasu.Value, F.NumNowHit.Value})
        Assert.Equal({0D, 0D, 0D}, {F.NumSimDaseki.Value, F.NumSimDasu.Value, F.NumSimHit.Value})
        Assert.Equal(".317", F.LblAvg0.Text)
    End Sub
End Class
