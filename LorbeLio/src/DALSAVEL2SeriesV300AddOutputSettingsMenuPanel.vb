''' <summary>
''' A panel that edits two settings: a sync output, which is either off (reported as 4) or a count
''' from numCount, and a video output chosen by combo index. Each child-control change is forwarded
''' as the panel's ValueChanged event. The property setters detach those forwarders while writing
''' the controls, so loading values from code raises no ValueChanged. The radio buttons separately
''' enable numCount only while optOn is selected.
''' </summary>
Public Class DALSAVEL2SeriesV300AddOutputSettingsMenuPanel

    Public Property SyncOutput As Object
        Get
            If optOff.Checked Then
                Return 4
            End If
            Return numCount.Value
        End Get
        Set(ByVal value As Object)
            RemoveEventHandler()
            ' For example, 4 checks optOff and leaves numCount unchanged, while 2 checks optOn and
            ' sets the count to 2.
            If value = 4 Then
                optOff.Checked = True
            Else
                optOn.Checked = True
                numCount.Value = value
            End If
            SetEventHandler()
        End Set
    End Property

    Public Property VideoOutput As Object
        Get
            Return cmbVideoOutput1.SelectedIndex
        End Get
        Set
            ' A negative index is ignored and keeps the current selection.
            If Not value < 0 Then
                RemoveEventHandler()
                cmbVideoOutput1.SelectedIndex = value
                SetEventHandler()
            End If
        End Set
    End Property

    Public Event ValueChanged As EventHandler

    Public Sub VideoOutputEnable(enable As Boolean)
        cmbVideoOutput1.Enabled = enable
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler optOff.CheckedChanged, AddressOf ChangeEnabledToControl
        ' These handlers are never detached, so the enabled state still follows the setters.
        AddHandler optOn.CheckedChanged, AddressOf ChangeEnabledToControl

        SetEventHandler()

        ' Applies the enabled state for the designer's initial radio selection.
        ChangeEnabledToControl()
    End Sub

    Private Sub DALSAVEL2SeriesV300AddOutputSettingsMenuPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetEventHandler()
        ' Removing first keeps each forwarder attached only once across repeated calls.
        RemoveEventHandler()
        AddHandler optOff.CheckedChanged, AddressOf RaiseChangeValueEvent
        AddHandler optOn.CheckedChanged, AddressOf RaiseChangeValueEvent
        AddHandler numCount.ValueChanged, AddressOf RaiseChangeValueEvent
        AddHandler cmbVideoOutput1.SelectedIndexChanged, AddressOf RaiseChangeValueEvent
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler optOff.CheckedChanged, AddressOf RaiseChangeValueEvent
        RemoveHandler optOn.CheckedChanged, AddressOf RaiseChangeValueEvent
        RemoveHandler numCount.ValueChanged, AddressOf RaiseChangeValueEvent
        RemoveHandler cmbVideoOutput1.SelectedIndexChanged, AddressOf RaiseChangeValueEvent
    End Sub


    Private Sub ChangeEnabledToControl(sender As Object, e As EventArgs)
        ChangeEnabledToControl()
    End Sub

    Private Sub ChangeEnabledToControl()
        If optOff.Checked Then
            numCount.Enabled = False
            Return
        End If
        numCount.Enabled = True
    End Sub

    Private Sub RaiseChangeValueEvent(sender As Object, e As EventArgs)
            ' The sender is the child control that changed, not the panel.
            RaiseEvent ValueChanged(sender, e)
    End Sub
End Class
