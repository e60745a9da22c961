''' <summary>
''' Adds one new player in two calls. GetPlayerName shows DialogPlayer; on OK it appends the
''' returned name to the list box and shows it in DataBox. AddBattiingPlayData or
''' AddPitchingPlayData then appends a record under that name, built from the form's current and
''' simulated inputs. Both Add methods read _AddName, so they belong after a GetPlayerName that
''' returned True; otherwise the record's Player is the empty string set in the constructor.
''' </summary>
Public NotInheritable Class ClassAddData

    '名前を変更して追加
    '選手を変更して追加
    '選手を追加

    Private _AKZ_Main As akzMain

    Private _PlayerListIndex As Integer
    Private _DlgMode As Integer
    Private _AddName As String

    ''' <summary>
    ''' Slot for the new record; it stays 0 when the array is Nothing, so the first record goes at
    ''' index 0.
    ''' </summary>
    Private IndexU As Integer = 0

    '今からAikDataを追加する
    Sub New(ByRef AKZ_Main As akzMain, ByRef PlayerListIndex As Integer, ByVal DlgMode As Integer)
        _AKZ_Main = AKZ_Main
        _PlayerListIndex = PlayerListIndex
        _DlgMode = DlgMode
        _AddName = String.Empty
        IndexU = 0
    End Sub

    Public Function GetPlayerName() As Boolean
        ' Unlike the rename and delete dialogs, this one gets an empty name and index -1 rather
        ' than a selected player's.
        Using DlgPlayer As New DialogPlayer(_AKZ_Main, _PlayerListIndex, _DlgMode, "", -1)
            DlgPlayer.FormDesign()
            If DlgPlayer.ShowDialog = DialogResult.OK Then
                _AddName = DlgPlayer.GetAddName
                With _AKZ_Main
                    ' The name goes to the end of the list, as the record does in the array, so
                    ' positions match when both already had the same count.
                    .NameListBox(_PlayerListIndex).Items.Add(_AddName)
                    .DataBox(_PlayerListIndex).Text = _AddName
                End With
                Return True '名前の追加処理へ続く
            Else
                Return False '処理を続けない
            End If
        End Using
    End Function

    '選手の打撃データを追加する
    '成績にも残す必要がある
    Public Sub AddBattiingPlayData()
        Try
            With _AKZ_Main
                ' Example: upper bound 4 (five records) gives IndexU 5, and ReDim Preserve grows
                ' the array to six with the new record last.
                If Not .BattiingDataArry Is Nothing Then IndexU = .BattiingDataArry.GetUpperBound(0) + 1
                ReDim Preserve .BattiingDataArry(IndexU)
                With .BattiingDataArry(IndexU)
                    .B = 0
                    .Player = _AddName
                    .Daseki = _AKZ_Main.NumNowDaseki.Value
                    .Dasu = _AKZ_Main.NumNowDasu.Value
                    .Hit = _AKZ_Main.NumNowHit.Value
                    .DasekiSim = _AKZ_Main.NumSimDaseki.Value
                    .DasuSim = _AKZ_Main.NumSimDasu.Value
                    .HitSim = _AKZ_Main.NumSimHit.Value
                End With
            End With
        Catch ex As Exception

        End Try
    End Sub

    '選手の投手データを追加する
    '投手データは成績に残す必要はない
    Public Sub AddPitchingPlayData()
        '選手の成績を成績データコレクションに追加する
        '選手の入力成績を入力データコレクションに追加する

        With _AKZ_Main
            ' There is no Try here, unlike the batting version, so a failure propagates to the
            ' caller.
            If Not .PitchingDataArry Is Nothing Then IndexU = .PitchingDataArry.GetUpperBound(0) + 1
            ReDim Preserve .PitchingDataArry(IndexU)
            With .PitchingDataArry(IndexU)
                .P = 1
                .Player = _AddName
                .InningA = _AKZ_Main.NumNowIng.Value
                ' The combo index is stored as is; ClassERA turns it into thirds with
                ' IndexToFraction.
                .InningB = _AKZ_Main.CmbNowIng.SelectedIndex
                .InningSimA = _AKZ_Main.NumSimIng.Value
                .InningSimB = _AKZ_Main.CmbSimIng.SelectedIndex
                .Jisekiten = _AKZ_Main.NumNowJisekiten.Value
                .JisekitenSim = _AKZ_Main.NumSimJisekiten.Value
            End With
        End With
    End Sub

End Class
