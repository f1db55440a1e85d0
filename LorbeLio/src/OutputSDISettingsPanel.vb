' Exposes SDI output settings from combo boxes as properties: audio channels and output mode are
' 1-based numbers over 0-based list indices, while color-space conversion is the raw index.
' ValueChanged is raised by each property setter and by each combo's own selection change, so a
' host hears about edits made in code or by the user.
Imports System.ComponentModel

Public Class OutputSDISettingsPanel

    Public Event ValueChanged As EventHandler


    Private Property PriviousSDIInputAudioGroup As SDIOutputAudioGroup

    Public Property SDIOutputAudioGroup As SDIOutputAudioGroup
        Get
            ' Each combo index is shifted up by one, so the first list entry is audio 1; a side
            ' with no selection reads as 0.
            Return New SDIOutputAudioGroup(Me.cmbPrimaryAudio.SelectedIndex + 1, Me.cmbSecoundaryAudio.SelectedIndex + 1)

        End Get
        Set(value As SDIOutputAudioGroup)
            Me.cmbPrimaryAudio.SelectedIndex = value.PrimaryAudio - 1
            Me.cmbSecoundaryAudio.SelectedIndex = value.SecoundaryAudio - 1
            ' Reads the group back through the getter, so the stored value reflects what the
            ' combos actually hold after the assignment.
            Me.PriviousSDIInputAudioGroup = Me.SDIOutputAudioGroup
            RaiseEvent ValueChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property SDIColorSpaceConv As Integer
        Get
            Return Me.cmbColorSpaceConv.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbColorSpaceConv.SelectedIndex = value
            RaiseEvent ValueChanged(Me, New EventArgs())
        End Set
    End Property

    Public Property SDIOutputMode As Integer
        Get
            Return Me.cmbSDIOutputMode.SelectedIndex + 1
        End Get
        Set(value As Integer)
            ' Mode 3 selects index 2; mode 0 passes the check and sets index -1, which clears the
            ' selection, while negative values are ignored and raise no event.
            If value >= 0 Then

                Me.cmbSDIOutputMode.SelectedIndex = value - 1
                RaiseEvent ValueChanged(Me, New EventArgs())
            End If
        End Set
    End Property

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.SetEventHandler()

    End Sub

    Public ReadOnly Property IsInvalidSDIOutputGroup As Boolean
        Get
            ' Primary and secondary must differ; two empty selections (both -1) also count as
            ' invalid.
            Return (Me.cmbPrimaryAudio.SelectedIndex = Me.cmbSecoundaryAudio.SelectedIndex)
        End Get
    End Property

    Public Sub SelectsInvalidSDIOutputGroup()
        Me.cmbSecoundaryAudio.Select()
        Me.cmbSecoundaryAudio.DroppedDown = True
    End Sub

#Region "Private Method"

    Private Sub SetEventHandler()
        AddHandler Me.cmbColorSpaceConv.SelectedIndexChanged, AddressOf Me.RaiseValueChangedEvent
        AddHandler Me.cmbSDIOutputMode.SelectedIndexChanged, AddressOf Me.RaiseValueChangedEvent
        AddHandler Me.cmbPrimaryAudio.SelectedIndexChanged, AddressOf Me.RaiseValueChangedEvent
        AddHandler Me.cmbSecoundaryAudio.SelectedIndexChanged, AddressOf Me.RaiseValueChangedEvent
    End Sub

    Private Sub RaiseValueChangedEvent()
        RaiseEvent ValueChanged(Me, New EventArgs())
    End Sub


#End Region
End Class
