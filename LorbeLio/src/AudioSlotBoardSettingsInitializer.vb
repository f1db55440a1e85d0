Public Class AudioSlotBoardSettingsInitializer
    Public Sub Initialize()
        Dim voddata As New AudioSlotBoardSettingsQuery
        Call voddata.GetSlotBoard()
        Dim embeddedAudio As IEmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
        ' Sized between the board query and the per-output queries. A failed query does not stop
        ' the later ones.
        Call AudioSlotBoardStatus.Reset(embeddedAudio.OutputCountMax)
        Call voddata.GetOutputLipSync()
        Call voddata.GetEmbeddedAudio()
    End Sub
End Class
