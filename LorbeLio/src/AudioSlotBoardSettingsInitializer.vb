''' <summary>
''' Runs the slot board query, resets AudioSlotBoardStatus to the first board's OutputCountMax, then
''' queries lip sync and embedded audio, ignoring every result.
''' </summary>
Public Class AudioSlotBoardSettingsInitializer
    Public Sub Initialize()
        Dim query As New AudioSlotBoardSettingsQuery
        Call query.GetSlotBoard()
        Dim embeddedAudio As IEmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
        Call AudioSlotBoardStatus.Reset(embeddedAudio.OutputCountMax)
        Call query.GetOutputLipSync()
        Call query.GetEmbeddedAudio()
    End Sub
End Class
