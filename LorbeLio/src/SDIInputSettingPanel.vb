''' <summary>
''' Exposes four combo boxes as integer or audio-group properties. Each setter except input mode
''' converts a 1-based value to a 0-based selected index, and input mode uses the index as-is. Any
''' selection change, whether made by the user or by a property setter, reaches callers as
''' ValueChanged. Callers can check that the primary and secondary audio choices differ and, if they
''' match, focus and open the secondary list.
''' </summary>
Public Class SDIInputSettingPanel

    Public Event ValueChanged As EventHandler
    Private Property PriviousSDIInputAudioGroup As SDIInputAudioGroup

    Public Property SDIInputAudioGroup As SDIInputAudioGroup
        Get
            ' Builds a new group from the current selections, so index 0 becomes audio 1. With
            ' nothing selected (-1), the value is 0.
            Return New SDIInputAudioGroup(Me.cmbPrimaryAudio.SelectedIndex + 1, Me.cmbSecoundaryAudio.SelectedIndex + 1)
        End Get
        Set(value As SDIInputAudioGroup)
            Me.cmbPrimaryAudio.SelectedIndex = value.PrimaryAudio - 1
            Me.cmbSecoundaryAudio.SelectedIndex = value.SecoundaryAudio - 1
            ' Reads back through the getter, so the stored previous group holds what the combo
            ' boxes actually accepted. Each index assignment above may already have raised
            ' ValueChanged.
            Me.PriviousSDIInputAudioGroup = Me.SDIInputAudioGroup
        End Set
    End Property
    Public Property SDIDualStreamSelect As Integer
        Get
            Return Me.cmbSDIDualStream.SelectedIndex + 1
        End Get
        Set(value As Integer)
            Me.cmbSDIDualStream.SelectedIndex = value - 1
        End Set
    End Property
    Public Property SDIInputMode As Integer
        Get
            Return Me.cmbSDIInputMode.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbSDIInputMode.SelectedIndex = value
            ' Raised explicitly because setting an unchanged index fires no SelectedIndexChanged.
            ' When the index does change, listeners receive the event twice.
            RaiseEvent ValueChanged(Me, New EventArgs)
        End Set
    End Property


    Public Sub SetEnabledSDIInputMode(ByVal enabled As Boolean)
        Me.Label4.Enabled = enabled
        Me.cmbSDIInputMode.Enabled = enabled
    End Sub
    Public Sub SetEnabledSDIDualStreamSelect(ByVal enabled As Boolean)
        Me.Label3.Enabled = enabled
        Me.cmbSDIDualStream.Enabled = enabled
    End Sub


    Public ReadOnly Property IsInvalidSDIInputGroup As Boolean
        Get
            ' True when both lists hold the same index (for example, both 2), and also when
            ' neither has a selection.
            Return Me.cmbPrimaryAudio.SelectedIndex = Me.cmbSecoundaryAudio.SelectedIndex
        End Get
    End Property

    Public Sub SelectsInvalidSDIInputGroup()
        Me.cmbSecoundaryAudio.Select()
        Me.cmbSecoundaryAudio.DroppedDown = True
    End Sub


    Private Sub SDIInputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPrimaryAudio.SelectedIndexChanged
        ' Passes the combo box as sender, not the panel.
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSecoundaryAudio.SelectedIndexChanged
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSDIDualStream.SelectedIndexChanged
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Private Sub cmbSDIInputMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSDIInputMode.SelectedIndexChanged
        RaiseEvent ValueChanged(sender, e)
    End Sub
End Class
