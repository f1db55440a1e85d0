''' <summary>
''' Holds a primary and a secondary audio number for an SDI input. Copy returns a separate instance
''' with the same two numbers, and Empty builds a new default of 1 and 2 on every read.
''' </summary>
Public Class SDIInputAudioGroup
    Public Property PrimaryAudio As Integer
    Public Property SecoundaryAudio As Integer

    Public Sub New(ByVal primary As Integer, ByVal secoundary As Integer)
        Me.PrimaryAudio = primary
        Me.SecoundaryAudio = secoundary
    End Sub


    Public Function Copy() As SDIInputAudioGroup
        Return New SDIInputAudioGroup(Me.PrimaryAudio, Me.SecoundaryAudio)
    End Function

    ''' <summary>
    ''' Because each read creates a new object, changing the returned value never affects later
    ''' reads.
    ''' </summary>
    Public Shared ReadOnly Property Empty As SDIInputAudioGroup
        Get
            Return New SDIInputAudioGroup(1, 2)
        End Get
    End Property

End Class

''' <summary>
''' Mirrors SDIInputAudioGroup for outputs, with the same Copy and the same 1 and 2 default.
''' </summary>
Public Class SDIOutputAudioGroup
    Public Property PrimaryAudio As Integer
    Public Property SecoundaryAudio As Integer

    Public Sub New(ByVal primary As Integer, ByVal secoundary As Integer)
        Me.PrimaryAudio = primary
        Me.SecoundaryAudio = secoundary
    End Sub


    Public Function Copy() As SDIOutputAudioGroup
        Return New SDIOutputAudioGroup(Me.PrimaryAudio, Me.SecoundaryAudio)
    End Function

    Public Shared ReadOnly Property Empty As SDIOutputAudioGroup
        Get
            Return New SDIOutputAudioGroup(1, 2)
        End Get
    End Property

End Class
