''' <summary>
''' Keeps two per-output integer tables, OutputLipSync and EmbeddedAudio, both sized by Reset. It
''' maps an embedded-audio output index to a lip-sync slot by walking the slot board codes and
''' adding up each board's output count. Copy, Clear and UpdateLipSync all go through
''' GetLipSyncIndex, so both tables follow the board layout given to the constructor.
''' </summary>
Public Class AudioSlotBoardSettings

    Private Property AudioSlotBoards() As Integer()

    Public Property OutputLipSync() As Integer()

    Public Property EmbeddedAudio() As Integer()

    Public Sub New(ByVal count As Integer, ByRef audioBoards As Integer())
        ' Reset runs first so both tables exist before the board array is stored; only the array
        ' reference is kept, so later changes to the caller's elements change the mapping.
        Call Me.Reset(count)
        Me.AudioSlotBoards = audioBoards
    End Sub

    Public Sub Reset(ByVal count As Integer)
        Me.OutputLipSync = Enumerable.Repeat(0, count).ToArray()
        Me.EmbeddedAudio = Enumerable.Repeat(0, count).ToArray()
    End Sub

    '出力リップシンク先のIndex引き継ぎは、
    'コピー元、コピー先を変換してからOutputLipSyncに反映
    Public Sub Copy(ByVal pSrc As Integer, ByRef pDes As Integer)
        Dim desLipSyncIndex = Me.GetLipSyncIndex(pDes)
        Dim srcLipSyncIndex = Me.GetLipSyncIndex(pSrc)
        ' Lip sync is copied only when both indexes map to a slot and neither lies on a board of
        ' code 3; the embedded-audio value below is copied in every case.
        If Me.ValidLipSyncIndex(pDes) And Me.ValidLipSyncIndex(pSrc) Then
            Me.OutputLipSync(desLipSyncIndex) = Me.OutputLipSync(srcLipSyncIndex)
        End If

        Me.EmbeddedAudio(pDes) = Me.EmbeddedAudio(pSrc)
    End Sub

    '出力リップシンク先のIndex変換は、ClearしているIndexに対応するOutputLipSyncのクリア
    Public Sub Clear(ByVal embeddedAudioIndex As Integer)
        Dim lipSyncIndex = Me.GetLipSyncIndex(embeddedAudioIndex)
        If 0 <= lipSyncIndex Then
            Me.OutputLipSync(lipSyncIndex) = 0
        End If

        ' Clearing sets the lip-sync slot to 0 but sets the embedded-audio entry to 1.
        Me.EmbeddedAudio(embeddedAudioIndex) = 1
    End Sub

    Public Sub UpdateLipSync(ByVal embeddedAudioIndex As Integer, ByVal value As Integer)
        Dim lipSyncIndex = Me.GetLipSyncIndex(embeddedAudioIndex)
        Me.OutputLipSync(lipSyncIndex) = value
    End Sub

    Public Function GetLipSyncIndex(ByVal embeddedAudioIndex As Integer)
        Dim embeddedAudio As IEmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(Me.AudioSlotBoards.First())

        Dim prev As Integer = 0
        Dim current As Integer
        Dim boardType As Integer
        ' Example with boards {1,2}, whose counts are 4 and 12: index 5 passes board 0 (last index
        ' 3), then falls in board 1 (last index 15) and yields 1*12+(5-4)=13, so each board
        ' reserves 12 lip-sync slots.
        For slotBoardIndex = 0 To Me.AudioSlotBoards.Length - 1
            boardType = Me.AudioSlotBoards(slotBoardIndex)
            Dim nextIndex As Integer = slotBoardIndex + 1

            current = embeddedAudio.GetOutputCount(boardType)
            Dim sum As Integer = prev + current - 1

            If embeddedAudioIndex <= sum Then
                ' Header,Trailerで出力リップシンク取れないやつ以下を無視
                If 12 < current Then
                    Return prev + 1
                End If
                Return slotBoardIndex * 12 + (embeddedAudioIndex - prev)
            End If

            prev += current
        Next

        ' -1 means the index lies past every board; GetBoardType reports the same case as 0.
        Return -1
    End Function

    Private Function GetBoardType(ByVal embeddedAudioIndex As Integer)
        Dim embeddedAudio As IEmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(Me.AudioSlotBoards.First())

        Dim prev As Integer = 0
        Dim current As Integer
        Dim boardType As Integer
        For slotBoardIndex = 0 To Me.AudioSlotBoards.Length - 1
            boardType = Me.AudioSlotBoards(slotBoardIndex)
            Dim nextIndex As Integer = slotBoardIndex + 1

            current = embeddedAudio.GetOutputCount(boardType)
            Dim sum As Integer = prev + current - 1

            If embeddedAudioIndex <= sum Then
                Return boardType
            End If

            prev += current
        Next

        Return 0
    End Function

    Private Function ValidLipSyncIndex(ByVal embeddedAudioIndex As Integer)
        Return Me.GetLipSyncIndex(embeddedAudioIndex) <> -1 And Me.GetBoardType(embeddedAudioIndex) <> 3
    End Function

End Class
