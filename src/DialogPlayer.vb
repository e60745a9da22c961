''' <summary>
''' Asks for player names (AddArry: one a line; AddData and ReName: one name) or confirms a delete.
''' BorA 0 is the batting side and 1 the pitching side; DlgMode is an akzMain.DlgMode value.
''' </summary>
Public Class DialogPlayer
    Private _bora As Integer
    Private _dlgmode As Integer
    Private _playername As String

    Sub New(ByRef AKZ_Main As akzMain, ByRef BorA As Integer, ByVal DlgMode As Integer, _
            ByRef PlayerName As String, ByRef PlayerIndex As Integer)

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _bora = BorA
        _dlgmode = DlgMode
        _playername = PlayerName
    End Sub

    ''' <summary>
    ''' Lays the dialog out for the mode and puts the side and the action in the title.
    ''' </summary>
    Public Sub FormDesign()
        Dim Side As String = If(_bora = 0, "打者", "投手")
        Select Case _dlgmode
            Case akzMain.DlgMode.AddArry
                Me.Text = Side & "の選手名を追加"
                Label1.Text = "選手名(1行に1人)(&N):"
                TxtName.Multiline = True
                TxtName.AcceptsReturn = True
                TxtName.ScrollBars = ScrollBars.Vertical
                Me.ClientSize = New System.Drawing.Size(242, 188)
                TxtName.Height = OK_Button.Top - TxtName.Top - 9
            Case akzMain.DlgMode.AddData
                Me.Text = Side & "の選手データを追加"
            Case akzMain.DlgMode.ReName
                Me.Text = Side & "の選手名を変更"
                TxtName.Text = _playername
            Case akzMain.DlgMode.Delete
                Me.Text = Side & "の選手データを削除"
                Label1.Text = "「" & _playername & "」を削除しますか？"
                TxtName.Visible = False
        End Select
        TxtName_TextChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Without a name, OK stays off in the add and rename modes, so the dialog cannot close with OK.
    ''' </summary>
    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        OK_Button.Enabled = _dlgmode = akzMain.DlgMode.Delete OrElse TxtName.Text.Trim <> String.Empty
    End Sub

    Public ReadOnly Property GetAddName() As String
        Get
            Return TxtName.Text
        End Get
    End Property

    ''' <summary>
    ''' One name a line; blank lines are left out.
    ''' </summary>
    Public Function GetAddNameArry() As String()
        Return Array.FindAll(TxtName.Lines, Function(Line As String) Line.Trim <> String.Empty)
    End Function
End Class
