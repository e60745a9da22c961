''' <summary>
''' Holds the application's settings as plain get/set properties over private fields, with the field
''' initialisers as the defaults of a fresh instance. No setter checks or changes its value, so any
''' range a setting needs, such as a non-negative rounding count or a title mode of 0, 1 or 2, is
''' left to the code that sets it. FileOpen and FileName are stored separately, so nothing here
''' keeps a flag and its file name in step.
''' </summary>
Public Class MySettings

    ''' <summary>
    ''' Default window position is 10, 10, read and written through Left and Top.
    ''' </summary>
    Private _Left As Integer = 10
    Private _Top As Integer = 10
    ''' <summary>
    ''' Defaults are 2 for RoundERA and 3 for RoundAVG; any integer is accepted, negative ones
    ''' included.
    ''' </summary>
    Private _RoundERA As Integer = 2
    Private _RoundAVG As Integer = 3
    Private _TabIndex As Integer = 0
    Private _ListOpen As Boolean = True
    Private _FileOpen As Boolean = False
    Private _FileName As String = System.String.Empty
    ''' <summary>
    ''' Defaults are 446 for AtBat and 144 for Innings, stored as Decimal so fractional values are
    ''' kept.
    ''' </summary>
    Private _AtBat As Decimal = 446
    Private _Innings As Decimal = 144
    Private _OutCount As Integer = 0
    Private _SimKeep As Boolean = False
    ''' <summary>
    ''' Default 0; TitleBar.SetTitle treats any title mode other than 1 or 2 as a plain title.
    ''' </summary>
    Private _TitleBar As Integer = 0
    ''' <summary>
    ''' Reach and Mode both default to False, which ToolTips.SetToolTips maps to its second tooltip
    ''' text for each item.
    ''' </summary>
    Private _Reach As Boolean = False
    Private _Mode As Boolean = False

    '保存する左上位置を指定するためのプロパティ
    Public Property Top() As Integer
        Get
            Return _Top
        End Get
        Set(ByVal Value As Integer)
            _Top = Value
        End Set
    End Property

    '保存する左上位置を指定するためのプロパティ
    Public Property Left() As Integer
        Get
            Return _Left
        End Get
        Set(ByVal Value As Integer)
            _Left = Value
        End Set
    End Property

    Public Property TitleBar() As Integer
        Get
            Return _TitleBar
        End Get
        Set(ByVal Value As Integer)
            _TitleBar = Value
        End Set
    End Property

    Public Property Mode() As Boolean
        Get
            Return _Mode
        End Get
        Set(ByVal Value As Boolean)
            _Mode = Value
        End Set
    End Property

    Public Property Reach() As Boolean
        Get
            Return _Reach
        End Get
        Set(ByVal Value As Boolean)
            _Reach = Value
        End Set
    End Property

#Region "旧Properties"

    Public Property TabIndex() As Integer
        Get
            Return _TabIndex
        End Get
        Set(ByVal Value As Integer)
            _TabIndex = Value
        End Set
    End Property

    Public Property ListOpen() As Boolean
        Get
            Return _ListOpen
        End Get
        Set(ByVal Value As Boolean)
            _ListOpen = Value
        End Set
    End Property

    Public Property RoundERA() As Integer
        Get
            Return _RoundERA
        End Get
        Set(ByVal Value As Integer)
            _RoundERA = Value
        End Set
    End Property

    Public Property RoundAVG() As Integer
        Get
            Return _RoundAVG
        End Get
        Set(ByVal Value As Integer)
            _RoundAVG = Value
        End Set
    End Property

    Public Property SimKeep() As Boolean
        Get
            Return _SimKeep
        End Get
        Set(ByVal Value As Boolean)
            _SimKeep = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal Value As String)
            _FileName = Value
        End Set
    End Property

    Public Property FileOpen() As Boolean
        Get
            Return _FileOpen
        End Get
        Set(ByVal Value As Boolean)
            _FileOpen = Value
        End Set
    End Property

    Public Property AtBat() As Decimal
        Get
            Return _AtBat
        End Get
        Set(ByVal Value As Decimal)
            _AtBat = Value
        End Set
    End Property

    Public Property Innings() As Decimal
        Get
            Return _Innings
        End Get
        Set(ByVal Value As Decimal)
            _Innings = Value
        End Set
    End Property

    Public Property OutCount() As Integer
        Get
            Return _OutCount
        End Get
        Set(ByVal Value As Integer)
            _OutCount = Value
        End Set
    End Property

#End Region

End Class
