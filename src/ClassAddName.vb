''' <summary>
''' Renames an existing batter or pitcher. GetPlayerName shows DialogPlayer with the current name
''' and index, and on OK keeps the new name. PlayerReName then writes that name to the list entry,
''' DataBox, the array record and the loaded record. _BorA picks the data: 0 for batting, 1 for
''' pitching.
''' </summary>
Public NotInheritable Class ClassAddName

    '名前を変更して追加
    '選手を変更して追加
    '選手を追加

    Private _AKZ_Main As akzMain

    Private _BorA As Integer
    Private _DlgMode As Integer
    Private _AddPlayer As String
    Private _PlayerName As String
    Private _PlayerIndex As Integer

    Sub New(ByRef AKZ_Main As akzMain, ByRef BorA As Integer, ByVal DlgMode As Integer, _
            ByRef PlayerName As String, ByRef PlayerIndex As Integer)
        _AKZ_Main = AKZ_Main
        _BorA = BorA
        _DlgMode = DlgMode
        _PlayerName = PlayerName
        _PlayerIndex = PlayerIndex
    End Sub

    Public Function GetPlayerName() As Boolean
        Using DlgPlayer As New DialogPlayer(_AKZ_Main, _BorA, _DlgMode, _PlayerName, _PlayerIndex)
            DlgPlayer.FormDesign()
            If DlgPlayer.ShowDialog = DialogResult.OK Then
                _AddPlayer = DlgPlayer.GetAddName
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    Public Sub PlayerReName()
        With _AKZ_Main
            ' Assumes GetPlayerName returned True; otherwise _AddPlayer is still Nothing.
            .NameListBox(_BorA).Items(_PlayerIndex) = _AddPlayer
            ' The shown player's copy and caption take the new name too, or the next calculation
            ' writes the old name back into the array.
            .DataBox(_BorA).Text = _AddPlayer
            ' Any other _BorA value changes only the list entry and the caption.
            Select Case _BorA
                Case 0
                    .BattiingDataArry(_PlayerIndex).Player = _AddPlayer
                    .BattiingData.Player = _AddPlayer
                Case 1
                    .PitchingDataArry(_PlayerIndex).Player = _AddPlayer
                    .PitchingData.Player = _AddPlayer
            End Select
        End With
    End Sub

End Class
