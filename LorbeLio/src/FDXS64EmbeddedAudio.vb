''' <summary>
''' Builds labeled channel lists from slot board codes held in AudioSlotBoards. Slot 0 gets A labels
''' and the lower offsets, and every later slot gets B labels and the higher ones. OutputCountMax
''' and both index conversions rebuild the list from GetChannelPairs on each call, so positions
''' always follow the current board codes. The video-output and de-embedded lists instead read the
''' global gStatus wearing arrays.
''' </summary>
Public Class FDXS64EmbeddedAudio
    Implements IEmbeddedAudio

    Private Property AudioSlotBoards() As Integer()

    Private ReadOnly Property IsSameTyoeAudioBoardWearing() As Boolean
        Get

            ' The first element throws on an empty array; the result is True as soon as any later
            ' board falls in the leader's group, where codes 1 and 2 form one group and 3 is
            ' alone, and False for any other leader.
            Dim leader As Integer = AudioSlotBoards.First()
            Dim followers = AudioSlotBoards.Skip(1)
            For Each follower In followers
                If leader = 1 Or leader = 2 Then
                    If follower = 1 Or follower = 2 Then
                        Return True
                    End If
                ElseIf leader = 3 Then
                    If follower = 3 Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Get
    End Property

    Public ReadOnly Property OutputCountMax() As Integer Implements IEmbeddedAudio.OutputCountMax
        Get
            ' When all codes are 0 the result is 0; otherwise it is the pair count, e.g. boards
            ' {1,2} give 4+12=16.
            If Me.AudioSlotBoards.All(Function(x) x = 0) Then
                Return 0
            End If

            Return Me.GetChannelPairs.Count()
        End Get
    End Property

    Public Sub New(ByVal audioBoards As Integer())
        Me.AudioSlotBoards = audioBoards
    End Sub

    Public Function ConvertOutputParameterToIndex(outputParameter As Integer) As Integer Implements IEmbeddedAudio.ConvertOutputParameterToIndex
        Dim embeddedAudios = Me.GetChannelPairs()
        ' An unknown parameter throws ArgumentException; otherwise the result is its list
        ' position, e.g. with boards {1,2} the pairs run 301-304 then 401-412, so 403 gives 6.
        If Not embeddedAudios.Any(Function(x) x.Value = outputParameter) Then
            Throw New ArgumentException
        End If
        ' When two relay slots share a type their values repeat, and First returns the earlier
        ' position.
        Return embeddedAudios.Select(Function(s, index) New KeyValuePair(Of Integer, Integer)(s.Value, index)) _
                    .First(Function(x) x.Key = outputParameter).Value
    End Function

    Public Function ConvertIndexToOutputParameter(ByVal index As Integer) As Integer Implements IEmbeddedAudio.ConvertIndexToOutputParameter
        ' An index outside the list throws from the List indexer.
        Return Me.GetChannelPairs()(index).Value
    End Function

    Public Function GetChannelPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetChannelPairs
        Dim channelPairs As New List(Of KeyValuePair(Of String, Integer))

        ' The loop includes gAudioBoardMax, so AudioSlotBoards must hold at least gAudioBoardMax+1
        ' entries; code 0 adds nothing and codes other than 0 to 3 throw.
        For slotBoardIndex As Integer = 0 To gAudioBoardMax
            Const INBOARD As Boolean = False
            Const RELAYBOARD As Boolean = True
            Dim slotB As Boolean = IIf(slotBoardIndex = 0, INBOARD, RELAYBOARD)
            Dim board As Integer = Me.AudioSlotBoards(slotBoardIndex)
            Select Case board
                Case 1
                    channelPairs.AddRange(Me.GetAnalogInOutChannelPairs(slotB))
                Case 2
                    channelPairs.AddRange(Me.GetAnalogOutputChannelPairs(slotB))
                Case 3
                    channelPairs.AddRange(Me.GetDanteChannelPairs(slotB))
                Case 0
                Case Else
                    Throw New NotImplementedException()
            End Select
        Next

        Return channelPairs
    End Function

    Private Function GetAnalogInOutChannelPairs(ByVal isSlotB As Boolean) As List(Of KeyValuePair(Of String, Integer))
        Dim channelPairs As New List(Of KeyValuePair(Of String, Integer))
        Const MAX = 4
        ' Values are offset+channel, so slot A gives 301-304 and slot B gives 401-404.
        Dim offset As Integer = IIf(isSlotB, 400, 300)
        For channel As Integer = 1 To MAX
            Dim label As String = My.Resources.Analog & " " & IIf(isSlotB, "B ", "A ") & My.Resources.STR_OUT & channel
            Dim Index As Integer = offset + channel
            channelPairs.Add(New KeyValuePair(Of String, Integer)(label, Index))
        Next
        Return channelPairs
    End Function

    Private Function GetAnalogOutputChannelPairs(ByVal isSlotB As Boolean) As List(Of KeyValuePair(Of String, Integer))
        Dim channelPairs As New List(Of KeyValuePair(Of String, Integer))
        Const MAX = 12
        ' This uses the same offsets as the 4-channel list, so slot A gives 301-312 here.
        Dim offset As Integer = IIf(isSlotB, 400, 300)

        For channel As Integer = 1 To MAX
            Dim label As String = My.Resources.Analog & " " & IIf(isSlotB, "B ", "A ") & My.Resources.STR_OUT & channel
            Dim Index As Integer = offset + channel
            channelPairs.Add(New KeyValuePair(Of String, Integer)(label, Index))
        Next

        Return channelPairs
    End Function

    Private Function GetDanteChannelPairs(isSlotB As Boolean) As List(Of KeyValuePair(Of String, Integer))
        Dim channelPairs As New List(Of KeyValuePair(Of String, Integer))
        Const MAX = 32
        ' Slot A gives 501-532 and slot B gives 601-632.
        Dim offset As Integer = IIf(isSlotB, 600, 500)

        For channel As Integer = 1 To MAX
            Dim label As String = "Dante " & IIf(isSlotB, "B ", "A ") & My.Resources.STR_OUT & channel
            Dim Index As Integer = offset + channel
            channelPairs.Add(New KeyValuePair(Of String, Integer)(label, Index))
        Next

        Return channelPairs
    End Function

    Public Function GetSelectVideoOutputEmbeddedAudioPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetSelectVideoOutputEmbeddedAudioPairs
        Dim channelPair As New List(Of KeyValuePair(Of String, Integer))
        Dim analogInputNum As Integer = 4                                           '（仮）アナログ入力枚数4
        Dim danteInputNum As Integer = 32                                           '（仮）Dante入力枚数32

        ' The input list depends only on the global first board, not on this instance's array, and
        ' the entry with value 0 is always first; codes other than 1 and 3 leave only that entry.
        Dim targetAudioBoard As Integer = gStatus.AudioWearing(0)                   '挿入されているA/Dボードを取得する。

        channelPair.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_DIGITAL, 0))

        If targetAudioBoard = 1 Then                                                'Analogの場合
            Dim index As Integer = 300
            For cnt As Integer = 1 To analogInputNum
                Dim label As String = My.Resources.Analog & " " & My.Resources.STR_IN & cnt
                Dim value As Integer = index + cnt
                channelPair.Add(New KeyValuePair(Of String, Integer)(label, value))
            Next

        ElseIf targetAudioBoard = 3 Then                                            'Danteの場合
            Dim index As Integer = 500
            For cnt As Integer = 1 To danteInputNum
                Dim label As String = "Dante " & My.Resources.STR_IN & cnt
                Dim value As Integer = index + cnt
                channelPair.Add(New KeyValuePair(Of String, Integer)(label, value))
            Next

        End If
        Return channelPair
    End Function

    Public Function GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs
        Dim channelPair As New List(Of KeyValuePair(Of String, Integer))
        Dim inCount As Integer

        For cnt As Integer = 1 To gInputChannelMax
            ' Each wearing entry covers four channels, so channel 5 is included only when
            ' InWearing(1) is at least 1.
            If gStatus.InWearing((cnt - 1) \ 4) >= 1 Then
                Dim title As String = My.Resources.STR_IN & cnt
                Dim value As Integer = cnt
                channelPair.Add(New KeyValuePair(Of String, Integer)(title, value))
            End If
        Next

        inCount = 100
        For cnt As Integer = 1 To gOutputChannelMax
            If gStatus.OutWearing((cnt - 1) \ 4) >= 1 Then
                Dim title As String = My.Resources.STR_OUT & cnt
                ' Output values are shifted by 100, e.g. output 6 becomes 106 and depends on
                ' OutWearing(1).
                Dim value As Integer = inCount + cnt
                channelPair.Add(New KeyValuePair(Of String, Integer)(title, value))
            End If
        Next

        Return channelPair

    End Function

    Public Function GetOutputCount(ByVal board As Integer) As Integer Implements IEmbeddedAudio.GetOutputCount
        ' These counts match the MAX constants of the pair builders, so GetLipSyncIndex's running
        ' totals line up with GetChannelPairs positions.
        If board = 1 Then
            Return 4
        ElseIf board = 2 Then
            Return 12
        ElseIf board = 3 Then
            Return 32
        ElseIf board = 0 Then
            Return 0
        Else
            Throw New NotImplementedException()
        End If
    End Function
End Class
