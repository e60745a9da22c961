''' <summary>
''' Recomputes a batter's average three ways from the akzMain form's inputs: the current record, a
''' simulated extra record, and the two summed. AVG_Calc stores the six input counts in the form's
''' BattiingData and writes the summed counts and the rounded averages to labels. It calls GetAVG
''' for each average and ends with Reach, which reads _nowDaseki and _allDaseki that AVG_Calc has
''' just set. The Get properties return the summed counts from the most recent AVG_Calc, and are
''' zero until it has run.
''' </summary>
Public Class ClassAVG

    Dim _mainAkz As akzMain

    ''' <summary>
    ''' Current plus simulated counts, refreshed on every AVG_Calc and read by Reach and the Get
    ''' properties.
    ''' </summary>
    Dim _allDaseki As Decimal
    Dim _allDasu, _allHit As Decimal
    ''' <summary>
    ''' Current Daseki only; Reach uses it instead of _allDaseki when SettingsAKZ.Reach is False.
    ''' </summary>
    Dim _nowDaseki As Decimal

    Sub New(ByRef MainAkz As akzMain)
        _mainAkz = MainAkz
    End Sub

    '指定された選手のAVG戦績を再計算する
    Public Sub AVG_Calc()

        Dim sim_score(2) As Decimal
        Dim str_score(), str_score_rou() As String
        Dim rounum As Integer

        With _mainAkz
            ' The edit check runs only when a name is shown and an earlier run has set
            ' LblAvg0.Tag, so the first calculation never clears Saved. It compares the stored
            ' record with the inputs before they overwrite it below.
            If .Box0.Text <> String.Empty AndAlso .LblAvg0.Tag IsNot Nothing Then
                '打席数のチェック
                If .BattiingData.Daseki = .NumNowDaseki.Value Then
                    ' A Dasu or Hit mismatch jumps to the same Saved = False statement that a
                    ' Daseki mismatch reaches.
                    If .BattiingData.Dasu <> .NumNowDasu.Value Then GoTo save_flg_false
                    If .BattiingData.Hit <> .NumNowHit.Value Then GoTo save_flg_false
                Else
save_flg_false:
                    .Saved = False
                    '再計算を行う
                End If
            End If

            With .BattiingData
                .B = 0
                ' The inputs are stored whether or not the check above found a difference.
                .Daseki = _mainAkz.NumNowDaseki.Value
                .Dasu = _mainAkz.NumNowDasu.Value
                .Hit = _mainAkz.NumNowHit.Value
                .DasekiSim = _mainAkz.NumSimDaseki.Value
                .DasuSim = _mainAkz.NumSimDasu.Value
                .HitSim = _mainAkz.NumSimHit.Value

                _allDaseki = .Daseki + .DasekiSim
                _mainAkz.LblSumDaseki.Text = _allDaseki.ToString
                _allDasu = .Dasu + .DasuSim
                _mainAkz.LblSumDasu.Text = _allDasu.ToString
                _allHit = .Hit + .HitSim
                _mainAkz.LblSumHit.Text = _allHit.ToString

                ' Example: Dasu 10, Hit 3 gives 0.3; simulated Dasu 5, Hit 2 gives 0.4; combined
                ' Dasu 15, Hit 5 gives 0.3333…. GetAVG may instead return the sentinel -1 or -2.
                sim_score(0) = GetAVG(.Dasu, .Hit)
                sim_score(1) = GetAVG(.DasuSim, .HitSim)
                sim_score(2) = GetAVG(.Dasu + .DasuSim, .Hit + .HitSim)

                _nowDaseki = .Daseki

            End With

            End With
        If Not (sim_score Is Nothing) Then
            rounum = _mainAkz.ScrlAVG.Value

            ReDim str_score(2)
            ReDim str_score_rou(2)

            ' str_score keeps the unrounded value as text. str_score_rou is what the label shows:
            ' "#" for -1, blank for -2, and otherwise RoundAE with the ScrlAVG value and the "#."
            ' pattern.
            str_score(0) = sim_score(0)
            If sim_score(0) = -1 Then
                str_score_rou(0) = "#"
            ElseIf sim_score(0) = -2 Then
                str_score_rou(0) = String.Empty
            Else
                str_score_rou(0) = RoundPotition.RoundAE(sim_score(0), rounum, "#.")
            End If

            str_score(1) = sim_score(1)
            If sim_score(1) = -1 Then
                str_score_rou(1) = "#"
            ElseIf sim_score(1) = -2 Then
                str_score_rou(1) = String.Empty
            Else
                str_score_rou(1) = RoundPotition.RoundAE(sim_score(1), rounum, "#.")
            End If

            str_score(2) = sim_score(2)
            If sim_score(2) = -1 Then
                str_score_rou(2) = "#"
            ElseIf sim_score(2) = -2 Then
                str_score_rou(2) = String.Empty
            Else
                str_score_rou(2) = RoundPotition.RoundAE(sim_score(2), rounum, "#.")
            End If

            ' A non-Nothing LblAvg0.Tag is what turns on the edit check in the next call. The
            ' combined figure's Tag is converted back to Decimal.
            _mainAkz.LblAvg0.Tag = str_score(0)
            _mainAkz.LblAvg0.Text = str_score_rou(0)
            _mainAkz.LblAvg1.Tag = str_score(1)
            _mainAkz.LblAvg1.Text = str_score_rou(1)
            _mainAkz.LblAvg2.Tag = CType(str_score(2), Decimal)
            _mainAkz.LblAvg2.Text = str_score_rou(2)

            ' BatterIndex -1 means no batter is selected, so the array is left untouched.
            If _mainAkz.BatterIndex > -1 Then
                _mainAkz.BattiingDataArry(_mainAkz.BatterIndex) = _mainAkz.BattiingData
            End If

        Else

            _mainAkz.LblAvg0.Tag = Nothing
            _mainAkz.LblAvg0.Text = String.Empty
            _mainAkz.LblAvg1.Tag = Nothing
            _mainAkz.LblAvg1.Text = String.Empty
            _mainAkz.LblAvg2.Tag = Nothing
            _mainAkz.LblAvg2.Text = String.Empty

        End If

        ' Reach must come after the counts above are set, because it reads them.
        Reach()

    End Sub


    ''' <summary>
    ''' The checks run in order: Hit greater than Dasu gives -1 (for example 5 hits in 3 at Dasu),
    ''' and both zero gives -2. For non-negative inputs this leaves a nonzero Dasu at the division.
    ''' The Catch maps any other failure to -1.
    ''' </summary>
    Private Function GetAVG(ByVal MyDasu As Decimal, ByVal MyHit As Decimal) As Decimal
        If MyDasu < MyHit Then
            Return -1
        End If

        If MyDasu = 0 And MyHit = 0 Then
            Return -2
        End If

        Try
            Return (MyHit / MyDasu)
        Catch ex As Exception
            Return -1

        End Try
    End Function

    ''' <summary>
    ''' Puts the remaining Daseki to the AtBat setting in the status text. Example: AtBat 100 and 80
    ''' counted gives "規定打席まで 20打席です". Any exception is swallowed and the status text stays as it
    ''' was.
    ''' </summary>
    Private Sub Reach()

        Dim nowDaseki As Decimal

        If Not _mainAkz.SettingsAKZ.Reach Then
            nowDaseki = _nowDaseki
        Else
            nowDaseki = _allDaseki
        End If

        Try
            ' An equal count already counts as reached.
            If nowDaseki >= _mainAkz.SettingsAKZ.AtBat Then
                _mainAkz.STB_Rulu.Text = "規定打席に到達しています"
                Exit Sub
            Else
                Dim zandaseki As Decimal = _mainAkz.SettingsAKZ.AtBat - nowDaseki
                Dim daseki_str As String = "規定打席まで" & Space(1) & zandaseki & "打席です"
                _mainAkz.STB_Rulu.Text = daseki_str
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public ReadOnly Property GetDasu As Decimal
        Get
            Return _allDasu
        End Get
    End Property

    Public ReadOnly Property GetHit As Decimal
        Get
            Return _allHit
        End Get
    End Property

    Public ReadOnly Property GetDaseki As Decimal
        Get
            Return _allDaseki
        End Get
    End Property
End Class
