''' <summary>
''' Sets the main form's caption to a name followed by " - 秋風": with title mode 1 the
''' DataBox(NowMode) text, or "選手名" when it is blank after trimming; with mode 2 the used file's
''' name without extension, or "新規ファイル" when no such file exists. Any other mode leaves the name
''' empty and gives just "秋風", as does any exception.
''' </summary>
Public Class TitleBar

    Public Shared Sub SetTitle(ByRef MainForm As akzMain, ByVal NowMode As Integer)

        With MainForm
            Dim reText As String
            Try

                reText = String.Empty
                Select Case .SettingsAKZ.TitleBar
                    Case 1
                        If .DataBox(NowMode).Text.Trim() <> "" Then
                            reText = .DataBox(NowMode).Text
                        Else
                            reText = "選手名"
                        End If
                    Case 2
                        If System.IO.File.Exists(.UsedFileFullName) = True Then
                            reText = System.IO.Path.GetFileNameWithoutExtension(.UsedFileFullName)
                        Else
                            reText = "新規ファイル"
                        End If
                End Select
                If reText = String.Empty Then
                    .Text = "秋風"
                Else
                    .Text = reText + " - 秋風"
                End If
            Catch ex As Exception
                .Text = "秋風"
            End Try
        End With

    End Sub

End Class
