''' <summary>
''' Adds several players from one dialog. GetNameArry shows DialogPlayer and on OK keeps the
''' returned name array. AddBattiingPlayData or AddPitchingPlayData then appends the names to the
''' list box and one record per name to the matching data array. Only the flag field and Player are
''' set, and the other fields keep their default values. Both Add methods clear the names in
''' Finally, so each dialog result can be added only once.
''' </summary>
Public NotInheritable Class ClassAddNameArry

    '選手を追加
    Dim _main As akzMain
    Dim _bora As Integer
    Dim _dlgmode As Integer
    Dim addname() As String
    Dim _PlayerIndex As Integer

    Sub New(ByRef AKZ_Main As akzMain, ByRef BorA As Integer, ByVal DlgMode As Integer, ByVal PlayerIndex As Integer)
        _main = AKZ_Main
        _bora = BorA
        _dlgmode = DlgMode
        _PlayerIndex = PlayerIndex
        addname = Nothing
    End Sub

    Public Function GetNameArry() As Boolean

        Using DlgPlayer As New DialogPlayer(_main, _bora, _dlgmode, "", _PlayerIndex)
            DlgPlayer.FormDesign()
            If DlgPlayer.ShowDialog() = Windows.Forms.DialogResult.OK Then

                addname = DlgPlayer.GetAddNameArry()
                Return True
            Else
                Return False
            End If

        End Using

    End Function


    Public Function GetAddNameArry() As String()
        Return addname
    End Function

    Public Sub AddBattiingPlayData()
        '選手の成績を成績データコレクションに追加する
        '選手の入力成績を入力データコレクションに追加する

        Try


            With _main

                ' If addname is Nothing, AddRange throws before any array change and the Catch
                ' swallows it.
                .NameListBox(_bora).Items.AddRange(addname)

                Dim tmp As Integer = 0
                ' next_num is the name count minus one. Example: existing upper bound 4 and three
                ' names give next_num 2; the array grows to upper bound 7, and slots 5 to 7 take
                ' names 0 to 2.
                Dim next_num As Integer = addname.GetUpperBound(0)

                If Not .BattiingDataArry Is Nothing Then
                    tmp = .BattiingDataArry.GetUpperBound(0)
                    ReDim Preserve .BattiingDataArry(tmp + next_num + 1)

                    Dim index As Integer = -1
                    For i As Integer = tmp + 1 To .BattiingDataArry.GetUpperBound(0)
                        index += 1
                        .BattiingDataArry(i).B = 0
                        .BattiingDataArry(i).Player = addname(index)
                    Next

                Else
                    ' With no existing array, it is created with exactly one slot per name, and
                    ' slot i takes name i.
                    ReDim .BattiingDataArry(next_num)
                    For i As Integer = 0 To .BattiingDataArry.GetUpperBound(0)
                        .BattiingDataArry(i).B = 0
                        .BattiingDataArry(i).Player = addname(i)
                    Next

                End If


            End With
        Catch ex As Exception

        Finally
            ' This is cleared even after a failure, so GetAddNameArry then returns Nothing.
            addname = Nothing

        End Try

    End Sub

    '選手の投手データを追加する
    '投手データは成績に残す必要はない
    Public Sub AddPitchingPlayData()

        Try

            With _main
                ' Same layout as the batting version, for pitching records.
                .NameListBox(_bora).Items.AddRange(addname)

                Dim tmp As Integer = 0
                Dim next_num As Integer = addname.GetUpperBound(0)

                If Not .PitchingDataArry Is Nothing Then
                    tmp = .PitchingDataArry.GetUpperBound(0)
                    ReDim Preserve .PitchingDataArry(tmp + next_num + 1)

                    Dim index As Integer = -1
                    For i As Integer = tmp + 1 To .PitchingDataArry.GetUpperBound(0)
                        index += 1
                        .PitchingDataArry(i).P = 1
                        .PitchingDataArry(i).Player = addname(index)
                    Next

                Else
                    ReDim .PitchingDataArry(next_num)
                    For i As Integer = 0 To .PitchingDataArry.GetUpperBound(0)
                        .PitchingDataArry(i).P = 1
                        .PitchingDataArry(i).Player = addname(i)
                    Next

                End If


            End With
        Catch ex As Exception
        Finally
            ' Cleared even when adding failed, so a second call with the same names is not
            ' possible.
            addname = Nothing

        End Try



    End Sub

End Class
