<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from a fresh main form, made as the program makes it (My.Forms.akzMain), and
''' leaves no AKZ.config or .bpd file behind. Modal dialogs are answered from a timer, as a user would.
''' </summary>
Public MustInherit Class MainFormTest
    Implements IDisposable

    ' The same path the main form reads and writes.
    Protected Shared ReadOnly ConfigPath As String = Application.StartupPath & "\AKZ.config"
    Protected Shared ReadOnly BpdPath As String = Path.Combine(Path.GetTempPath(), "akz_test.bpd")
    Protected F As AKZ.akzMain
    ' Answers still waiting when a test ends are dropped, so none reaches the next test.
    Private ReadOnly Timers As New List(Of Timer)

    Protected Sub New()
        Cleanup()
        F = StartMain()
    End Sub

    Protected Shared Function StartMain() As AKZ.akzMain
        AKZ.My.MyProject.Forms.akzMain = Nothing
        Dim Main As AKZ.akzMain = AKZ.My.MyProject.Forms.akzMain
        Main.Show()
        Return Main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timers.ForEach(Sub(Tm) Tm.Dispose())
        AKZ.My.MyProject.Forms.akzMain = Nothing
        Cleanup()
    End Sub

    Private Shared Sub Cleanup()
        File.Delete(ConfigPath)
        File.Delete(BpdPath)
    End Sub

    ''' <summary>
    ''' Runs Act on the next visible form of type T other than a main form (and with the given
    ''' title, where one is given) once it is open.
    ''' </summary>
    Protected Sub Answer(Of T As Form)(Act As Action(Of T), Optional Title As String = Nothing)
        Dim Tm As New Timer With {.Interval = 50}
        AddHandler Tm.Tick, Sub()
                                For Each D As Form In Application.OpenForms
                                    If TypeOf D Is T AndAlso TypeOf D IsNot AKZ.akzMain AndAlso D.Visible AndAlso (Title Is Nothing OrElse D.Text = Title) Then
                                        Tm.Dispose()
                                        Act(DirectCast(D, T))
                                        Return
                                    End If
                                Next
                            End Sub
        Timers.Add(Tm)
        Tm.Start()
    End Sub

    Protected Sub AnswerPlayer(Names As String)
        Answer(Of AKZ.DialogPlayer)(Sub(D)
                                        D.TxtName.Text = Names
                                        D.OK_Button.PerformClick()
                                    End Sub)
    End Sub

    ''' <summary>
    ''' 選手名を追加 on the current side, one name a line.
    ''' </summary>
    Protected Sub AddPlayers(ParamArray Names() As String)
        AnswerPlayer(String.Join(vbCrLf, Names))
        F.MenuPalyerAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Types FilePath into the name box of the open or save dialog and presses its button.
    ''' </summary>
    Protected Sub AnswerFile(Title As String, FilePath As String)
        Answer(Of Form)(Sub(D)
                            Dim Btn As Button = Nothing
                            For Each C As Control In D.Controls
                                If TypeOf C Is ComboBox AndAlso DirectCast(C, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then C.Text = FilePath
                                If TypeOf C Is Button AndAlso (C.Text = "Save" OrElse C.Text = "Open") Then Btn = DirectCast(C, Button)
                            Next
                            Btn.PerformClick()
                        End Sub, Title)
    End Sub

    ''' <summary>
    ''' Answers the message box with this caption and returns a box that gets its text.
    ''' </summary>
    Protected Function AnswerMessage(Caption As String, Result As DialogResult) As String()
        Dim Text(0) As String
        Answer(Of Form)(Sub(D)
                            Text(0) = CStr(D.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(D))
                            D.DialogResult = Result
                        End Sub, Caption)
        Return Text
    End Function
End Class
