''' <summary>
''' Options, the title bar, the About box and help.
''' </summary>
Public Class MenuTests
    Inherits MainFormTest

    <Fact>
    Public Sub OptionsOkStoresAndRecalculatesCancelChangesNothing()
        F.NumNowDaseki.Value = 400
        ' OK stores the dialog's values, with the thirds selection 2 becoming OutCount 2. It also
        ' sets the three flags that the checkboxes control.
        Answer(Of AKZ.InitialBox)(Sub(D)
                                      D.DefAtBat.Value = 400
                                      D.DefInningA.Value = 100
                                      D.DefInningB.SelectedIndex = 2
                                      D.chkReach.Checked = True
                                      D.ChkSTB.Checked = True
                                      D.ChkSim.Checked = True
                                      D.CmbTitle.SelectedIndex = 1
                                      D.OK_Button.PerformClick()
                                  End Sub)
        F.MenuOption.PerformClick()
        Dim S As AKZ.MySettings = F.SettingsAKZ
        Assert.Equal({400D, 100D, 2D}, {S.AtBat, S.Innings, S.OutCount})
        Assert.True(S.Reach And S.Mode And S.SimKeep)
        ' The average is recalculated against the new limit: 400 plate appearances now meet 400.
        Assert.Equal("規定打席に到達しています", F.STB_Rulu.Text)
        ' Title setting 1 with no player selected shows "選手名" in place of a name.
        Assert.Equal("選手名 - 秋風", F.Text)
        ' Cancel discards 300, so AtBat stays at 400.
        Answer(Of AKZ.InitialBox)(Sub(D)
                                      D.DefAtBat.Value = 300
                                      D.Cancel_Button.PerformClick()
                                  End Sub)
        F.MenuOption.PerformClick()
        Assert.Equal(400D, F.SettingsAKZ.AtBat)
    End Sub

    <Fact>
    Public Sub TitleFollowsTheTitleSetting()
        ' Setting 1 shows the selected player, setting 2 the file name without its extension, and
        ' 0 the program name alone. Each setting is followed by an action that refreshes the
        ' title.
        F.SettingsAKZ.TitleBar = 1
        AddPlayers("山田")
        Assert.Equal("山田 - 秋風", F.Text)
        F.SettingsAKZ.TitleBar = 2
        AnswerFile("名前を付けて保存", BpdPath)
        F.MenuFileSaveAs.PerformClick()
        Assert.Equal("akz_test - 秋風", F.Text)
        F.SettingsAKZ.TitleBar = 0
        F.MenuMode.PerformClick()
        Assert.Equal("秋風", F.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionLine()
        Dim Version As String = Nothing
        Answer(Of AKZ.AboutBox)(Sub(D)
                                    Version = D.LabelVersion.Text
                                    D.OKButton.PerformClick()
                                End Sub)
        F.MenuVer.PerformClick()
        ' The version line is "バージョン" followed by three dot-separated numbers.
        Assert.Matches("^バージョン \d+\.\d+\.\d+$", Version)
    End Sub

    <Fact>
    Public Sub HelpWithoutTheHelpFileSaysSo()
        ' When AKZ.chm is absent, help shows a message captioned ヘルプ instead of opening.
        Dim Said = AnswerMessage("ヘルプ", DialogResult.OK)
        F.MenuHelpFile.PerformClick()
        Assert.Equal("AKZ.chmがありません", Said(0))
    End Sub
End Class
