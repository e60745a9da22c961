''' <summary>
''' Removes a player in stages. RemovePlayerName asks for confirmation through DialogPlayer.
''' SetRemoveListAndFlg removes the list entry and sets Delete on the array record.
''' RemoveBattingData or RemovePitcingData then rebuilds the array from the records without the
''' flag. Records after a removed one move down one index only at the rebuild, not when flagged.
''' </summary>
Public NotInheritable Class ClassDelete

    Dim TmpBattingArry() As akzMain.AVGDATA
    Dim TmpPictingArry() As akzMain.ERADATA

    '選手を削除する

    Private _AKZ_Main As akzMain

    Private _BorA As Integer
    Private _DlgMode As Integer
    Private _PlayerName As String
    Private _PlayerIndex As Integer

    Sub New(ByRef AKZ_Main As akzMain, ByRef BorA As Integer, ByVal DlgMode As Integer, _
            ByRef PlayerName As String, ByRef PlayerIndex As Integer)
        _AKZ_Main = AKZ_Main
        _BorA = BorA
        _DlgMode = DlgMode
        _PlayerName = PlayerName
        _PlayerIndex = PlayerIndex
        TmpBattingArry = Nothing
        TmpPictingArry = Nothing
    End Sub

    Public Function RemovePlayerName() As Boolean

        '選手を削除しても良いかチェック
        Using dlgPlayer As New DialogPlayer(_AKZ_Main, _BorA, _DlgMode, _PlayerName, _PlayerIndex)
            dlgPlayer.FormDesign()
            ' Returning inside Using still disposes the dialog.
            If dlgPlayer.ShowDialog = DialogResult.OK Then Return True
        End Using
        Return False

    End Function

    Public Sub SetRemoveListAndFlg()

        With _AKZ_Main
            'まずは選手の名前をリストから削除する
            .NameListBox(_BorA).Items.RemoveAt(_PlayerIndex)

            '選手が消されるフラグを立てる
            '打撃データは成績に影響を与えるため、新しく成績データに残さない
            '投手データは成績に残す必要がないため、削除する選手より後のデータを一つ前に上げる
            Select Case _BorA

                Case 0
                    ' The record stays in the array with Delete set until RemoveBattingData runs.
                    .BattiingDataArry(_PlayerIndex).Delete = True

                Case 1
                    .PitchingDataArry(_PlayerIndex).Delete = True

            End Select

        End With
    End Sub

    Public Sub RemoveBattingData()
        Dim IndexU, Index As Integer

        With _AKZ_Main
            If Not .BattiingDataArry Is Nothing Then
                ' Example: flags False, True, False keep records 0 and 2 at temporary slots 0 and
                ' 1, and the array becomes two elements long.
                TmpBattingArry = New akzMain.AVGDATA(0) {}
                IndexU = -1
                '現在あるデータの個数だけ繰り返し、消されるものでない場合にのみ一時データに含めていく
                For Index = 0 To .BattiingDataArry.GetUpperBound(0)
                    If Not .BattiingDataArry(Index).Delete Then
                        IndexU += 1
                        ReDim Preserve TmpBattingArry(IndexU)
                        TmpBattingArry(IndexU) = .BattiingDataArry(Index)
                    End If
                Next

                ' If every record was flagged, IndexU stays -1 and the array becomes Nothing,
                ' like the emptied list box.
                If IndexU > -1 Then
                    .BattiingDataArry = Nothing
                    .BattiingDataArry = TmpBattingArry  'BattiingDataArryコレクションを削除を免れた選手を含む状態で上書きする
                    TmpBattingArry = Nothing
                Else
                    .BattiingDataArry = Nothing
                End If
            Else
                ' A missing array stays Nothing.
                .BattiingDataArry = Nothing
            End If
        End With
    End Sub


    ''' <summary>
    ''' Unlike the batting version, the temporary array is not created first; ReDim Preserve on a
    ''' Nothing array creates it. Exceptions here are swallowed.
    ''' </summary>
    Public Sub RemovePitcingData()
        Dim IndexU, Index As Integer

        Try
            With _AKZ_Main
                If Not .PitchingDataArry Is Nothing Then
                    IndexU = -1
                    '現在あるデータの個数だけ繰り返し、消されるものでない場合にのみ一時データに含めていく
                    For Index = 0 To .PitchingDataArry.GetUpperBound(0)
                        If Not .PitchingDataArry(Index).Delete Then
                            IndexU += 1
                            ReDim Preserve TmpPictingArry(IndexU)
                            TmpPictingArry(IndexU) = .PitchingDataArry(Index)
                        End If
                    Next

                    If IndexU > -1 Then
                        .PitchingDataArry = Nothing
                        .PitchingDataArry = TmpPictingArry  'PitchingDataArryコレクションを削除を免れた選手を含む状態で上書きする
                        TmpPictingArry = Nothing
                    Else
                        .PitchingDataArry = Nothing
                    End If
                Else
                    .PitchingDataArry = Nothing
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

End Class
