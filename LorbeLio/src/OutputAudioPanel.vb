''' <summary>
''' A settings panel exposing output mute, lip sync and embedded audio as integer properties over a
''' combo box, a numeric control and a data-bound combo box, and re-raising each control's change
''' event as its own event. On load it disables lip sync unless the current channel is a scan
''' converter board channel. It then binds the embedded audio list from the first AudioWearing entry
''' and decides whether that combo is enabled.
''' </summary>
Public Class OutputAudioPanel

    Public Event OutputMuteChanged(sender As Object, e As EventArgs)
    Public Event LipSyncChanged(sender As Object, e As EventArgs)
    Public Event EmbeddedAudioChanged(sender As Object, e As EventArgs)

    Public Property OutputMute As Integer
        Get
            Return cmbOutputMute.SelectedIndex
        End Get
        Set(value As Integer)
            ' The value is the raw combo index, so values outside the list's range raise an
            ' exception.
            cmbOutputMute.SelectedIndex = value
        End Set
    End Property

    Public Property LipSync As Integer
        Get
            Return CInt(numLipSync.Value)
        End Get
        Set(value As Integer)
            numLipSync.Value = value
        End Set
    End Property

    Public Property EmbeddedAudio As Integer
        Get
            ' SelectedValue stays Nothing when no list was bound, for example after a
            ' NotImplementedException during binding, so the getter reports 0.
            If cmbEmbeddedAudio.SelectedValue Is Nothing Then
                Return 0
            Else
                Return CInt(cmbEmbeddedAudio.SelectedValue)
            End If
        End Get
        Set(value As Integer)
            cmbEmbeddedAudio.SelectedValue = value
        End Set
    End Property

    Private Sub cmbOutputMute_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMute.SelectedIndexChanged
        RaiseEvent OutputMuteChanged(sender, e)
    End Sub

    Private Sub DALSAVEL2SeriesOutputAudioPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsScanConverterBoardChannel(gChannelNo) = False Then
            numLipSync.Enabled = False
        End If

        InitEmbeddedAudioCombobox()
        ChangeVisibleToControls()
    End Sub

    Private Sub numLipSync_ValueChanged(sender As Object, e As EventArgs) Handles numLipSync.ValueChanged
        RaiseEvent LipSyncChanged(sender, e)
    End Sub

    Private Sub InitEmbeddedAudioCombobox()
        ' The list is bound only once, so a later Load keeps the first data source.
        If (cmbEmbeddedAudio.DataSource Is Nothing) Then
            Try
                Dim source As List(Of KeyValuePair(Of String, Integer)) = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).GetSelectVideoOutputEmbeddedAudioPairs()
                cmbEmbeddedAudio.DataSource = source
                cmbEmbeddedAudio.DisplayMember = "Key"
                cmbEmbeddedAudio.ValueMember = "Value"
                If gStatus.AudioWearing(0) = 2 Then
                    cmbEmbeddedAudio.Enabled = False
                End If
            Catch ex As NotImplementedException

            End Try
        End If
    End Sub

    Private Sub ChangeVisibleToControls()
        ' This runs after binding and overrides any earlier Enabled setting. Because And and Or do
        ' not short-circuit, all checks run every time. For example, AudioWearing(0)=2 gives
        ' False.
        cmbEmbeddedAudio.Enabled = (IsDALSAVEL2Series() And IsAudioBoardFarmVersion() And _
                                    ((gStatus.AudioWearing(0) = 1) Or _
                                    (gStatus.AudioWearing(0) = 3)))
    End Sub

    Private Sub cmbEmbeddedAudio_ValueChanged(sender As Object, e As EventArgs) Handles cmbEmbeddedAudio.SelectedIndexChanged
        RaiseEvent EmbeddedAudioChanged(sender, e)
    End Sub
End Class
