' Loads a tab-separated .bpd file into the main form's batting and pitching arrays and lists the
' player names in the form's two list boxes. ShowOpen runs first: it asks for the path, keeps it
' for GetOpenFileFullName and GetOpenFileName, and empties both arrays. FileOpen then reads every
' line, sorts rows by their first field into one array or the other, and refills the list boxes
' from the result.
Imports System.Windows.Forms
Imports System.String

Public Class ClassFileOpen

    Private _mainform As akzMain
    Private _tmpfullfilename As String
    Private _tmpfilename As String
    ''' <summary>
    ''' Set to True when the open dialog closes without OK; ShowOpen returns it and GetCancel reads
    ''' it, so True means no file was picked.
    ''' </summary>
    Private _cancel As Boolean = False

    Public Sub New(ByRef MainForm As akzMain)

        _mainform = MainForm
        _cancel = False
        _tmpfullfilename = String.Empty
        _tmpfilename = String.Empty

    End Sub

    'ファイルのオープン、及びキャンセル
    Public Function ShowOpen() As Boolean
        Using dlg As New OpenFileDialog
            With dlg
                .Filter = "秋風ファイル(*.bpd)|*.bpd"
                .Title = "開く"
                If .ShowDialog() = DialogResult.OK Then
                    _tmpfullfilename = .FileName
                    _tmpfilename = System.IO.Path.GetFileName(_tmpfullfilename)

                    ' Emptying both arrays first means a kind with no rows in the next file stays
                    ' Nothing rather than keeping rows from the previous file.
                    If _mainform.BattiingDataArry Is Nothing = False Then
                        _mainform.BattiingDataArry = Nothing
                    End If
                    If _mainform.PitchingDataArry Is Nothing = False Then
                        _mainform.PitchingDataArry = Nothing
                    End If

                Else
                    _cancel = True
                End If
            End With
        End Using
        Return (_cancel)
    End Function

    Public ReadOnly Property GetCancel() As Boolean
        Get
            Return (_cancel)
        End Get
    End Property

    'ファイルのオープンの処理そのもの
    Public Function FileOpen(ByRef UsedFileFullName As String) As Boolean

        ' Any failure (unreadable file, short row, bad number) drops the rows read before it, is
        ' shown to the user and gives False.
        Try
            Using sr As New System.IO.StreamReader(UsedFileFullName, System.Text.Encoding.GetEncoding("utf-8"))

                Dim str As String
                Dim row As String()
                Dim c As Integer
                Dim s As Integer

                str = String.Empty
                ' Both counters start at -1 so the first row of each kind is stored at index 0;
                ' after the loop each equals that array's upper bound, or stays -1 if no row of
                ' that kind was read.
                s = -1
                c = -1

                'データをシーケンシャルに全て読みだす
                Do While sr.Peek() > -1
                    str = sr.ReadLine    '全てのバッテリングデータの読込
                    row = Microsoft.VisualBasic.Split(str, vbTab)
                    ' The first field picks the target: a line of 0, A, 450, 400 and 120 split by
                    ' tabs becomes batting row s with B 0, Daseki 450, Dasu 400 and Hit 120, "1"
                    ' rows go to pitching, and any other first field, a blank line included, is
                    ' skipped.
                    Select Case row(0)
                        Case "0"
                            s += 1
                            ' ReDim Preserve grows the array by one slot per row and keeps earlier
                            ' rows; on a Nothing array it creates a one-element array.
                            ReDim Preserve _mainform.BattiingDataArry(s)
                            With _mainform.BattiingDataArry(s)
                                .B = CInt(row(0))
                                .Player = row(1)
                                .Daseki = CDec(row(2))
                                .Dasu = CDec(row(3))
                                .Hit = CDec(row(4))
                            End With
                        Case "1"
                            c += 1
                            ReDim Preserve _mainform.PitchingDataArry(c)
                            With _mainform.PitchingDataArry(c)
                                .P = CInt(row(0))
                                .Player = row(1)
                                .InningA = CDec(row(2))
                                .InningB = CInt(row(3))
                                .Jisekiten = CDec(row(4))
                            End With
                    End Select
                    row = Nothing
                Loop
                sr.Close()
                sr.Dispose()
            End Using

            'リストボックスの完了
            _mainform.ListBox0.Items.Clear()
            _mainform.ListBox1.Items.Clear()
            If _mainform.BattiingDataArry Is Nothing = False Then
                Dim i As Integer
                For i = 0 To _mainform.BattiingDataArry.GetUpperBound(0)
                    _mainform.ListBox0.Items.Add(_mainform.BattiingDataArry(i).Player)
                Next i
            End If
            If _mainform.PitchingDataArry Is Nothing = False Then
                Dim i As Integer
                For i = 0 To _mainform.PitchingDataArry.GetUpperBound(0)
                    _mainform.ListBox1.Items.Add(_mainform.PitchingDataArry(i).Player)
                Next i
            End If
        Catch ex As Exception
            _mainform.BattiingDataArry = Nothing
            _mainform.PitchingDataArry = Nothing
            MessageBox.Show("ファイルを読み込めませんでした", "秋風", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True

    End Function

    Public ReadOnly Property GetOpenFileFullName() As String
        Get
            Return _tmpfullfilename
        End Get
    End Property

    Public ReadOnly Property GetOpenFileName() As String
        Get
            ' Compared in lower case, so "Team.BPD" is returned as is, while a typed name with
            ' another extension, such as "team.txt", gives an empty string.
            If StrConv(IO.Path.GetExtension(_tmpfilename), VbStrConv.Lowercase) = ".bpd" Then
                Return _tmpfilename
            Else
                Return String.Empty
            End If
        End Get
    End Property

End Class
