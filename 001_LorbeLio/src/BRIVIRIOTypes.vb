''' <summary>
''' Value objects that only this program hands to the settings store (ProductModelUnitFactoryWrapper).
''' The store keeps them as given, one per output or per unit.
''' </summary>
Namespace Global.BRIVIRIO

    Public Class VideoWallType
        Public ReadOnly Property Horizontal As Integer
        Public ReadOnly Property Vertical As Integer

        Public Sub New(ByVal horizontal As Integer, ByVal vertical As Integer)
            Me.Horizontal = horizontal
            Me.Vertical = vertical
        End Sub
    End Class

    Public Class VideoWallPosition
        Public ReadOnly Property Horizontal As Integer
        Public ReadOnly Property Vertical As Integer

        Public Sub New(ByVal horizontal As Integer, ByVal vertical As Integer)
            Me.Horizontal = horizontal
            Me.Vertical = vertical
        End Sub
    End Class

    Public Class SDIAudioGroup
        Public ReadOnly Property PrimaryAudio As Integer
        Public ReadOnly Property SecoundaryAudio As Integer

        Public Sub New(ByVal primary As Integer, ByVal secoundary As Integer)
            Me.PrimaryAudio = primary
            Me.SecoundaryAudio = secoundary
        End Sub
    End Class

    ''' <summary>
    ''' The COM port settings as the unit numbers them.
    ''' </summary>
    Public Class RS232CParameter
        Public ReadOnly Property Bps As Integer
        Public ReadOnly Property DataBit As Integer
        Public ReadOnly Property ParityBit As Integer
        Public ReadOnly Property StopBit As Integer

        Public Sub New(ByVal bps As Integer, ByVal dataBit As Integer, ByVal parityBit As Integer, ByVal stopBit As Integer)
            Me.Bps = bps
            Me.DataBit = dataBit
            Me.ParityBit = parityBit
            Me.StopBit = stopBit
        End Sub
    End Class

    ''' <summary>
    ''' A dotted subnet mask ("255.255.255.0").
    ''' </summary>
    Public Class SubnetMaskValueObject
        Public ReadOnly Property DotAddress As String

        Public Sub New(ByVal dotAddress As String)
            Me.DotAddress = dotAddress
        End Sub
    End Class

    Public Class WindowPriority
        Public ReadOnly Property Window As Integer
        Public ReadOnly Property Priority As Integer

        Public Sub New(ByVal window As Integer, ByVal priority As Integer)
            Me.Window = window
            Me.Priority = priority
        End Sub
    End Class

    ''' <summary>
    ''' The priorities of the four windows of one output group, in window order.
    ''' </summary>
    Public Class WindowPriorityGroup
        Public ReadOnly Property Priorities As List(Of WindowPriority)

        Public Sub New(ByVal priorities As IEnumerable(Of WindowPriority))
            Me.Priorities = priorities.ToList()
        End Sub
    End Class

    ''' <summary>
    ''' The lock state of each front-panel button group, in stored order.
    ''' </summary>
    Public Class OperationLockTarget
        Public ReadOnly Property Targets As List(Of Integer)

        Public Sub New(ByVal targets As List(Of Integer))
            Me.Targets = targets
        End Sub
    End Class

End Namespace
