' Dialog that copies values from a MySettings object into its controls, and on OK copies the
' edited control values into private fields that the caller reads through the read-only properties
' once the form has closed. The dialog never writes back to the settings object, so the caller
' must apply the returned values itself.
Imports System.Windows.Forms

Public Class InitialBox
    Private _bat As Decimal
    Private _out As Decimal
    Private _outCount As Integer
    Private _reach As Boolean
    Private _modechange As Boolean
    Private _simkeep As Boolean
    Private _title As Integer

    ''' <summary>
    ''' The settings object is only read here. The fields are seeded first, so they hold the
    ''' original values if the dialog is cancelled.
    ''' </summary>
    Sub New(ByRef _SettingAKZ As MySettings)

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _bat = _SettingAKZ.AtBat
        _out = _SettingAKZ.Innings
        _outCount = _SettingAKZ.OutCount
        _reach = _SettingAKZ.Reach
        _modechange = _SettingAKZ.Mode
        _simkeep = _SettingAKZ.SimKeep
        _title = _SettingAKZ.TitleBar

        DefAtBat.Value = _bat
        DefInningA.Value = _out
        ' Stored counts and the title number are used directly as list positions, so they must be
        ' valid indices for these lists.
        DefInningB.SelectedIndex = _outCount
        ChkSTB.Checked = _modechange
        ChkSim.Checked = _simkeep
        chkReach.Checked = _reach
        CmbTitle.SelectedIndex = _title
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Converting to Integer rounds any fraction, with halves going to the even number (2.5
        ' becomes 2), before the value is stored back as Decimal.
        _bat = CType(DefAtBat.Value, Integer)
        _out = DefInningA.Value
        _outCount = DefInningB.SelectedIndex
        _reach = chkReach.Checked
        _modechange = ChkSTB.Checked
        _simkeep = ChkSim.Checked
        _title = CmbTitle.SelectedIndex
        Me.Close()
    End Sub


    ''' <summary>
    ''' Closing without copying leaves the fields as loaded, so the getters still report the
    ''' original settings.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Public ReadOnly Property GetBat() As Decimal
        Get
            Return _bat
        End Get
    End Property
    Public ReadOnly Property GetOut() As Decimal
        Get
            Return _out
        End Get
    End Property
    Public ReadOnly Property GetOutCount() As Integer
        Get
            Return _outCount
        End Get
    End Property
    Public ReadOnly Property GetModeChange() As Boolean
        Get
            Return _modechange
        End Get
    End Property
    Public ReadOnly Property GetSimKeep() As Boolean
        Get
            Return _simkeep
        End Get
    End Property
    Public ReadOnly Property GetTitle() As Integer
        Get
            Return _title
        End Get
    End Property
    Public ReadOnly Property GetRechMode() As Boolean
        Get
            Return _reach
        End Get
    End Property
End Class
