''' <summary>
''' Choosing and stepping through players, switching sides and showing the list.
''' </summary>
Public Class ListTests
    Inherits MainFormTest

    <Fact>
    Public Sub LeavingAPlayerZeroesItsFutureFiguresUnlessKept()
        AddPlayers("山田", "鈴木")
        F.NumNowDasu.Value = 10
        F.NumSimDasu.Value = 5
        F.ListBox0.SelectedIndex = 1
        ' The new player starts with zeros. Coming back restores the current 10 from the record,
        ' but the future figures were zeroed on leaving.
        Assert.Equal({0D, 0D}, {F.NumNowDasu.Value, F.NumSimDasu.Value})
        F.ListBox0.SelectedIndex = 0
        Assert.Equal({10D, 0D}, {F.NumNowDasu.Value, F.NumSimDasu.Value})
        ' With SimKeep on, the future figures survive leaving and returning.
        F.SettingsAKZ.SimKeep = True
        F.NumSimDasu.Value = 5
        F.ListBox0.SelectedIndex = 1
        F.ListBox0.SelectedIndex = 0
        Assert.Equal(5D, F.NumSimDasu.Value)
    End Sub

    <Fact>
    Public Sub PreviousAndNextWrapAtBothEnds()
        AddPlayers("A", "B", "C")
        ' Adding selects index 0, so Previous wraps to the last player (2) and Next wraps back to
        ' 0.
        F.MenuBefor.PerformClick()
        Assert.Equal(2, F.ListBox0.SelectedIndex)
        F.MenuAfter.PerformClick()
        Assert.Equal(0, F.ListBox0.SelectedIndex)
        F.MenuAfter.PerformClick()
        Assert.Equal("B", F.Box0.Text)
    End Sub

    <Fact>
    Public Sub ModeSwitchAndTabsShowOneSide()
        ' The mode menu and the tabs both switch sides, and only that side's name box stays
        ' visible.
        F.MenuMode.PerformClick()
        Assert.Equal("防御率モード", F.STB_Mode.Text)
        Assert.True(F.Box1.Visible And Not F.Box0.Visible)
        F.TabBox.SelectedIndex = 0
        Assert.Equal("打率モード", F.STB_Mode.Text)
        Assert.True(F.Box0.Visible And Not F.Box1.Visible)
    End Sub

    <Fact>
    Public Sub ListDisplayHidesAndShowsTheList()
        ' Hiding the list narrows the form from 560 to 390. Clicking the status bar shows the list
        ' again and sets the menu check.
        F.MenuList.PerformClick()
        Assert.Equal({390, 0}, {F.Width, If(F.TabBox.Visible, 1, 0)})
        Assert.Equal("非表示", F.STB_List.Text)
        F.STB_List.PerformClick()
        Assert.Equal({560, 1}, {F.Width, If(F.TabBox.Visible, 1, 0)})
        Assert.True(F.MenuList.Checked)
    End Sub
End Class
