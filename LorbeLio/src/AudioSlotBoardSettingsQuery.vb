''' <summary>
''' Sends query commands through mSendMessage, each with a 3000 timeout. A query counts as
''' successful only when the returned log contains the command text. GetStatus runs the slot board,
''' lip-sync and embedded-audio queries in that order and stops at the first failure.
''' </summary>
Public Class AudioSlotBoardSettingsQuery

    Public Function GetStatus() As Boolean

        If Me.GetSlotBoard() = False Then Return False

        If Me.GetOutputLipSync() = False Then Return False

        If Me.GetEmbeddedAudio() = False Then Return False

        Return True

    End Function

    Public Function GetSlotBoard() As Boolean
        Dim stCmd As String = "@GSS," & 2
        Dim stLog As String = mSendMessage(stCmd, True, 3000)

        ' When the log lacks the command, control falls off the end and the Boolean function
        ' returns its default, False.
        If InStr(stLog, stCmd) <> 0 Then
            Return True
        End If

    End Function

    Public Function GetOutputLipSync() As Boolean
        Dim stCmd As String = "@GLO"
        Dim stLog As String = mSendMessage(stCmd, True, 3000)

        If InStr(stLog, stCmd) <> 0 Then
            Return True
        End If
    End Function

    Public Function GetEmbeddedAudio() As Boolean
        ' One "@GAS" query is sent per channel pair, using the pair's parameter value, and the
        ' loop stops at the first failure.
        For Each channelPair In EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).GetChannelPairs()
            Dim index = channelPair.Value
            If GetEmbeddedAudio(index) = False Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Function GetEmbeddedAudio(output As Integer) As Boolean
        Dim stCmd As String = "@GAS," & output
        Dim stLog As String = mSendMessage(stCmd, True, 3000)

        If InStr(stLog, stCmd) <> 0 Then
            Return True
        End If
    End Function


End Class
