''' <summary>
''' Turns a Decimal into text rounded half away from zero to RoundPos places, formatted as INTEGRAL
''' plus that many zeros; 2.345, 2 and "0." give "2.35".
''' </summary>
Public Class RoundPotition

    Public Shared Function RoundAE(ByVal AE As Decimal, ByRef RoundPos As Integer, ByVal INTEGRAL As String) As String
        Dim strdecimal As String = Microsoft.VisualBasic.StrDup(RoundPos, "0")
        Try
            'MidpointRounding.AwayFromZero 四捨五入らしい
            Dim r1 As Decimal = Math.Round(AE, RoundPos, MidpointRounding.AwayFromZero)
            Return r1.ToString(INTEGRAL & strdecimal)
        Catch ex As Exception
            Return AE.ToString(INTEGRAL & strdecimal)
        End Try
    End Function

End Class
