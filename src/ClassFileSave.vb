''' <summary>
''' Writes the main form's batting and pitching arrays to a .bpd file, one line per record, batting
''' rows first. ShowSave picks the path and returns True when cancelled; GetSaveFileFullName then
''' gives that path, or the form's current file when no new path was chosen, and FileSave writes
''' whichever path it is given.
''' </summary>
Public Class ClassFileSave

    Private _mainform As akzMain
    Private TmpFullFileName As String
    Private Cancel As Boolean = False

    Public Sub New(ByRef MainForm As akzMain)

        _mainform = MainForm
        Cancel = False
        ' Starts as the form's current file, so GetSaveFileFullName still has a path after a
        ' cancelled or skipped dialog.
        TmpFullFileName = _mainform.UsedFileFullName

    End Sub

    Public Function ShowSave() As Boolean
        Using dlg As New SaveFileDialog
            With dlg
                .Filter = "秋風ファイル(*.bpd)|*.bpd"
                .Title = "名前を付けて保存"
                If .ShowDialog() = DialogResult.OK Then
                    TmpFullFileName = .FileName
                Else
                    Cancel = True
                End If
            End With
        End Using
        Return Cancel
    End Function

    ''' <summary>
    ''' False, after telling the user, when the file can't be written.
    ''' </summary>
    Public Function FileSave(ByRef UsedFileName As String) As Boolean

        Try
            ' False for append means an existing file is replaced entirely rather than added to.
            Using sw As New System.IO.StreamWriter(UsedFileName, False, System.Text.Encoding.GetEncoding("utf-8"))
                Dim num As Integer
                sw.NewLine = vbCrLf

                'バッテリング
                If _mainform.BattiingDataArry Is Nothing = False Then
                    For num = 0 To _mainform.BattiingDataArry.GetUpperBound(0)
                        ' 0 and 1 are the first-field values FileOpen sorts rows by and reads back
                        ' into B and P.
                        _mainform.BattiingDataArry(num).B = 0
                        _mainform.BattiingDataArry(num).CreateSaveData()
                        sw.WriteLine(_mainform.BattiingDataArry(num).SaveData)
                    Next num
                End If

                '投手
                If _mainform.PitchingDataArry Is Nothing = False Then
                    For num = 0 To _mainform.PitchingDataArry.GetUpperBound(0)
                        _mainform.PitchingDataArry(num).P = 1
                        _mainform.PitchingDataArry(num).CreateSaveData()
                        sw.WriteLine(_mainform.PitchingDataArry(num).SaveData)
                    Next num
                End If

                sw.Close()
                sw.Dispose()
            End Using
        Catch ex As Exception
            MessageBox.Show("ファイルを保存できませんでした", "秋風", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function

    Public ReadOnly Property GetSaveFileFullName() As String
        Get
            Return TmpFullFileName
        End Get
    End Property

End Class
