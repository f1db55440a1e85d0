Public Class EmbeddedAudioCreator

    Public Shared Function GetEmbeddedAudio(ByVal audioBoard As Integer) As IEmbeddedAudio
        ' S64 models build from the whole AudioWearing array and ignore audioBoard. Models outside
        ' the DALSAVEL2 series throw.
        If stGIVMachineName = "DALSAVEL-S64" Or stGIVMachineName = "DALSAVEL-S64U" Then
            Return New FDXS64EmbeddedAudio(gStatus.AudioWearing)
        ElseIf IsDALSAVEL2Series() Then
            Return New FDXSSeriesEmbeddedAudio(audioBoard)
        Else
            Throw New NotImplementedException()
        End If
    End Function

End Class
