''' <summary>
''' Sets the tooltips of STB_Rulu and STB_Mode from the Reach and Mode settings; any exception ends
''' the method quietly, so a tooltip set before it stays.
''' </summary>
Public Class ToolTips

    Public Shared Sub SetToolTips(ByRef MainForm As akzMain)

        Try


            With MainForm
                If .SettingsAKZ.Reach = True Then
                    .STB_Rulu.ToolTipText = "今後の成績を含めて計算しています"
                Else
                    .STB_Rulu.ToolTipText = "現在の成績から計算しています"
                End If
                If .SettingsAKZ.Mode = True Then
                    .STB_Mode.ToolTipText = "モードを切替えます"
                Else
                    .STB_Mode.ToolTipText = "選手の選択をします"
                End If
            End With
        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

End Class
