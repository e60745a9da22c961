' Main form of a two-sided data tool. Side 0 keeps an array of AVGDATA records and side 1 keeps an
' array of ERADATA records; each array is listed by name in its own list box. Choosing a name
' copies that record into the numeric inputs, and their ValueChanged handlers run ClassAVG or
' ClassERA to fill the result labels. AVGorERA, which follows the selected tab, decides which
' list, group box and calculator every menu command works on. Code that writes to the inputs first
' detaches those handlers with Event_OFF and reattaches them with Event_ON. MySettings is read
' from AKZ.config in the startup folder on load and written back on closing.
Imports System.IO
Imports System.Xml.Serialization

Public Class akzMain
    ''' <summary>
    ''' Field separator for CreateSaveData in both nested structures; they can use this private
    ''' constant because they are nested inside the class.
    ''' </summary>
    Private Const TAB_STRING As String = vbTab
    ''' <summary>
    ''' 開いてるファイルのフルパス
    ''' </summary>
    Friend UsedFileFullName As String = String.Empty

    ''' <summary>
    ''' One AVGDATA per entry in ListBox0. The list box's SelectedIndex is used directly as the
    ''' array index, so the list and the array must keep the same order and length. DataNothing sets
    ''' the array to Nothing.
    ''' </summary>
    Friend BattiingDataArry() As AVGDATA
    ''' <summary>
    ''' Pitching counterpart of BattiingDataArry, kept in step with ListBox1 by index in the same
    ''' way.
    ''' </summary>
    Friend PitchingDataArry() As ERADATA
    ''' <summary>
    ''' Working copy of the selected batting record. AVGDATA is a structure, so assigning an array
    ''' element here copies it, and later edits to this field do not reach the array.
    ''' </summary>
    Friend BattiingData As AVGDATA
    ''' <summary>
    ''' Working copy of the selected pitching record; as a structure copy it is independent of
    ''' PitchingDataArry.
    ''' </summary>
    Friend PitchingData As ERADATA


    ''' <summary>
    ''' Passed to the add, rename and delete helper classes to say which action they serve. Delete
    ''' is -1, so ReName, AddArry and AddData take 0, 1 and 2.
    ''' </summary>
    Enum DlgMode As Integer
        Delete = -1
        ReName
        AddArry
        AddData
    End Enum


    ''' <summary>
    ''' 最後に保存されてたカレントラインのインデックス番号。なんも選択されてないときは-1
    ''' </summary>
    Friend PitcherIndex As Integer = -1
    ''' <summary>
    ''' Batting counterpart of PitcherIndex. Player deletion, MenuClear and DataNothing set it back
    ''' to -1.
    ''' </summary>
    Friend BatterIndex As Integer = -1


#Region "フラグ"
    '上書き保存されたらTrueになる
    Friend Saved As Boolean = True
    ''' <summary>
    ''' タブの選択状態(0:打率モード、1:防御率モード)
    ''' </summary>
    Friend AVGorERA As Integer = 0

    ''' <summary>
    ''' 壊れてたらDefaultに修復する
    ''' </summary>
    Friend SettingsAKZ As New MySettings

#End Region

    ''' <summary>
    ''' Index 0 is the batting side and index 1 the pitching side, so AVGorERA can index these
    ''' arrays directly. Form1_Load fills them and stores each index in Tag for the shared handlers.
    ''' </summary>
    Friend NameListBox(1) As ListBox
    Friend DataBox(1) As GroupBox

#Region "定数"
    Private Const MODE_AVG As String = "打率モード"
    Private Const MODE_ERA As String = "防御率モード"
    ''' <summary>
    ''' Form width while the list tab is shown; ListOpen switches between this and MinSize.
    ''' </summary>
    Private Const DefSize As Integer = 560
    Private Const MinSize As Integer = 390
#End Region

#Region "ヘルプ・コンフィグファイル"
    ''' <summary>
    ''' Filled in Form1_Load only when AKZ.chm exists beside the executable.
    ''' </summary>
    Private HelpPath As String = String.Empty
    ''' <summary>
    ''' Starts as the startup folder; Form1_Load adds the file name and FormClosing writes the
    ''' settings to the full path.
    ''' </summary>
    Private IniFilePath As String = System.Windows.Forms.Application.StartupPath
#End Region
    ''' <summary>
    ''' Records last loaded into the inputs. Their Sim values are cleared when another record is
    ''' chosen, unless SimKeep is set; -1 means there is none.
    ''' </summary>
    Private BefPicIndex As Integer = -1
    Private BefBatIndex As Integer = -1

    ''' <summary>
    ''' Reading the config sits in a Try with an empty Catch, so a missing or unreadable file leaves
    ''' SettingsAKZ as the default New MySettings. All form setup is in Finally so it runs in both
    ''' cases. Saved is set True at the end because opening the last file is not an edit.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Strings.Right(IniFilePath, 1) IsNot "\" Then
                IniFilePath &= "\"
            End If
            IniFilePath &= "AKZ.config"
            ' FileMode.Open throws when AKZ.config does not exist yet, for example on the first
            ' run; the empty Catch absorbs that.
            Using fs As New FileStream(IniFilePath, FileMode.Open)
                Dim Serializer As New XmlSerializer(GetType(MySettings))
                SettingsAKZ = CType(Serializer.Deserialize(fs), MySettings)
                fs.Close()
            End Using
        Catch ex As Exception
        Finally
            Dim FO As ClassFileOpen
            With Me
                .MenuList.Checked = SettingsAKZ.ListOpen
                ' A stored negative position becomes 10. For example, Top -30 reopens the window
                ' at Top 10, so it does not start partly above or left of the screen origin.
                If .SettingsAKZ.Top < 0 Then
                    .SettingsAKZ.Top = 10
                End If
                If .SettingsAKZ.Left < 0 Then
                    .SettingsAKZ.Left = 10
                End If
                .Top = .SettingsAKZ.Top
                .Left = .SettingsAKZ.Left
                ' The scroll values are set before the ValueChanged handlers are attached in the
                ' next lines, so restoring the digits does not run the label rounding on startup.
                .ScrlAVG.Value = .SettingsAKZ.RoundAVG
                .ScrlERA.Value = .SettingsAKZ.RoundERA
                AddHandler .ScrlAVG.ValueChanged, AddressOf ScrlAVG_ValueChanged
                AddHandler .ScrlERA.ValueChanged, AddressOf ScrlERA_ValueChanged
                For i As Integer = 0 To 1
                    NameListBox(i) = New ListBox
                    DataBox(i) = New GroupBox
                Next
                NameListBox = New ListBox() {.ListBox0, .ListBox1}
                DataBox = New GroupBox() {.Box0, .Box1}
                ' Each list box and group box gets Tag 0 or 1. The shared handlers read Tag to
                ' know which side raised the event.
                For i As Integer = 0 To 1
                    NameListBox(i).Tag = i
                    DataBox(i).Tag = i
                    AddHandler NameListBox(i).SelectedIndexChanged, AddressOf NameListBox_SelectedIndexChanged
                    AddHandler NameListBox(i).MouseDown, AddressOf NameListBox_MouseDown
                    AddHandler DataBox(i).TextChanged, AddressOf DataBox_TextChanged
                Next
                ' Only the field is set here; TabBox.SelectedIndex is applied further down, after
                ' ListOpen has sized the form.
                .AVGorERA = .SettingsAKZ.TabIndex
                .CmbNowIng.SelectedIndex = 0
                .CmbSimIng.SelectedIndex = 0
                ' The last file is reopened only when auto-open is on and the file still exists.
                ' Otherwise, or when it can't be read, the name is dropped.
                If .SettingsAKZ.FileOpen Then
                    .MenuAutoOpen.Checked = .SettingsAKZ.FileOpen
                    UsedFileFullName = .SettingsAKZ.FileName
                    If File.Exists(UsedFileFullName) Then
                        FO = New ClassFileOpen(Me)
                        If Not FO.FileOpen(UsedFileFullName) Then
                            UsedFileFullName = String.Empty
                        End If
                    Else
                        UsedFileFullName = String.Empty
                        .STB_Rulu.Text = String.Empty
                    End If
                Else
                    UsedFileFullName = String.Empty
                End If
                ' Built the same way as the config path. HelpProvider is wired only when the .chm
                ' exists, and MenuHelpFile_Click checks the file again at click time.
                HelpPath = System.Windows.Forms.Application.StartupPath
                If HelpPath.Substring(HelpPath.Length - 1, 1) <> "\" Then
                    HelpPath &= "\"
                End If
                HelpPath &= "AKZ.chm"
                If File.Exists(HelpPath) Then
                    .HelpProvider1.SetShowHelp(Me, True)
                    .HelpProvider1.HelpNamespace = HelpPath
                End If
            End With
            ToolTips.SetToolTips(Me)
            TitleBar.SetTitle(Me, SettingsAKZ.TabIndex)
            ' The calculation handlers are attached only after the inputs have their start values
            ' and any file has loaded, so none of that setup runs CalcAVG or CalcERA.
            Event_ON()
            With Me
                ListOpen()
                ' Setting SelectedIndex raises TabBox_SelectedIndexChanged only if the index
                ' actually changes. STB_Mode is therefore set explicitly here to cover tab 0,
                ' which is already selected.
                .TabBox.SelectedIndex = .AVGorERA
                Select Case .AVGorERA
                    Case 0
                        .STB_Mode.Text = MODE_AVG
                    Case 1
                        .STB_Mode.Text = MODE_ERA
                End Select
                .STB_Rulu.Text = String.Empty
            End With
        End Try
        Saved = True
    End Sub

    ''' <summary>
    ''' Starts another process of the same executable with its own empty data; any start failure is
    ''' ignored.
    ''' </summary>
    Private Sub MenuNewWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewWindow.Click
        Try
            Dim ExePath As String = System.Windows.Forms.Application.ExecutablePath
            Process.Start(ExePath)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Flips the setting from the menu's current check state, then mirrors it back to the menu. The
    ''' flag reaches AKZ.config only when the form closes.
    ''' </summary>
    Private Sub MenuAutoOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAutoOpen.Click
        SettingsAKZ.FileOpen = Not MenuAutoOpen.Checked
        MenuAutoOpen.Checked = SettingsAKZ.FileOpen
    End Sub

    ''' <summary>
    ''' This pushes typed text into Value at once, so ValueChanged (and the calculation) fires while
    ''' typing, not only when focus leaves. A number outside Minimum to Maximum (0 to 9999), or
    ''' text that is not a number, leaves Value as it was. Setting an unchanged Value raises no
    ''' ValueChanged. The other nine TextChanged handlers below follow the same rule.
    ''' </summary>
    Private Sub NumNowDaseki_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNowDaseki.TextChanged
        ' CDec throws on empty or non-numeric text, for example while the field is cleared before
        ' typing. The Catch then reassigns the current Value.
        Try
            Dim Value As Decimal = CDec(NumNowDaseki.Text)
            If Value > NumNowDaseki.Maximum OrElse Value < NumNowDaseki.Minimum Then
                Value = NumNowDaseki.Value
            End If
            NumNowDaseki.Value = Value
        Catch ex As Exception
            NumNowDaseki.Value = NumNowDaseki.Value
        End Try
    End Sub

    Private Sub NumSimDaseki_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSimDaseki.TextChanged
        Try
            Dim Value As Decimal = CDec(NumSimDaseki.Text)
            If Value > NumSimDaseki.Maximum OrElse Value < NumSimDaseki.Minimum Then
                Value = NumSimDaseki.Value
            End If
            NumSimDaseki.Value = Value
        Catch ex As Exception
            NumSimDaseki.Value = NumSimDaseki.Value
        End Try
    End Sub

    Private Sub NumNowDasu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNowDasu.TextChanged
        Try
            Dim Value As Decimal = CDec(NumNowDasu.Text)
            If Value > NumNowDasu.Maximum OrElse Value < NumNowDasu.Minimum Then
                Value = NumNowDasu.Value
            End If
            NumNowDasu.Value = Value
        Catch ex As Exception
            NumNowDasu.Value = NumNowDasu.Value
        End Try
    End Sub

    Private Sub NumSimDasu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSimDasu.TextChanged
        Try
            Dim Value As Decimal = CDec(NumSimDasu.Text)
            If Value > NumSimDasu.Maximum OrElse Value < NumSimDasu.Minimum Then
                Value = NumSimDasu.Value
            End If
            NumSimDasu.Value = Value
        Catch ex As Exception
            NumSimDasu.Value = NumSimDasu.Value
        End Try
    End Sub

    Private Sub NumNowHit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNowHit.TextChanged
        Try
            Dim Value As Decimal = CDec(NumNowHit.Text)
            If Value > NumNowHit.Maximum OrElse Value < NumNowHit.Minimum Then
                Value = NumNowHit.Value
            End If
            NumNowHit.Value = Value
        Catch ex As Exception
            NumNowHit.Value = NumNowHit.Value
        End Try
    End Sub

    Private Sub NumSimHit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSimHit.TextChanged
        Try
            Dim Value As Decimal = CDec(NumSimHit.Text)
            If Value > NumSimHit.Maximum OrElse Value < NumSimHit.Minimum Then
                Value = NumSimHit.Value
            End If
            NumSimHit.Value = Value
        Catch ex As Exception
            NumSimHit.Value = NumSimHit.Value
        End Try
    End Sub

    Private Sub NumNowIng_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNowIng.TextChanged
        Try
            Dim Value As Decimal = CDec(NumNowIng.Text)
            If Value > NumNowIng.Maximum OrElse Value < NumNowIng.Minimum Then
                Value = NumNowIng.Value
            End If
            NumNowIng.Value = Value
        Catch ex As Exception
            NumNowIng.Value = NumNowIng.Value
        End Try
    End Sub

    Private Sub NumSimIng_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSimIng.TextChanged
        Try
            Dim Value As Decimal = CDec(NumSimIng.Text)
            If Value > NumSimIng.Maximum OrElse Value < NumSimIng.Minimum Then
                Value = NumSimIng.Value
            End If
            NumSimIng.Value = Value
        Catch ex As Exception
            NumSimIng.Value = NumSimIng.Value
        End Try
    End Sub

    Private Sub NumNowJisekiten_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNowJisekiten.TextChanged
        Try
            Dim Value As Decimal = CDec(NumNowJisekiten.Text)
            If Value > NumNowJisekiten.Maximum OrElse Value < NumNowJisekiten.Minimum Then
                Value = NumNowJisekiten.Value
            End If
            NumNowJisekiten.Value = Value
        Catch ex As Exception
            NumNowJisekiten.Value = NumNowJisekiten.Value
        End Try
    End Sub

    Private Sub NumSimJisekiten_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSimJisekiten.TextChanged
        Try
            Dim Value As Decimal = CDec(NumSimJisekiten.Text)
            If Value > NumSimJisekiten.Maximum OrElse Value < NumSimJisekiten.Minimum Then
                Value = NumSimJisekiten.Value
            End If
            NumSimJisekiten.Value = Value
        Catch ex As Exception
            NumSimJisekiten.Value = NumSimJisekiten.Value
        End Try
    End Sub

    ''' <summary>
    ''' These twelve handlers have no Handles clause; Event_ON and Event_OFF attach and detach them.
    ''' The six batting inputs run CalcAVG, and the four pitching inputs and two combo boxes run
    ''' CalcERA.
    ''' </summary>
    Private Sub NumNowDaseki_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumSimDaseki_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumNowDasu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumSimDasu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumNowHit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumSimHit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcAVG()
    End Sub

    Private Sub NumNowIng_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    Private Sub NumSimIng_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    Private Sub NumNowJisekiten_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    Private Sub NumSimJisekiten_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    Private Sub CmbNowIng_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    Private Sub CmbSimIng_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcERA()
    End Sub

    ''' <summary>
    ''' AddHandler adds a second delegate when one is already attached, so calling Event_ON twice
    ''' without Event_OFF in between would run each calculation twice per change. Calls must stay
    ''' paired.
    ''' </summary>
    Private Sub Event_ON()
        AddHandler NumNowDaseki.ValueChanged, AddressOf NumNowDaseki_ValueChanged
        AddHandler NumSimDaseki.ValueChanged, AddressOf NumSimDaseki_ValueChanged
        AddHandler NumNowDasu.ValueChanged, AddressOf NumNowDasu_ValueChanged
        AddHandler NumSimDasu.ValueChanged, AddressOf NumSimDasu_ValueChanged
        AddHandler NumNowHit.ValueChanged, AddressOf NumNowHit_ValueChanged
        AddHandler NumSimHit.ValueChanged, AddressOf NumSimHit_ValueChanged
        AddHandler NumNowIng.ValueChanged, AddressOf NumNowIng_ValueChanged
        AddHandler CmbNowIng.SelectedIndexChanged, AddressOf CmbNowIng_SelectedIndexChanged
        AddHandler NumNowJisekiten.ValueChanged, AddressOf NumNowJisekiten_ValueChanged
        AddHandler NumSimIng.ValueChanged, AddressOf NumSimIng_ValueChanged
        AddHandler CmbSimIng.SelectedIndexChanged, AddressOf CmbSimIng_SelectedIndexChanged
        AddHandler NumSimJisekiten.ValueChanged, AddressOf NumSimJisekiten_ValueChanged
    End Sub

    ''' <summary>
    ''' Removing a handler that is not attached does nothing, so calling this when handlers are
    ''' already off is harmless.
    ''' </summary>
    Private Sub Event_OFF()
        RemoveHandler NumNowDaseki.ValueChanged, AddressOf NumNowDaseki_ValueChanged
        RemoveHandler NumSimDaseki.ValueChanged, AddressOf NumSimDaseki_ValueChanged
        RemoveHandler NumNowDasu.ValueChanged, AddressOf NumNowDasu_ValueChanged
        RemoveHandler NumSimDasu.ValueChanged, AddressOf NumSimDasu_ValueChanged
        RemoveHandler NumNowHit.ValueChanged, AddressOf NumNowHit_ValueChanged
        RemoveHandler NumSimHit.ValueChanged, AddressOf NumSimHit_ValueChanged
        RemoveHandler NumNowIng.ValueChanged, AddressOf NumNowIng_ValueChanged
        RemoveHandler CmbNowIng.SelectedIndexChanged, AddressOf CmbNowIng_SelectedIndexChanged
        RemoveHandler NumNowJisekiten.ValueChanged, AddressOf NumNowJisekiten_ValueChanged
        RemoveHandler NumSimIng.ValueChanged, AddressOf NumSimIng_ValueChanged
        RemoveHandler CmbSimIng.SelectedIndexChanged, AddressOf CmbSimIng_SelectedIndexChanged
        RemoveHandler NumSimJisekiten.ValueChanged, AddressOf NumSimJisekiten_ValueChanged
    End Sub

    ''' <summary>
    ''' A fresh ClassAVG is built on the form for each calculation. Handlers are off during
    ''' AVG_Calc, so any input value it changes does not call CalcAVG again.
    ''' </summary>
    Private Sub CalcAVG()
        Dim AVG As ClassAVG
        AVG = New ClassAVG(Me)
        Event_OFF()
        AVG.AVG_Calc()
        With Me
            ' Re-enables the digit scroll bar and the Up/Down menus that ControlReset disables.
            ' Any successful calculation turns them on, even when no record is selected.
            .ScrlAVG.Enabled = True
            .MenuUp.Enabled = True
            .MenuDown.Enabled = True
        End With
        Event_ON()
    End Sub

    ''' <summary>
    ''' Pitching counterpart of CalcAVG with the same handler-off wrapping. It re-enables ScrlERA
    ''' rather than ScrlAVG.
    ''' </summary>
    Private Sub CalcERA()
        Dim ERA As ClassERA
        ERA = New ClassERA(Me)
        Event_OFF()
        ERA.ERA_Calc()
        With Me
            .ScrlERA.Enabled = True
            .MenuUp.Enabled = True
            .MenuDown.Enabled = True
        End With
        Event_ON()
    End Sub

    ''' <summary>
    ''' Copies the dialog's choices into SettingsAKZ only on OK, then refreshes the title and
    ''' recalculates the active side so the new settings apply to the shown results.
    ''' </summary>
    Private Sub MenuInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using F As New InitialBox(SettingsAKZ)
            If F.ShowDialog(Me) = DialogResult.OK Then
                With SettingsAKZ
                    .AtBat = F.GetBat
                    .Innings = F.GetOut
                    .OutCount = F.GetOutCount
                    .Mode = F.GetModeChange
                    .SimKeep = F.GetSimKeep
                    .TitleBar = F.GetTitle
                    .Reach = F.GetRechMode
                End With
                TitleBar.SetTitle(Me, AVGorERA)
                Select Case AVGorERA
                    Case 0
                        CalcAVG()
                    Case 1
                        CalcERA()
                End Select
            End If
        End Using
    End Sub

    ''' <summary>
    ''' DataNothing runs before the dialog opens, so the lists and file name are already cleared
    ''' even if the dialog is then cancelled. A file that can't be read leaves them cleared. As in
    ''' MenuNewFile_Click, the empty lists count as saved.
    ''' </summary>
    Private Sub MenuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileOpen.Click
        If Not ConfirmDiscard() Then
            Exit Sub
        End If
        DataNothing()
        Saved = True
        Dim FO As ClassFileOpen
        FO = New ClassFileOpen(Me)
        FO.ShowOpen()
        Try
            ' Both a cancelled dialog and an empty name skip loading. When FileOpen fails, the
            ' name is dropped and SettingsAKZ.FileName keeps its earlier value.
            If Not FO.GetCancel AndAlso FO.GetOpenFileName IsNot String.Empty Then
                UsedFileFullName = FO.GetOpenFileFullName
                If Not FO.FileOpen(UsedFileFullName) Then
                    UsedFileFullName = String.Empty
                    Exit Sub
                End If
                ' Stored so that auto-open finds this file on the next start; FormClosing also
                ' writes UsedFileFullName here.
                SettingsAKZ.FileName = UsedFileFullName
                TitleBar.SetTitle(Me, SettingsAKZ.TabIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks as closing does before the lists are emptied. False keeps them: Cancel was chosen, or Yes
    ''' was chosen and nothing was saved.
    ''' </summary>
    Private Function ConfirmDiscard() As Boolean
        If Not Saved Then
            Select Case MessageBox.Show("変更を保存しますか", "秋風", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    FileSave()
                    Return Saved
                Case DialogResult.Cancel
                    Return False
            End Select
        End If
        ' Reached when Saved is already True or the user chose No, so the caller may discard the
        ' data.
        Return True
    End Function

    Private Sub MenuNewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewFile.Click
        If Not ConfirmDiscard() Then
            Exit Sub
        End If
        ' The lists are emptied and count as saved, because there is nothing left to lose.
        DataNothing()
        Saved = True
    End Sub

    Private Sub MenuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileSave.Click
        FileSave()
    End Sub

    Private Sub MenuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileSaveAs.Click
        FileSaveAs()
    End Sub

    ''' <summary>
    ''' A True result from ShowSave is treated as a cancelled dialog, here and in FileSaveAs.
    ''' Nothing is written and Saved keeps its value, as it does when the file can't be written.
    ''' </summary>
    Private Sub FileSave()
        Dim FS As ClassFileSave
        FS = New ClassFileSave(Me)
        If UsedFileFullName = String.Empty Then
            If FS.ShowSave Then
                Exit Sub
            End If
            UsedFileFullName = FS.GetSaveFileFullName
            If Not FS.FileSave(UsedFileFullName) Then
                Exit Sub
            End If
        Else
            If Not FS.FileSave(UsedFileFullName) Then
                Exit Sub
            End If
        End If
        If SettingsAKZ.TitleBar = 2 Then
            TitleBar.SetTitle(Me, 2)
        End If
        Saved = True
    End Sub

    ''' <summary>
    ''' Unlike FileSave, the dialog always opens even when a file name is already known. The chosen
    ''' name replaces UsedFileFullName before the write is attempted.
    ''' </summary>
    Private Sub FileSaveAs()
        Dim FS As ClassFileSave
        FS = New ClassFileSave(Me)
        If Not FS.ShowSave Then
            UsedFileFullName = FS.GetSaveFileFullName
            If Not FS.FileSave(UsedFileFullName) Then
                Exit Sub
            End If
            If SettingsAKZ.TitleBar = 2 Then
                TitleBar.SetTitle(Me, 2)
            End If
            Saved = True
        End If
    End Sub

    ''' <summary>
    ''' Count is read before adding, and the new entry takes that index. For example, with three
    ''' names the new one is index 3, and selecting it loads the record through
    ''' NameListBox_SelectedIndexChanged.
    ''' </summary>
    Private Sub MenuPalyerAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPalyerAdd.Click, PopAdd.Click
        Dim AddName As ClassAddNameArry
        Dim Count As Integer = NameListBox(AVGorERA).Items.Count
        AddName = New ClassAddNameArry(Me, AVGorERA, DlgMode.AddArry, Count)
        If AddName.GetNameArry Then
            Select Case AVGorERA
                Case 0
                    AddName.AddBattiingPlayData()
                Case 1
                    AddName.AddPitchingPlayData()
            End Select
            NameListBox(AVGorERA).SelectedIndex = Count
            Saved = False
        End If
    End Sub

    ''' <summary>
    ''' MenuONOFF enables this only when nothing is selected. The new entry is selected as the last
    ''' item of the active list.
    ''' </summary>
    Private Sub MenuNowAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNowAdd.Click
        Dim AddData As ClassAddData
        Dim LastIndex As Integer
        Try
            AddData = New ClassAddData(Me, AVGorERA, DlgMode.AddData)
            If AddData.GetPlayerName Then
                Select Case AVGorERA
                    Case 0
                        AddData.AddBattiingPlayData()
                    Case 1
                        AddData.AddPitchingPlayData()
                End Select
                LastIndex = NameListBox(AVGorERA).Items.Count - 1
                NameListBox(AVGorERA).SelectedIndex = LastIndex
                Saved = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With no selection, SelectedItem would be Nothing, so the handler stops first. After removal
    ''' only the active side is reset, and its indexes go to -1 so no input is written back to the
    ''' player that now holds the deleted player's index.
    ''' </summary>
    Private Sub MenuPlayerDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPlayerDel.Click, PopDel.Click
        Dim Index As Integer = NameListBox(AVGorERA).SelectedIndex
        If Index = -1 Then
            Exit Sub
        End If
        Dim Del As ClassDelete
        ' SelectedItem is safe to read here because Index = -1 has already returned.
        Dim PlayerName As String = NameListBox(AVGorERA).SelectedItem.ToString
        Del = New ClassDelete(Me, AVGorERA, DlgMode.Delete, PlayerName, Index)
        If Del.RemovePlayerName Then
            Del.SetRemoveListAndFlg()
            Select Case AVGorERA
                Case 0
                    Del.RemoveBattingData()
                    BatterIndex = -1
                    BefBatIndex = -1
                    ControlReset(False, True, False)
                Case 1
                    Del.RemovePitcingData()
                    PitcherIndex = -1
                    BefPicIndex = -1
                    ControlReset(False, False, True)
            End Select
            Saved = False
        End If
    End Sub

    ''' <summary>
    ''' Does nothing without a selection. Saved becomes False only when the rename dialog reports a
    ''' new name.
    ''' </summary>
    Private Sub MenuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuName.Click, PopReName.Click
        Dim Index As Integer = NameListBox(AVGorERA).SelectedIndex
        If Index > -1 Then
            Dim ReName As ClassAddName
            Dim PlayerName As String = NameListBox(AVGorERA).SelectedItem.ToString
            ReName = New ClassAddName(Me, AVGorERA, DlgMode.ReName, PlayerName, Index)
            If ReName.GetPlayerName Then
                ReName.PlayerReName()
                Saved = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen record into the inputs with the handlers detached, so the six assignments
    ''' do not start six calculations on half-filled data. Finally reattaches them even after an
    ''' exception, and then one calculation runs on the complete values.
    ''' </summary>
    Private Sub NameListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer
        Dim LB As ListBox = TryCast(sender, ListBox)
        ' -1 happens when the selection is cleared, for example by MenuClear or after Items.Clear,
        ' so there is no record to load.
        If LB.SelectedIndex = -1 Or LB.Items.Count = 0 Then
            Exit Sub
        End If
        Index = CInt(LB.Tag)
        Try
            With Me
                Event_OFF()
                Select Case Index
                    Case 0
                        ' The previous record is cleared in place in the array before the index
                        ' moves. For example, moving from player 2 to player 5 zeroes the Sim
                        ' values of element 2, unless SimKeep is on.
                        If .BefBatIndex <> -1 AndAlso Not SettingsAKZ.SimKeep Then
                            .BattiingDataArry(.BefBatIndex).SimClear()
                        End If
                        .BatterIndex = LB.SelectedIndex
                        .BattiingData.Initialize()
                        ' Copies the array element. Input edits made later are not written back to
                        ' the array by this handler.
                        .BattiingData = .BattiingDataArry(.BatterIndex)
                        .DataBox(Index).Text = LB.SelectedItem.ToString
                        .NumNowDaseki.Value = .BattiingData.Daseki
                        .NumNowDasu.Value = .BattiingData.Dasu
                        .NumNowHit.Value = .BattiingData.Hit
                        .NumSimDaseki.Value = .BattiingData.DasekiSim
                        .NumSimDasu.Value = .BattiingData.DasuSim
                        .NumSimHit.Value = .BattiingData.HitSim
                        .BefBatIndex = .BatterIndex
                    Case 1
                        If .BefPicIndex <> -1 AndAlso Not SettingsAKZ.SimKeep Then
                            .PitchingDataArry(.BefPicIndex).SimClear()
                        End If
                        .PitcherIndex = LB.SelectedIndex
                        .PitchingData.Initialize()
                        .PitchingData = .PitchingDataArry(.PitcherIndex)
                        .DataBox(Index).Text = LB.SelectedItem.ToString
                        .NumNowIng.Value = .PitchingData.InningA
                        ' InningB is used directly as the combo index. A value outside the combo's
                        ' items throws, and the empty Catch then leaves the remaining pitching
                        ' inputs unfilled.
                        .CmbNowIng.SelectedIndex = .PitchingData.InningB
                        .NumNowJisekiten.Value = .PitchingData.Jisekiten
                        .NumSimIng.Value = .PitchingData.InningSimA
                        .CmbSimIng.SelectedIndex = .PitchingData.InningSimB
                        .NumSimJisekiten.Value = .PitchingData.JisekitenSim
                        .BefPicIndex = .PitcherIndex
                End Select
            End With
        Catch ex As Exception
        Finally
            Event_ON()
        End Try
        ' Runs after Event_ON, so any value the calculator writes is handled normally and the
        ' labels reflect the newly loaded record.
        Select Case Index
            Case 0
                CalcAVG()
            Case 1
                CalcERA()
        End Select
    End Sub

    ''' <summary>
    ''' Hovering over or clicking the menu bar refreshes the enabled states before a submenu opens.
    ''' </summary>
    Private Sub MainMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainMenu.MouseHover, MainMenu.Click
        MenuONOFF()
    End Sub

    Private Sub NameListBox_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs)
        MenuONOFF()
    End Sub

    ''' <summary>
    ''' With a selection, rename and delete are enabled and MenuNowAdd is disabled; with none, the
    ''' reverse. The pop-up menu follows the same rule.
    ''' </summary>
    Private Sub MenuONOFF()
        Dim Index As Integer = NameListBox(AVGorERA).SelectedIndex
        With Me
            If Index = -1 Then
                .MenuName.Enabled = False
                .MenuPlayerDel.Enabled = False
                .MenuNowAdd.Enabled = True
                PopDel.Enabled = False
                PopReName.Enabled = False
            Else
                .MenuName.Enabled = True
                .MenuPlayerDel.Enabled = True
                .MenuNowAdd.Enabled = False
                PopDel.Enabled = True
                PopReName.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Toggles from the menu's check state, while STB_List_Click toggles from the setting. Both end
    ''' with the menu and the setting in agreement before ListOpen applies the width.
    ''' </summary>
    Private Sub MenuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuList.Click
        MenuList.Checked = Not MenuList.Checked
        SettingsAKZ.ListOpen = MenuList.Checked
        ListOpen()
    End Sub

    Private Sub STB_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STB_List.Click
        SettingsAKZ.ListOpen = Not SettingsAKZ.ListOpen
        MenuList.Checked = SettingsAKZ.ListOpen
        ListOpen()
    End Sub

    ''' <summary>
    ''' Width is set to a fixed constant each time, so any width the user dragged is replaced when
    ''' the list is shown or hidden.
    ''' </summary>
    Private Sub ListOpen()
        With Me
            If .SettingsAKZ.ListOpen Then
                .TabBox.Visible = True
                .Width = DefSize
                .STB_List.Text = "表示"
            Else
                .TabBox.Visible = False
                .Width = MinSize
                .STB_List.Text = "非表示"
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same settings copy as MenuInitial_Click, plus a refresh of the tooltips. Recalculating the
    ''' active side shows results under the new settings at once.
    ''' </summary>
    Private Sub MenuOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOption.Click
        Using F As New InitialBox(SettingsAKZ)
            If F.ShowDialog(Me) = DialogResult.OK Then
                With SettingsAKZ
                    .AtBat = F.GetBat
                    .Innings = F.GetOut
                    .OutCount = F.GetOutCount
                    .Mode = F.GetModeChange
                    .SimKeep = F.GetSimKeep
                    .TitleBar = F.GetTitle
                    .Reach = F.GetRechMode
                End With
                ToolTips.SetToolTips(Me)
                TitleBar.SetTitle(Me, AVGorERA)
                Select Case AVGorERA
                    Case 0
                        CalcAVG()
                    Case 1
                        CalcERA()
                End Select
            End If
        End Using
    End Sub

    ''' <summary>
    ''' ScrollBar.Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so at the upper
    ''' limit the click is swallowed by the Catch. Any change in Value runs ScrlAVG_ValueChanged.
    ''' </summary>
    Private Sub MenuUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuUp.Click
        Try
            Select Case AVGorERA
                Case 0
                    ScrlAVG.Value += 1
                Case 1
                    ScrlERA.Value += 1
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MenuUp_Click. At Minimum, subtracting 1 throws and the click does nothing.
    ''' </summary>
    Private Sub MenuDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDown.Click
        Try
            Select Case AVGorERA
                Case 0
                    ScrlAVG.Value -= 1
                Case 1
                    ScrlERA.Value -= 1
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-rounds the three result labels from the unrounded values stored in their Tags, using the
    ''' scroll bar value as the digit count. Tags of -1 or -2 leave the label text as it was. Each
    ''' label has its own Try, so a Tag that cannot convert empties only that label.
    ''' </summary>
    Private Sub ScrlAVG_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Digits As Integer = ScrlAVG.Value
            Dim Avg As Decimal
            Try
                Avg = CDec(LblAvg0.Tag)
                If Not (Avg = -1) And Not (Avg = -2) Then
                    LblAvg0.Text = RoundPotition.RoundAE(Avg, Digits, "#.")
                End If
            Catch ex0 As Exception
                LblAvg0.Text = String.Empty
            End Try
            Try
                Avg = CDec(LblAvg1.Tag)
                If Not (Avg = -1) And Not (Avg = -2) Then
                    LblAvg1.Text = RoundPotition.RoundAE(Avg, Digits, "#.")
                End If
            Catch ex1 As Exception
                LblAvg1.Text = String.Empty
            End Try
            Try
                Avg = CDec(LblAvg2.Tag)
                If Not (Avg = -1) And Not (Avg = -2) Then
                    LblAvg2.Text = RoundPotition.RoundAE(Avg, Digits, "#.")
                End If
            Catch ex2 As Exception
                LblAvg2.Text = String.Empty
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as ScrlAVG_ValueChanged for the three ERA labels; the only difference is the format
    ''' string "0." passed to RoundAE.
    ''' </summary>
    Private Sub ScrlERA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Digits As Integer = ScrlERA.Value
            Dim Era As Decimal
            Try
                Era = CDec(LblEra0.Tag)
                If Not (Era = -1) And Not (Era = -2) Then
                    LblEra0.Text = RoundPotition.RoundAE(Era, Digits, "0.")
                End If
            Catch ex0 As Exception
                LblEra0.Text = String.Empty
            End Try
            Try
                Era = CDec(LblEra1.Tag)
                If Not (Era = -1) And Not (Era = -2) Then
                    LblEra1.Text = RoundPotition.RoundAE(Era, Digits, "0.")
                End If
            Catch ex1 As Exception
                LblEra1.Text = String.Empty
            End Try
            Try
                Era = CDec(LblEra2.Tag)
                If Not (Era = -1) And Not (Era = -2) Then
                    LblEra2.Text = RoundPotition.RoundAE(Era, Digits, "0.")
                End If
            Catch ex2 As Exception
                LblEra2.Text = String.Empty
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the active side's selection and inputs; the data arrays are left as they are.
    ''' Resetting both indexes first keeps the next selection from clearing Sim values of the record
    ''' shown before.
    ''' </summary>
    Private Sub MenuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClear.Click
        With Me
            Select Case .AVGorERA
                Case 0
                    .BatterIndex = -1
                    .BefBatIndex = -1
                    .ControlReset(False, True, False)
                    .BattiingData.Initialize()
                    .NameListBox(0).SelectedIndex = -1
                    .NumNowDasu.Focus()
                Case 1
                    .PitcherIndex = -1
                    .BefPicIndex = -1
                    .ControlReset(False, False, True)
                    .PitchingData.Initialize()
                    .NameListBox(1).SelectedIndex = -1
                    .NumNowIng.Focus()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Drops both arrays and resets both sides. The title is always rebuilt for tab 0, whichever
    ''' tab is active.
    ''' </summary>
    Private Sub DataNothing()
        With Me
            .BattiingDataArry = Nothing
            .PitchingDataArry = Nothing
            .BatterIndex = -1
            .PitcherIndex = -1
            .BefBatIndex = -1
            .BefPicIndex = -1
            .ControlReset(False, True, True)
            .ListBox0.Items.Clear()
            .ListBox1.Items.Clear()
            .UsedFileFullName = String.Empty
        End With
        TitleBar.SetTitle(Me, 0)
    End Sub

    ''' <summary>
    ''' B resets the batting inputs and labels and P resets the pitching ones. When GoK is True, the
    ''' group box caption is kept, which is how DataPlus keeps the player name. Handlers are off
    ''' while fields are zeroed, so no calculation runs on the zeros.
    ''' </summary>
    Private Sub ControlReset(ByVal GoK As Boolean, ByVal B As Boolean, ByVal P As Boolean)
        Event_OFF()
        Try
            With Me
                .STB_Rulu.Text = String.Empty
                .MenuUp.Enabled = False
                .MenuDown.Enabled = False
                ' Tags on the inputs and result labels are set to Nothing along with the text, so
                ' no result from the previous record survives in a Tag.
                If B Then
                    If Not GoK Then
                        .DataBox(0).Text = String.Empty
                    End If
                    .NumNowDaseki.Value = 0
                    .NumSimDaseki.Value = 0
                    .NumNowDasu.Value = 0
                    .NumSimDasu.Value = 0
                    .NumNowHit.Value = 0
                    .NumSimHit.Value = 0
                    .NumNowDaseki.Tag = Nothing
                    .NumNowDasu.Tag = Nothing
                    .NumNowHit.Tag = Nothing
                    .LblAvg0.Text = String.Empty
                    .LblAvg1.Text = String.Empty
                    .LblAvg2.Text = String.Empty
                    .LblSumDaseki.Text = String.Empty
                    .LblSumDasu.Text = String.Empty
                    .LblSumHit.Text = String.Empty
                    .LblAvg0.Tag = Nothing
                    .LblAvg1.Tag = Nothing
                    .LblAvg2.Tag = Nothing
                    .ScrlAVG.Enabled = False
                End If
                ' Both combo boxes go back to index 0, matching their start state in Form1_Load.
                If P Then
                    If Not GoK Then
                        .DataBox(1).Text = String.Empty
                    End If
                    .NumNowIng.Value = 0
                    .NumSimIng.Value = 0
                    .CmbNowIng.SelectedIndex = 0
                    .CmbSimIng.SelectedIndex = 0
                    .NumNowJisekiten.Value = 0
                    .NumSimJisekiten.Value = 0
                    .NumNowIng.Tag = Nothing
                    .CmbNowIng.Tag = Nothing
                    .NumNowJisekiten.Tag = Nothing
                    .LblEra0.Text = String.Empty
                    .LblEra1.Text = String.Empty
                    .LblEra2.Text = String.Empty
                    .LblIngA.Text = String.Empty
                    .LblIngB.Text = String.Empty
                    .LblJisekiten.Text = String.Empty
                    .LblEra0.Tag = Nothing
                    .LblEra1.Tag = Nothing
                    .LblEra2.Tag = Nothing
                    .ScrlERA.Enabled = False
                End If
            End With
        Catch ex As Exception
        Finally
            Event_ON()
        End Try
    End Sub

    Private Sub MenuPlayerCle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPlayerCle.Click
        DataPlus()
    End Sub

    ''' <summary>
    ''' Runs the active calculator, resets that side while keeping its caption, and puts the
    ''' calculator's totals into the Now inputs. The Sim inputs are left at zero. Any exception
    ''' leaves Saved unchanged.
    ''' </summary>
    Private Sub DataPlus()
        Dim AVG As ClassAVG
        Dim ERA As ClassERA
        With Me
            Select Case AVGorERA
                Case 0
                    Try
                        AVG = New ClassAVG(Me)
                        AVG.AVG_Calc()
                        ' ControlReset ends with Event_ON, so each of the following assignments
                        ' triggers a calculation, and the last one leaves results for the combined
                        ' values.
                        ControlReset(True, True, False)
                        .NumNowDaseki.Value = AVG.GetDaseki
                        .NumNowDasu.Value = AVG.GetDasu
                        .NumNowHit.Value = AVG.GetHit
                        Saved = False
                    Catch ex As Exception
                    End Try
                Case 1
                    Try
                        ERA = New ClassERA(Me)
                        ERA.ERA_Calc()
                        ControlReset(True, False, True)
                        .NumNowIng.Value = ERA.GetAllIningA
                        .CmbNowIng.SelectedIndex = ERA.GetAllIningB
                        .NumNowJisekiten.Value = ERA.GetAllJisekiten
                        Saved = False
                    Catch ex As Exception
                    End Try
            End Select
        End With
    End Sub

#Region "メニュー"
#Region "ヘルプ"

    ''' <summary>
    ''' The help file is checked again at click time, so a file removed after startup gives the
    ''' message instead of an error.
    ''' </summary>
    Private Sub MenuHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelpFile.Click
        If File.Exists(HelpProvider1.HelpNamespace) Then
            Try
                Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
            Catch ex As Exception
            End Try
        Else
            MessageBox.Show("AKZ.chmがありません", "ヘルプ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub MenuVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuVer.Click
        Using F As New AboutBox
            F.ShowDialog(Me)
        End Using
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Shows only the active group box. A calculation runs only when that side has a selection,
    ''' because CalcAVG and CalcERA would otherwise enable the scroll bar and Up/Down menus with no
    ''' record loaded.
    ''' </summary>
    Private Sub TabBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabBox.SelectedIndexChanged
        Try
            AVGorERA = TabBox.SelectedIndex
            STB_Rulu.Text = String.Empty
            Select Case AVGorERA
                Case 0
                    DataBox(1).Visible = False
                    DataBox(0).Visible = True
                    STB_Mode.Text = MODE_AVG
                    If ListBox0.SelectedIndex >= 0 Then
                        CalcAVG()
                    End If
                Case 1
                    DataBox(0).Visible = False
                    DataBox(1).Visible = True
                    STB_Mode.Text = MODE_ERA
                    If ListBox1.SelectedIndex >= 0 Then
                        CalcERA()
                    End If
            End Select
            ' Stored so that Form1_Load reopens the same tab on the next start.
            SettingsAKZ.TabIndex = AVGorERA
            TitleBar.SetTitle(Me, AVGorERA)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMode.Click
        ModoChange()
    End Sub

    ''' <summary>
    ''' A click on the status label also raises STB_Mode_MouseDown. The Mode setting makes the two
    ''' exclusive: True switches tabs here, False moves between players there.
    ''' </summary>
    Private Sub STB_Mode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STB_Mode.Click
        If SettingsAKZ.Mode Then
            ModoChange()
        End If
    End Sub

    ''' <summary>
    ''' Only flips the tab index. Setting TabBox.SelectedIndex raises TabBox_SelectedIndexChanged,
    ''' which sets AVGorERA again and does the rest.
    ''' </summary>
    Private Sub ModoChange()
        Select Case AVGorERA
            Case 0
                AVGorERA = 1
            Case 1
                AVGorERA = 0
        End Select
        TabBox.SelectedIndex = AVGorERA
    End Sub

    Private Sub MenuBefor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBefor.Click
        NextPlayer(-1)
    End Sub

    Private Sub MenuAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAfter.Click
        NextPlayer(1)
    End Sub

    ''' <summary>
    ''' Right button steps back and left button steps forward through the active list, and only
    ''' while Mode is False.
    ''' </summary>
    Private Sub STB_Mode_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles STB_Mode.MouseDown
        Try
            If Not SettingsAKZ.Mode Then
                If e.Button = MouseButtons.Right Then
                    NextPlayer(-1)
                ElseIf e.Button = MouseButtons.Left Then
                    NextPlayer(1)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps through the active list and wraps at both ends. For example, with 5 names, +1 from
    ''' index 4 selects 0 and -1 from index 0 selects 4. With no selection, +1 selects index 0, and
    ''' -1 gives -2, which throws and is dropped by the Catch.
    ''' </summary>
    Private Sub NextPlayer(ByVal IndexNext As Integer)
        If NameListBox(AVGorERA).Items.Count = 0 Then
            Exit Sub
        End If
        Dim MaxIndex, NextIndex, NowIndex As Integer
        Try
            NowIndex = NameListBox(AVGorERA).SelectedIndex
            MaxIndex = NameListBox(AVGorERA).Items.Count - 1
            NextIndex = NowIndex + IndexNext
            Select Case NowIndex
                Case 0
                    If IndexNext = -1 Then
                        NextIndex = MaxIndex
                    Else
                        NextIndex = NowIndex + IndexNext
                    End If
                Case MaxIndex
                    If IndexNext = 1 Then
                        NextIndex = 0
                    Else
                        NextIndex = NowIndex + IndexNext
                    End If
            End Select
            NameListBox(AVGorERA).SelectedIndex = NextIndex
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A caption change, whether a name is loaded or cleared, refreshes the title with that box's
    ''' Tag as the tab argument.
    ''' </summary>
    Private Sub DataBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer
        Dim Box As GroupBox = TryCast(sender, GroupBox)
        Index = CInt(Box.Tag)
        TitleBar.SetTitle(Me, Index)
    End Sub

    ''' <summary>
    ''' Cancel stops the close before anything is written. Otherwise the settings, including the
    ''' current file name, digits and window position, are written on every close.
    ''' </summary>
    Private Sub akzMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Saved Then
            Select Case MessageBox.Show("変更を保存しますか", "秋風", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    If UsedFileFullName IsNot String.Empty Then
                        FileSave()
                    Else
                        FileSaveAs()
                    End If
                Case DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        Dim Serializer As XmlSerializer
        With Me
            ' A minimized window reports off-screen Top and Left. It is restored to Normal first,
            ' with Opacity 0 so the restore is not visible, and the real position is saved.
            If .WindowState = FormWindowState.Minimized Then
                .Opacity = 0
                .WindowState = FormWindowState.Normal
            End If
            With .SettingsAKZ
                .FileName = UsedFileFullName
                .RoundAVG = ScrlAVG.Value
                .RoundERA = ScrlERA.Value
                .Top = Me.Top
                .Left = Me.Left
            End With
        End With
        ' FileMode.Create makes AKZ.config or overwrites it entirely with the current settings.
        Using fs As New FileStream(IniFilePath, FileMode.Create)
            Serializer = New XmlSerializer(GetType(MySettings))
            Serializer.Serialize(fs, SettingsAKZ)
            fs.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Application.Exit raises FormClosing, so the save prompt and the settings write still run.
    ''' </summary>
    Private Sub MenuAppEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAppEnd.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    ''' <summary>
    ''' One batting record. Daseki, Dasu and Hit hold the stored values and the three Sim fields
    ''' hold values loaded into the Sim inputs. SaveData and Delete are left untouched by
    ''' Initialize.
    ''' </summary>
    Friend Structure AVGDATA
        ''' <summary>
        ''' Initialize sets it to 0, and CreateSaveData writes it as the first tab-separated field.
        ''' </summary>
        Friend B As Integer
        Friend Player As String
        Friend Daseki As Decimal
        Friend Dasu As Decimal
        Friend Hit As Decimal
        Friend DasekiSim As Decimal
        Friend DasuSim As Decimal
        Friend HitSim As Decimal
        Friend SaveData As String
        Friend Delete As Boolean

        ''' <summary>
        ''' Resets every field except SaveData and Delete, so a record reused after Initialize keeps
        ''' those two.
        ''' </summary>
        Friend Sub Initialize()
            B = 0
            Player = String.Empty
            Daseki = 0
            Dasu = 0
            Hit = 0
            DasekiSim = 0
            DasuSim = 0
            HitSim = 0
        End Sub

        ''' <summary>
        ''' Zeroes only the Sim fields. NameListBox_SelectedIndexChanged calls it on the previous
        ''' array element when SimKeep is off.
        ''' </summary>
        Friend Sub SimClear()
            DasekiSim = 0
            DasuSim = 0
            HitSim = 0
        End Sub

        ''' <summary>
        ''' Writes five tab-separated fields; the Sim values are not included. For example, B 0,
        ''' Player X, 10, 8, 3 becomes 0, X, 10, 8, 3 joined by tabs. Decimal.ToString follows the
        ''' current culture.
        ''' </summary>
        Friend Sub CreateSaveData()
            SaveData = B.ToString & TAB_STRING & Player & TAB_STRING & Daseki.ToString & TAB_STRING & Dasu.ToString & TAB_STRING & Hit.ToString
        End Sub
    End Structure

    ''' <summary>
    ''' One pitching record. InningA and InningB fill the numeric input and combo box, and the Sim
    ''' fields mirror them for the Sim inputs.
    ''' </summary>
    Friend Structure ERADATA
        ''' <summary>
        ''' Initialize sets it to 1, unlike AVGDATA's B, which it sets to 0. CreateSaveData writes
        ''' it as the first field.
        ''' </summary>
        Friend P As Integer
        Friend Player As String
        Friend InningA As Decimal
        ''' <summary>
        ''' Integer because it is assigned directly to a combo box's SelectedIndex.
        ''' </summary>
        Friend InningB As Integer
        Friend Innings As Decimal
        Friend Jisekiten As Decimal
        Friend InningSimA As Decimal
        Friend InningSimB As Integer
        Friend InningSim As Decimal
        Friend JisekitenSim As Decimal
        Friend SaveData As String
        Friend Delete As Boolean

        ''' <summary>
        ''' Resets the numeric and name fields and sets P to 1. SaveData and Delete are not reset.
        ''' </summary>
        Friend Sub Initialize()
            P = 1
            Player = String.Empty
            InningA = 0
            InningB = 0
            Innings = 0
            Jisekiten = 0
            InningSimA = 0
            InningSimB = 0
            InningSim = 0
            JisekitenSim = 0
        End Sub

        ''' <summary>
        ''' Clears the Sim fields, including InningSim, and leaves the stored values untouched.
        ''' </summary>
        Friend Sub SimClear()
            InningSimA = 0
            InningSimB = 0
            InningSim = 0
            JisekitenSim = 0
        End Sub

        ''' <summary>
        ''' Five tab-separated fields: P, Player, InningA, InningB and Jisekiten. Innings and the
        ''' Sim fields are not written. For example, P 1, Player Y, 45, 2, 12 becomes 1, Y, 45, 2,
        ''' 12 joined by tabs.
        ''' </summary>
        Friend Sub CreateSaveData()
            SaveData = P.ToString & TAB_STRING & Player & TAB_STRING & InningA.ToString & TAB_STRING & InningB.ToString & TAB_STRING & Jisekiten.ToString
        End Sub
    End Structure

End Class
