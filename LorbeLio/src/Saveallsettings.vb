''' <summary>
''' Holds the settings of one window and a group of four such windows with their priorities; each
''' MultiWindow starts with empty positions, default colors and sizes of (10000, 100000), and the
''' group builds its four windows when it is constructed.
''' </summary>
Public Class MultiWindow
    Property Position As BRIVIRIO.VideoPosition = BRIVIRIO.VideoPosition.Empty
    Property Size As BRIVIRIO.VideoSize = New BRIVIRIO.VideoSize(10000, 100000)
    Property ImagePosition As BRIVIRIO.VideoPosition = BRIVIRIO.VideoPosition.Empty
    Property ImageSize As BRIVIRIO.VideoSize = New BRIVIRIO.VideoSize(10000, 100000)
    Property BackColor As BRIVIRIO.RGBColor = BRIVIRIO.RGBColor.CreateDefault()
    Property VideoSwitchingEffect As Integer
    Property Enabled As Integer
    Property OverlayTextPosition As Integer
    Property OverlayTextSize As Integer
    Property BorderSize As Integer
    Property BorderColor As BRIVIRIO.RGBColor = BRIVIRIO.RGBColor.CreateDefault()
    Property VideoSync As Integer
    Property BackColorOff As Integer
    Property Aspect As Integer
End Class

Public Class MultiWindowGroup
    ''' <summary>
    ''' Builds four separate MultiWindow instances rather than one shared object; the range values 1
    ''' to 4 are ignored and only set the count.
    ''' </summary>
    Private Property _Windows As MultiWindow() = Enumerable.Range(1, 4).Select(Function(_dummy_) New MultiWindow()).ToArray()
    ''' <summary>
    ''' Priorities start in plain order, one entry per window.
    ''' </summary>
    Private Property _Priorities As Integer() = {1, 2, 3, 4}

    Public Property Windows As MultiWindow()
        Get
            Return _Windows
        End Get
        Private Set(value As MultiWindow())
            _Windows = value
        End Set
    End Property

    Public Property Priorities As Integer()
        Get
            Return _Priorities
        End Get
        Private Set(value As Integer())
            _Priorities = value
        End Set
    End Property
End Class
