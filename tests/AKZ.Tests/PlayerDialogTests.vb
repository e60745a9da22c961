''' <summary>
''' The four jobs that go through DialogPlayer, each opened by the main form's own menu handler.
''' </summary>
Public Class PlayerDialogTests
    Inherits MainFormTest

    <Fact>
    Public Sub AddNamesAddsEachLineAndSelectsTheFirst()
        ' The blank middle line is dropped, so two players are added, each to both the list and
        ' the records. The first name is selected.
        AnswerPlayer("山田" & vbCrLf & vbCrLf & "鈴木")
        F.MenuPalyerAdd.PerformClick()
        Assert.Equal(New Object() {"山田", "鈴木"}, F.ListBox0.Items.Cast(Of Object).ToArray())
        Assert.Equal(New String() {"山田", "鈴木"}, F.BattiingDataArry.Select(Function(B) B.Player).ToArray())
        Assert.Equal(0, F.ListBox0.SelectedIndex)
        Assert.Equal("山田", F.Box0.Text)
    End Sub

    <Fact>
    Public Sub AddDataRecordsTheFiguresInTheInputs()
        F.NumNowDasu.Value = 20
        F.NumNowHit.Value = 5
        AnswerPlayer("佐藤")
        ' Add-data creates a player from the figures already in the inputs: 5/20 = .250.
        F.MenuNowAdd.PerformClick()
        Assert.Equal("佐藤", F.ListBox0.SelectedItem)
        Assert.Equal(20D, F.BattiingDataArry(0).Dasu)
        Assert.Equal(5D, F.BattiingDataArry(0).Hit)
        Assert.Equal(".250", F.LblAvg0.Text)
    End Sub

    <Fact>
    Public Sub RenameChangesListAndRecordOnThePitchingSide()
        F.TabBox.SelectedIndex = 1
        AddPlayers("松坂")
        Dim Shown As String = Nothing, Title As String = Nothing
        ' In rename mode the dialog opens with the current name filled in, and the title names the
        ' pitching side because the pitching tab is active.
        Answer(Of AKZ.DialogPlayer)(Sub(D)
                                        Shown = D.TxtName.Text
                                        Title = D.Text
                                        D.TxtName.Text = "田中"
                                        D.OK_Button.PerformClick()
                                    End Sub)
        F.PopReName.PerformClick()
        Assert.Equal("松坂", Shown)
        Assert.Equal("投手の選手名を変更", Title)
        ' An input change after the rename must keep the new name in the record and in the name
        ' box.
        F.NumNowJisekiten.Value = 1
        Assert.Equal({"田中", "田中", "田中"}, {F.ListBox1.Items(0), F.PitchingDataArry(0).Player, F.Box1.Text})
    End Sub

    <Fact>
    Public Sub DeleteRemovesListItemAndRecord()
        AddPlayers("山田", "鈴木")
        ' In delete mode OK is enabled with no text, so clicking it confirms deleting the selected
        ' first player.
        Answer(Of AKZ.DialogPlayer)(Sub(D) D.OK_Button.PerformClick())
        F.PopDel.PerformClick()
        Assert.Equal(New Object() {"鈴木"}, F.ListBox0.Items.Cast(Of Object).ToArray())
        Assert.Equal("鈴木", F.BattiingDataArry.Single().Player)
    End Sub

    <Fact>
    Public Sub InputsAfterADeleteLeaveTheOtherPlayersRecordAlone()
        AddPlayers("山田", "鈴木")
        Answer(Of AKZ.DialogPlayer)(Sub(D) D.OK_Button.PerformClick())
        F.PopDel.PerformClick()
        ' With its record deleted, later input changes leave the remaining player's figures at
        ' zero.
        F.NumNowDasu.Value = 10
        Assert.Equal("鈴木", F.BattiingDataArry.Single().Player)
        Assert.Equal(0D, F.BattiingDataArry(0).Dasu)
    End Sub

    <Fact>
    Public Sub SelectingAfterDeletingTheLastPlayerLoadsTheOther()
        AddPlayers("山田", "鈴木")
        ' The 20 entered for 山田 stays in his record when 鈴木 is selected and deleted, and is
        ' reloaded on selecting index 0.
        F.NumNowDasu.Value = 20
        F.ListBox0.SelectedIndex = 1
        Answer(Of AKZ.DialogPlayer)(Sub(D) D.OK_Button.PerformClick())
        F.PopDel.PerformClick()
        F.ListBox0.SelectedIndex = 0
        Assert.Equal({"山田", "20"}, {F.Box0.Text, F.NumNowDasu.Value.ToString})
    End Sub

    <Fact>
    Public Sub DeletingTheOnlyPlayerLeavesNoRecord()
        AddPlayers("山田")
        Answer(Of AKZ.DialogPlayer)(Sub(D) D.OK_Button.PerformClick())
        F.PopDel.PerformClick()
        ' Deleting the last player on either side leaves the record array as Nothing rather than
        ' empty.
        Assert.Null(F.BattiingDataArry)
        F.TabBox.SelectedIndex = 1
        AddPlayers("松坂")
        Answer(Of AKZ.DialogPlayer)(Sub(D) D.OK_Button.PerformClick())
        F.PopDel.PerformClick()
        Assert.Null(F.PitchingDataArry)
    End Sub

    <Fact>
    Public Sub OkWithNoNameKeepsTheDialogOpenAndAddsNothing()
        Answer(Of AKZ.DialogPlayer)(Sub(D)
                                        ' A single space trims to nothing, so OK stays disabled
                                        ' and clicking it does nothing. The nested answer then
                                        ' cancels the dialog that is still open.
                                        D.TxtName.Text = " "
                                        D.OK_Button.PerformClick()
                                        Answer(Of AKZ.DialogPlayer)(Sub(StillOpen) StillOpen.Cancel_Button.PerformClick())
                                    End Sub)
        F.MenuNowAdd.PerformClick()
        Assert.Equal(0, F.ListBox0.Items.Count)
        Assert.Null(F.BattiingDataArry)
    End Sub
End Class
