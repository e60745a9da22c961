' Computes a pitcher's earned-run average for the current record, a simulated extra record and the
' two combined, from whole innings, a thirds combo index and Jisekiten. ERA_Calc stores the inputs
' in the form's PitchingData, carries summed thirds into whole innings, and calls GetERA three
' times. It shows the rounded figures and combined innings, then calls Reach, which reads
' _nowInning or _allInning. IndexToFraction turns thirds into Decimal values that equal the 1/3
' and 2/3 literals in Reach and DecimalToBunsu, so exact comparisons hold. Importing System.Math
' lets Fix and Round be used unqualified.
Imports System.Math

''' <summary>
''' Results stay in fields between calls, so the Get properties return the values of the most recent
''' ERA_Calc.
''' </summary>
Public Class ClassERA

    Dim _mainAkz As akzMain
    Dim _sumIningA As Decimal
    Dim _sumIningB As Integer
    Dim _allJisekiten As Decimal
    Dim _allInningA As Decimal
    Dim _allInningB As Integer
    ''' <summary>
    ''' Combined innings as a decimal after carrying, for example 9.333333333333333 for 9 1/3.
    ''' </summary>
    Dim _allInning As Decimal
    Dim _nowInning As Decimal
    Dim _nowInningA As Decimal
    Dim _nowInningB As Integer
    Dim _simInning As Decimal


    Sub New(ByRef MainAkz As akzMain)
        _mainAkz = MainAkz
    End Sub

    Public Sub ERA_Calc()

        Try

            Dim sim_score(2) As Decimal
            Dim str_score_rou() As String


            With _mainAkz
                ' Any change in current innings, thirds or Jisekiten compared with the stored
                ' PitchingData clears Saved. The check is skipped on the first run, while
                ' LblEra0.Tag is Nothing.
                If .Box1.Text <> String.Empty AndAlso .LblEra0.Tag IsNot Nothing Then

                    '現在の成績と入力の成績を比較してイニングか自責点のいずれかまたは両方が現在のものと異なっていれば
                    '再計算する必要がある

                    If .PitchingData.InningA = .NumNowIng.Value AndAlso _
                        .PitchingData.InningB = .CmbNowIng.SelectedIndex And _
                        .PitchingData.Jisekiten = .NumNowJisekiten.Value Then

                    Else
                        .Saved = False

                    End If

                End If

                With .PitchingData
                    .P = 1

                    .InningA = _mainAkz.NumNowIng.Value
                    .InningB = _mainAkz.CmbNowIng.SelectedIndex
                    .Jisekiten = _mainAkz.NumNowJisekiten.Value
                    ' Example: InningA 5 with InningB 2 gives 5.666666666666667.
                    .Innings = .InningA + IndexToFraction(.InningB)

                    .InningSimA = _mainAkz.NumSimIng.Value
                    .InningSimB = _mainAkz.CmbSimIng.SelectedIndex
                    .JisekitenSim = _mainAkz.NumSimJisekiten.Value
                    .InningSim = .InningSimA + IndexToFraction(.InningSimB)

                    _nowInning = .Innings
                    _nowInningA = .InningA
                    _nowInningB = .InningB
                    _simInning = .InningSim

                    _allInningA = .InningA + .InningSimA
                    ' Two thirds indices of 0 to 2 add up to 0 to 4; 3 and 4 carry one whole
                    ' inning. Example: 5 2/3 plus 3 2/3 gives A 8, B 4, which becomes A 9, B 1,
                    ' that is 9 1/3.
                    _allInningB = .InningB + .InningSimB

                    Select Case _allInningB
                        Case 0, 1, 2
                        Case 3, 4
                            _allInningA += 1
                            Select Case _allInningB
                                Case 3
                                    _allInningB = 0
                                Case 4
                                    _allInningB = 1
                            End Select
                    End Select

                    _allInning = _allInningA + IndexToFraction(_allInningB)
                    _allJisekiten = .Jisekiten + .JisekitenSim

                    ' GetERA returns -1 (shown as "∞") or -2 (shown blank) for the zero-inning
                    ' cases.
                    sim_score(0) = GetERA(_nowInning, .Jisekiten)
                    sim_score(1) = GetERA(_simInning, .JisekitenSim)
                    sim_score(2) = GetERA(_allInning, _allJisekiten)

                End With

                ReDim str_score_rou(2)

                Dim rounum As Integer = _mainAkz.ScrlERA.Value

                ' The Tag holds the unrounded Decimal; a non-Nothing LblEra0.Tag turns on the edit
                ' check in the next call.
                _mainAkz.LblEra0.Tag = sim_score(0)
                If sim_score(0) = -1 Then
                    str_score_rou(0) = "∞"
                ElseIf sim_score(0) = -2 Then
                    str_score_rou(0) = String.Empty
                Else
                    str_score_rou(0) = RoundPotition.RoundAE(sim_score(0), rounum, "0.")

                End If
                _mainAkz.LblEra1.Tag = sim_score(1)
                If sim_score(1) = -1 Then
                    str_score_rou(1) = "∞"
                ElseIf sim_score(1) = -2 Then
                    str_score_rou(1) = String.Empty
                Else
                    str_score_rou(1) = RoundPotition.RoundAE(sim_score(1), rounum, "0.")

                End If
                _mainAkz.LblEra2.Tag = sim_score(2)
                If sim_score(2) = -1 Then
                    str_score_rou(2) = "∞"
                ElseIf sim_score(2) = -2 Then
                    str_score_rou(2) = String.Empty
                Else
                    str_score_rou(2) = RoundPotition.RoundAE(sim_score(2), rounum, "0.")

                End If


                _mainAkz.LblJisekiten.Text = _allJisekiten.ToString
                _mainAkz.LblEra0.Text = str_score_rou(0)
                _mainAkz.LblEra1.Text = str_score_rou(1)
                _mainAkz.LblEra2.Text = str_score_rou(2)
                _mainAkz.LblIngA.Text = _allInningA.ToString
                _mainAkz.LblIngB.Text = CreateBunsu(_allInningB)

                ' DecimalToBunsu gives "whole space fraction", and Split separates the two parts.
                ' Example: 5.666666666666667 gives "5 2/3", so 5 and index 2. With no fraction the
                ' second part is empty, and StrToIndex maps it to 0.
                Dim InningStr As String = DecimalToBunsu(_nowInning)

                Dim ingstr_sp() As String = Split(InningStr, Space(1))
                _sumIningA = CType(ingstr_sp(0), Decimal)
                _sumIningB = StrToIndex(ingstr_sp(1))

                ' PitcherIndex -1 means no pitcher is selected, so the array is left untouched.
                If (_mainAkz.PitcherIndex > -1) Then
                    _mainAkz.PitchingDataArry(_mainAkz.PitcherIndex) = _mainAkz.PitchingData
                End If

            End With

        Catch ex As Exception
            ' Leaving here skips Reach, so the status text keeps its previous content.
            Exit Sub

        End Try
        Reach()

    End Sub

    ''' <summary>
    ''' Thirds counts other than 1 and 2 show nothing next to the whole innings.
    ''' </summary>
    Private Function CreateBunsu(ByVal OutCount As Decimal) As String
        Select Case OutCount
            Case 0
                Return String.Empty
            Case 1
                Return "1/3"
            Case 2
                Return "2/3"
            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' The threshold is the Innings setting plus OutCount thirds; an OutCount other than 1 or 2
    ''' adds nothing. These literals equal the IndexToFraction results.
    ''' </summary>
    Private Sub Reach()

        Dim myConstant, nowInning As Decimal

        Select Case _mainAkz.SettingsAKZ.OutCount
            Case 1
                myConstant = 0.333333333333333D

            Case 2
                myConstant = 0.666666666666667D

        End Select


        ' Example: Innings 143 and OutCount 0 give 143; 140 1/3 pitched leaves 2.666666666666667,
        ' so Fix gives 2, ReachListIndex gives 2, and the text reads "規定投球回まで 2  2/3イニングです".
        Dim setInning As Decimal = _mainAkz.SettingsAKZ.Innings + myConstant

        If Not _mainAkz.SettingsAKZ.Reach Then
            nowInning = _nowInning
        Else
            nowInning = _allInning
        End If

        Try
            ' Equal innings already count as reached.
            If nowInning >= setInning Then
                _mainAkz.STB_Rulu.Text = "規定投球回に到達しています"
                Return
            End If

            Dim zanInning As Decimal = setInning - nowInning
            Dim ListIndex As Integer = ReachListIndex(zanInning)
            Dim strZanInning As String = String.Empty
            ' With less than one inning left the whole part stays blank, so only the fraction text
            ' appears.
            If Fix(zanInning) > 0 Then strZanInning = Fix(zanInning).ToString
            Dim strReach As String = String.Empty

            Select Case ListIndex
                Case 0 : strReach = "イニングです"
                Case 1 : strReach = "1/3イニングです"
                Case 2 : strReach = "2/3イニングです"
            End Select

            strReach = "規定投球回まで" & Space(1) & strZanInning & Space(2) & strReach
            _mainAkz.STB_Rulu.Text = strReach

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the thirds in the fractional part, counted by rounding, since a difference such as
    ''' 1/3 - 2/3 leaves 0.666666666666666 and not the 2/3 literal.
    ''' </summary>
    Private Function ReachListIndex(ByVal ZanInning As Decimal) As Integer
        Dim FractIndex As Integer
        Dim WholeNum As Integer
        Dim Fraction As Decimal
        ' Zero or negative input leaves WholeNum 0 and Fraction not positive, so the result is 0.
        If ZanInning > 0 Then
            WholeNum = Fix(ZanInning)
        End If

        Fraction = ZanInning - CType(WholeNum, Decimal)

        If Fraction > 0 Then
            ' Example: 0.666666666666667 times 3 is 2.000000000000001 and 0.666666666666666 times
            ' 3 is 1.999999999999998, and both round to 2.
            Select Case Round(Fraction * 3)
                Case 1
                    '1/3
                    FractIndex = 1

                Case 2
                    '2/3
                    FractIndex = 2
                Case Else
            End Select
        End If
        Return FractIndex
    End Function

    ''' <summary>
    ''' Any other text, including the empty part DecimalToBunsu gives for whole innings, maps to 0.
    ''' </summary>
    Private Function StrToIndex(ByVal InigStr As String) As Integer
        Select Case InigStr
            Case "1/3"
                Return 1
            Case "2/3"
                Return 2
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' ERA is Jisekiten divided by innings times 9. Example: 3 in 9 innings gives 3; 2 in 4 1/3
    ''' innings gives about 4.1538. Zero innings gives -2 with no Jisekiten and -1 with some.
    ''' </summary>
    Private Function GetERA(ByVal Inning As Decimal, ByVal Jisekiten As Decimal) As Decimal

        'イニングがゼロの場合には0除算だが例外的な場合となる

        On Error Resume Next

        If Inning = 0 And Jisekiten = 0 Then Return -2

        If Inning = 0 And Jisekiten > 0 Then Return -1 '計算不能

        If Inning > 0 And Jisekiten = 0 Then Return 0 '0除算だが計算が可能

        If Inning > 0 Then Return (Jisekiten / Inning) * 9 '通常の計算

    End Function

    ''' <summary>
    ''' Only exact matches with the two literals produce a fraction text; any other fractional part
    ''' gives just the whole number and a trailing space. Input below 1, such as 0.333333333333333,
    ''' gives "0 1/3".
    ''' </summary>
    Private Function DecimalToBunsu(ByVal Inning As Decimal) As String
        Dim zan, DesAmari As Decimal

        If Inning >= 1 Then
            DesAmari = Fix(Inning)
            zan = Inning - DesAmari
        Else
            DesAmari = 0
            zan = Inning
        End If

        Dim BunsuStr As String = String.Empty

        Dim myFormatZan(2) As Decimal
        myFormatZan(0) = 0
        myFormatZan(1) = 0.333333333333333D  '1/3
        myFormatZan(2) = 0.666666666666667D  '2/3

        If zan = 0 Then
            BunsuStr = String.Empty
        ElseIf zan = myFormatZan(1) Then
            BunsuStr = "1/3"
        ElseIf zan = myFormatZan(2) Then
            BunsuStr = "2/3"
        Else
            BunsuStr = String.Empty
        End If

        BunsuStr = DesAmari.ToString & Space(1) & BunsuStr
        Return BunsuStr
    End Function

    ''' <summary>
    ''' New Decimal of the Double 2/3 keeps 15 significant digits, giving 0.666666666666667 (and
    ''' 0.333333333333333 for 1/3), which equals the literals used elsewhere in this class.
    ''' </summary>
    Private Function IndexToFraction(ByRef CmbListIndex As Integer) As Decimal

        Select Case CmbListIndex
            Case 0
                Return 0
            Case Else
                '1/3 と 2/3
                Return New Decimal(CmbListIndex / 3)
        End Select

    End Function
#Region "Property"
    Public ReadOnly Property GetAllIningA As Decimal
        Get
            Return _allInningA
        End Get
    End Property

    ''' <summary>
    ''' Thirds index of the combined innings after the carry in ERA_Calc.
    ''' </summary>
    Public ReadOnly Property GetAllIningB As Integer
        Get
            Return _allInningB
        End Get
    End Property

    Public ReadOnly Property GetAllIning As Decimal
        Get
            Return _allInning
        End Get
    End Property

    Public ReadOnly Property GetAllJisekiten As Decimal
        Get
            Return _allJisekiten
        End Get
    End Property
#End Region
End Class
