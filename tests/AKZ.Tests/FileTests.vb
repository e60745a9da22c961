''' <summary>
''' New file, save, open, reopening the last file, and what closing keeps for the next start.
''' </summary>
Public Class FileTests
    Inherits MainFormTest

    ''' <summary>
    ''' The answer is queued before the click because the save dialog is modal and blocks
    ''' PerformClick until it closes.
    ''' </summary>
    Private Sub SaveAs()
        AnswerFile("名前を付けて保存", BpdPath)
        F.MenuFileSaveAs.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveWritesBpdAndOpenReadsItBack()
        AddPlayers("山田")
        F.NumNowDaseki.Value = 400
        F.NumNowDasu.Value = 100
        F.NumNowHit.Value = 30
        F.TabBox.SelectedIndex = 1
        AddPlayers("松坂")
        F.NumNowIng.Value = 140
        F.CmbNowIng.SelectedIndex = 1
        F.NumNowJisekiten.Value = 40
        SaveAs()
        ' Each row holds a side digit (0 for batting, 1 for pitching), the name and three figures,
        ' separated by tabs and ending in CRLF. For a pitcher the fourth field is the thirds
        ' index, 1 here.
        Assert.Equal("0" & vbTab & "山田" & vbTab & "400" & vbTab & "100" & vbTab & "30" & vbCrLf &
                     "1" & vbTab & "松坂" & vbTab & "140" & vbTab & "1" & vbTab & "40" & vbCrLf, File.ReadAllText(BpdPath, Text.Encoding.UTF8))
        ' No message answer is queued, so starting a new file right after a save is expected to
        ' ask nothing.
        F.MenuNewFile.PerformClick()
        Assert.Equal({0, 0}, {F.ListBox0.Items.Count, F.ListBox1.Items.Count})
        AnswerFile("開く", BpdPath)
        F.MenuFileOpen.PerformClick()
        Assert.Equal({"山田", "松坂"}, {F.ListBox0.Items(0), F.ListBox1.Items(0)})
        Assert.Equal(1, F.PitchingDataArry(0).InningB)
        ' Save writes back to the path of the opened file without a dialog. StartsWith is used
        ' because the pitching row follows the batting row.
        F.ListBox0.SelectedIndex = 0
        F.NumNowHit.Value = 31
        F.MenuFileSave.PerformClick()
        Assert.StartsWith("0" & vbTab & "山田" & vbTab & "400" & vbTab & "100" & vbTab & "31" & vbCrLf, File.ReadAllText(BpdPath))
    End Sub

    <Fact>
    Public Sub AutoOpenReopensTheLastFileAtTheNextStart()
        AddPlayers("山田")
        SaveAs()
        ' Auto-open is ticked after saving, and closing stores it with the file path for the next
        ' start.
        F.MenuAutoOpen.PerformClick()
        F.Close()
        F = StartMain()
        Assert.True(F.MenuAutoOpen.Checked)
        Assert.Equal("山田", F.ListBox0.Items(0))
        Assert.Equal(BpdPath, F.UsedFileFullName)
        ' A row with two fields instead of five makes the file unreadable. The message is queued
        ' before StartMain because it appears while the form starts up.
        File.WriteAllText(BpdPath, "0" & vbTab & "鈴木" & vbCrLf)
        F.Close()
        Dim Told = AnswerMessage("秋風", DialogResult.OK)
        F = StartMain()
        Assert.Equal("ファイルを読み込めませんでした", Told(0))
        ' A failed load leaves no records and no current path.
        Assert.Null(F.BattiingDataArry)
        Assert.Equal(String.Empty, F.UsedFileFullName)
    End Sub

    <Fact>
    Public Sub ClosingKeepsPositionTabAndDigits()
        F.Left = 50
        F.Top = 60
        F.TabBox.SelectedIndex = 1
        F.NumNowIng.Value = 1
        ' On the pitching tab, Up changes the ERA digits from 2 to 3. The restart shows them kept
        ' together with the form position and the tab, and the mode text follows the restored tab.
        F.MenuUp.PerformClick()
        F.Close()
        Assert.True(File.Exists(ConfigPath))
        F = StartMain()
        Assert.Equal({50, 60, 1, 3}, {F.Left, F.Top, F.TabBox.SelectedIndex, F.ScrlERA.Value})
        Assert.Equal("防御率モード", F.STB_Mode.Text)
    End Sub

    <Fact>
    Public Sub ClosingWithChangesAsksAndYesSaves()
        AddPlayers("山田")
        ' Yes leads into Save As because no file has been saved yet, so the new player is written
        ' with zero figures.
        Dim Asked = AnswerMessage("秋風", DialogResult.Yes)
        AnswerFile("名前を付けて保存", BpdPath)
        F.Close()
        Assert.Equal("変更を保存しますか", Asked(0))
        Assert.Equal("0" & vbTab & "山田" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbCrLf, File.ReadAllText(BpdPath))
    End Sub

    <Fact>
    Public Sub NewFileWithChangesAsksFirst()
        AddPlayers("山田")
        ' Cancel abandons the new file and keeps the unsaved list as it was.
        Dim Asked = AnswerMessage("秋風", DialogResult.Cancel)
        F.MenuNewFile.PerformClick()
        Assert.Equal("変更を保存しますか", Asked(0))
        Assert.Equal("山田", F.ListBox0.Items(0))
    End Sub

    <Fact>
    Public Sub SavingALockedFileSaysSoAndStaysUnsaved()
        AddPlayers("山田")
        SaveAs()
        ' The input change leaves something unsaved. A stream opened with FileShare.None then
        ' makes the save fail, so the message appears and Saved stays False.
        F.NumNowDasu.Value = 10
        Dim Told = AnswerMessage("秋風", DialogResult.OK)
        Using Lock As New FileStream(BpdPath, FileMode.Open, FileAccess.Read, FileShare.None)
            F.MenuFileSave.PerformClick()
        End Using
        Assert.Equal("ファイルを保存できませんでした", Told(0))
        Assert.False(F.Saved)
    End Sub

    <Fact>
    Public Sub OpeningAFileWithAShortRowSaysSoAndLoadsNothing()
        ' One short row rejects the whole file, including the valid first row.
        File.WriteAllText(BpdPath, "0" & vbTab & "山田" & vbTab & "400" & vbTab & "100" & vbTab & "30" & vbCrLf & "0" & vbTab & "鈴木" & vbCrLf)
        AnswerFile("開く", BpdPath)
        Dim Told = AnswerMessage("秋風", DialogResult.OK)
        F.MenuFileOpen.PerformClick()
        Assert.Equal("ファイルを読み込めませんでした", Told(0))
        Assert.Null(F.BattiingDataArry)
        Assert.Equal(String.Empty, F.UsedFileFullName)
    End Sub
End Class
