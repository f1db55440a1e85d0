' Shows a device's LAN settings (address, mask, gateway, TCP port, HTTP choice, Web UI timeout),
' its serial line settings and its per-channel transmission lists, and sends edits back as "@S..."
' commands. frmIP_Load runs LoadMe to copy gPort into the controls, and the first Paint raises
' LoadFlag to 2. Change handlers act only at 2, so values set while loading never mark an edit.
' Edits set DiffFlag; OK and Apply run CheckMe, then SendMe opens the link, sends what differs
' from gPort plus the mode and channel lists, and closes it. Grid rows map to channel numbers
' through OutputTwist.
Imports System.Security.Permissions

Public Class frmIP

    'ポート番号入力ボックス
    Private wtxPortNo(7) As TextBox
    'ポート番号入力ボックスタイトル
    Private wlblPortNo(7) As Label
    '設定前後の差分を管理する論理値
    Dim DiffFlag As Boolean
    'フォームロードフラグ
    Dim LoadFlag As Integer

    '制御表示するデータグリッドビューのサイズ
    Dim stSize As Integer = 329
    ''' <summary>
    ''' Height budget for the transmission grid, worked out in SetTransmissionMode from stSize minus
    ''' three heights of TableLayoutPanel2 and the Y position of grpRS.
    ''' </summary>
    Dim stgrpSize As Integer

    ''' <summary>
    ''' Number of rows in the transmission grids. CountOutput sets it, and it is the loop bound
    ''' wherever rows are read or refreshed; it stays 0 when SetTransmissionMode is not run.
    ''' </summary>
    Dim OutputTwistCount As Integer
    ''' <summary>
    ''' Maps a grid row index to the channel number sent to the device. CountOutput stores i + 1 for
    ''' row i, so row 0 stands for channel 1.
    ''' </summary>
    Dim OutputTwist(gOutputChannelMax) As Integer

    ''' <summary>
    ''' Upper bound compared with stSize in SetTransmissionModeSize.
    ''' </summary>
    Private Const stSizeMax As Integer = 768

    'Enterキーでフォーカスを移動する
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        ' Makes Enter behave like Tab in this form: Enter moves focus forward and Shift+Enter
        ' moves it backward. A focused Button keeps its normal Enter handling. Combinations with
        ' Ctrl or Alt, and every other key, go to the base handler. An exception is swallowed and
        ' the key is reported as not handled (False).
        Dim ActiveCtrl As Control = Me.ActiveControl

        Try
            If ActiveCtrl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ActiveCtrl.Name)
                If ActiveCtrl.GetType() Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Example: Shift+Enter gives KeyCode Return with no Ctrl or Alt bits, so
            ' ProcessTabKey(False) moves focus to the previous control.
            If ((keyData And Keys.KeyCode) = Keys.Return) AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = Keys.None) Then
                Me.ProcessTabKey(Not ((keyData And Keys.Shift) = Keys.Shift))
                Return True
            End If

            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception

        End Try

        Return False

    End Function

    'IPアドレスバリデートチェック
    '機能：IPアドレスが正しく入力されているか確認する
    '内容：各設定項目が空白でないか、BANRしたい範囲内のIPやpoert番号でないかを判定する。
    '　　：全てを満たしていればTrueを返す
    Private Function CheckMe() As Boolean

        ' Returns True only when every group passes. At the first failure it focuses the first box
        ' of that group and returns False, so the caller shows one message and the cursor sits
        ' where the user must fix it.
        CheckMe = False

        'IPアドレスチェック
        If Not mCheckIP(CInt(numIp1.Value), CInt(numIp2.Value), CInt(numIp3.Value), CInt(numIp4.Value)) Then
            numIp1.Select()
            Exit Function
        End If

        'サブネットマスクチェック
        If (numSub1.Value = 0) And (numSub2.Value = 0) And (numSub3.Value = 0) And (numSub4.Value = 0) Then
            numSub1.Select()
            Exit Function
        End If
        If Not mCheckSubNetMask(CInt(numSub1.Value), CInt(numSub2.Value), CInt(numSub3.Value), CInt(numSub4.Value)) Then
            numSub1.Select()
            Exit Function
        End If

        ' Only port 1100 or a port from 6000 through 6999 is accepted; for example 5000 or 7000
        ' fails and focuses numPortNo.
        Select Case CInt(numPortNo.Value)
            Case 1100, 6000 To 6999
            Case Else
                numPortNo.Select()
                Exit Function
        End Select

        CheckMe = True

    End Function

    '設定送信
    '内容：機器各種に対して値を搾取している場合は、設定変更前の値と同じであれば送らない
    '　　：
    Private Function SendMe() As Boolean

        ' Each block compares the form with the values held in gPort and sends a command only when
        ' they differ. It then checks that the reply contains the command's prefix, or the whole
        ' command for the serial, mode and channel commands. On the first failed reply it calls
        ' mClose and returns False; commands already accepted stay applied, since nothing here
        ' sends them back.
        Dim _SCommand As String

        SendMe = False

        ' When mOpen fails nothing is sent, and the method returns False without calling mClose.
        If Not mOpen() Then Exit Function

        '同一でなければIPアドレスの設定送信
        If (gPort.LanPort.IPAddress(0) <> numIp1.Value) Or (gPort.LanPort.IPAddress(1) <> numIp2.Value) _
            Or (gPort.LanPort.IPAddress(2) <> numIp3.Value) Or (gPort.LanPort.IPAddress(3) <> numIp4.Value) Then
            _SCommand = "@SIP," & numIp1.Value & "," & numIp2.Value & "," & numIp3.Value & "," & numIp4.Value
            ' stIP takes the new address before the reply is checked.
            stIP(0) = CInt(numIp1.Value)
            stIP(1) = CInt(numIp2.Value)
            stIP(2) = CInt(numIp3.Value)
            stIP(3) = CInt(numIp4.Value)
            ' InStr returns 0 when the reply lacks "@SIP", which counts as failure.
            If InStr(mSendMessage(_SCommand, True, 3000), "@SIP") = 0 Then
                mClose()
                Exit Function
            End If
        End If

        'サブネットマスクアドレスの設定
        '同一でなければサブネットマスクの設定送信
        If (gPort.LanPort.SubNetMask(0) <> numSub1.Value) Or (gPort.LanPort.SubNetMask(1) <> numSub2.Value) _
            Or (gPort.LanPort.SubNetMask(2) <> numSub3.Value) Or (gPort.LanPort.SubNetMask(3) <> numSub4.Value) Then
            _SCommand = "@SSB," & numSub1.Value & "," & numSub2.Value & "," & numSub3.Value & "," & numSub4.Value
            If InStr(mSendMessage(_SCommand, True, 3000), "@SSB") = 0 Then
                mClose()
                Exit Function
            End If
        End If

        'デフォルトゲートウェイの設定
        'ファームバージョンが4.05以降かどうか

        If (Is12GSDIFirmVersion) AndAlso ((gPort.LanPort.Gateway(0) <> numGateway1.Value) Or _
                (gPort.LanPort.Gateway(1) <> numGateway2.Value) Or (gPort.LanPort.Gateway(2) <> numGateway3.Value) _
                Or (gPort.LanPort.Gateway(3) <> numGateway4.Value)) Then
            ' The gateway is compared and sent only when Is12GSDIFirmVersion is True; otherwise
            ' edits in the gateway boxes are not sent.
            _SCommand = "@SGW," & numGateway1.Value & "," & numGateway2.Value & "," & numGateway3.Value & "," & numGateway4.Value
            If InStr(mSendMessage(_SCommand, True, 3000), "@SGW") = 0 Then
                mClose()
                Exit Function
            End If
        End If
        'ポート番号の設定
        If gPort.LanPort.TCPPortNo <> numPortNo.Value Or gPort.LanPort.HomePage <> cmbHTTP.SelectedIndex Then
            ' Port number and HTTP choice travel in one command, so changing either resends both,
            ' for example "@SLP,6001,1".
            _SCommand = "@SLP," & numPortNo.Value & "," & cmbHTTP.SelectedIndex
            If InStr(mSendMessage(_SCommand, True, 3000), "@SLP") = 0 Then
                mClose()
                Exit Function
            End If
            ' stPortNo is updated only after the device has acknowledged the port command.
            stPortNo = CLng(numPortNo.Value)
        End If

        'WEB UI タイムアウト 設定
        If IsGatewaySuppotFirmwareVersion() Then
            ' Sent whenever IsGatewaySuppotFirmwareVersion is True, changed or not. With optOff
            ' checked the time goes out as 0, which matches LoadMe reading a time of 0 as Off.
            _SCommand = "@SLD,1," & IIf(optOn.Checked, numCount.Value, 0)
            If InStr(mSendMessage(_SCommand, True, 3000), "@SLD") = 0 Then
                mClose()
                Exit Function
            End If
        End If

        '通信速度の設定
        If ((gPort.ComPort.Bps <> cmbBps.SelectedIndex) Or (gPort.ComPort.DataBit <> cmbDataBit.SelectedIndex) Or (gPort.ComPort.StopBit <> cmbStopBit.SelectedIndex) _
            Or (gPort.ComPort.ParityBit <> cmbParity.SelectedIndex)) Then
            ' Field order in the command is bps, data bits, parity, stop bits, each given as the
            ' combo box index. The comparison above lists stop bits before parity, but order does
            ' not matter there.
            _SCommand = "@SCT" & "," & cmbBps.SelectedIndex & "," & cmbDataBit.SelectedIndex & "," & _
                cmbParity.SelectedIndex & "," & cmbStopBit.SelectedIndex

            ' Here the reply must echo the full command text, not only "@SCT".
            If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                mClose()
                Exit Function
            End If
        End If

        ' Builds "@S++" followed by the channel number of every row whose send box (column 1) is
        ' checked; for example, rows 0 and 2 checked give "@S++,1,3". Cells whose value is not a
        ' Boolean are skipped, and with no box checked nothing is sent.
        Dim SwitchFlg As Boolean = False
        _SCommand = "@S++"
        For i As Integer = 0 To OutputTwistCount - 1
            If TypeOf grdTransmission.Item(1, i).Value Is Boolean Then
                If CType(grdTransmission.Item(1, i).Value, Boolean) Then
                    _SCommand += "," & OutputTwist(i).ToString
                    SwitchFlg = True
                End If
            End If
        Next
        If SwitchFlg Then
            If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                mClose()
                Exit Function
            End If
        End If

        SwitchFlg = False
        ' Same scheme for the receive column (2). The grid's locking normally leaves at most one
        ' row checked here, giving for example "@S+R,4".
        _SCommand = "@S+R"
        For i As Integer = 0 To OutputTwistCount - 1
            If TypeOf grdTransmission.Item(2, i).Value Is Boolean Then
                If CType(grdTransmission.Item(2, i).Value, Boolean) Then
                    _SCommand += "," & OutputTwist(i).ToString
                    SwitchFlg = True
                End If
            End If
        Next
        If SwitchFlg Then
            If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                mClose()
                Exit Function
            End If
        End If

        ' The mode command is sent on every call, whether or not the mode changed; with neither
        ' radio button checked it is skipped.
        If RadioNormalMode.Checked Then
            _SCommand = "@S+S," & "0"
            If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                mClose()
                Exit Function
            End If
        ElseIf RadioTrandmissionMode.Checked Then
            _SCommand = "@S+S," & "1"
            If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                mClose()
                Exit Function
            End If
        End If

        ' The LAN channel lists are sent only over LAN with LAN transmission available. This
        ' matches the only case in which LoadMe subscribes grdLANTransmission.
        If IsEnableLANTransmissionMode And Not stConnectFlag Then

            '---- LAN送受信が有効な場合

            SwitchFlg = False
            ' Same list building as for grdTransmission, read from grdLANTransmission: "@S--" from
            ' column 1 and "@S-R" from column 2.
            _SCommand = "@S--"
            For i As Integer = 0 To OutputTwistCount - 1
                If TypeOf grdLANTransmission.Item(1, i).Value Is Boolean Then
                    If CType(grdLANTransmission.Item(1, i).Value, Boolean) Then
                        _SCommand += "," & OutputTwist(i).ToString
                        SwitchFlg = True
                    End If
                End If
            Next
            If SwitchFlg Then
                If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            SwitchFlg = False
            _SCommand = "@S-R"
            For i As Integer = 0 To OutputTwistCount - 1
                If TypeOf grdLANTransmission.Item(2, i).Value Is Boolean Then
                    If CType(grdLANTransmission.Item(2, i).Value, Boolean) Then
                        _SCommand += "," & OutputTwist(i).ToString
                        SwitchFlg = True
                    End If
                End If
            Next
            If SwitchFlg Then
                If InStr(mSendMessage(_SCommand, True, 3000), _SCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

        End If

        ' Lets pending window messages run before the flag is cleared and the link is closed.
        Application.DoEvents()

        '設定変更したのでフラグを解除
        mClearDiffFlag(DiffFlag, btnApply)
        ' Reached only after every command succeeded, so DiffFlag is cleared just on full success
        ' and stays set when a send fails.
        mClose()

        SendMe = True

    End Function

    ''' <summary>
    ''' Resets the gTaskFlag(TASK_IP) entry that frmIP_Load sets to True.
    ''' </summary>
    Private Sub frmIP_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '他にフォームが開いてない時に呼ばれます
        gTaskFlag(TASK_IP) = False
    End Sub

    '表示フォームの内容表示
    Private Sub LoadMe()

        ' Setting each Value or SelectedIndex raises its change handler. LoadFlag is still 0 at
        ' this point, so none of those handlers marks DiffFlag.
        numIp1.Value = gPort.LanPort.IPAddress(0)
        numIp2.Value = gPort.LanPort.IPAddress(1)
        numIp3.Value = gPort.LanPort.IPAddress(2)
        numIp4.Value = gPort.LanPort.IPAddress(3)

        numSub1.Value = gPort.LanPort.SubNetMask(0)
        numSub2.Value = gPort.LanPort.SubNetMask(1)
        numSub3.Value = gPort.LanPort.SubNetMask(2)
        numSub4.Value = gPort.LanPort.SubNetMask(3)

        numGateway1.Value = gPort.LanPort.Gateway(0)
        numGateway2.Value = gPort.LanPort.Gateway(1)
        numGateway3.Value = gPort.LanPort.Gateway(2)
        numGateway4.Value = gPort.LanPort.Gateway(3)
        numPortNo.Value = gPort.LanPort.TCPPortNo
        cmbHTTP.SelectedIndex = gPort.LanPort.HomePage

        'WEB UIタイムアウト
        If (gPort.LanPort.AutomaticDisconnectionTime = 0) Then
            ' A stored time of 0 stands for Off; numCount is then left unchanged.
            optOff.Checked = True
        Else
            optOn.Checked = True
            numCount.Value = gPort.LanPort.AutomaticDisconnectionTime
        End If

        'Bps
        cmbBps.SelectedIndex = gPort.ComPort.Bps
        'データビット
        cmbDataBit.SelectedIndex = gPort.ComPort.DataBit
        'ストップビット
        cmbStopBit.SelectedIndex = gPort.ComPort.StopBit
        'パリティー
        cmbParity.SelectedIndex = gPort.ComPort.ParityBit

        ' Over LAN, the serial group is editable. The LAN group stays disabled unless LAN
        ' transmission is available, and even then only its transmission part is enabled.
        If Not stConnectFlag Then
            'LAN未接続状態
            grpRS.Enabled = True
            grpLAN.Enabled = False

            'RS送受信モード
            If gPort.ComPort.Mode = 1 Then
                RadioTrandmissionMode.Checked = True
                RadioNormalMode.Checked = False
            Else
                RadioTrandmissionMode.Checked = False
                RadioNormalMode.Checked = True
            End If

            ' When SetTransmissionMode fails or finds no channels, the grid and the mode group are
            ' hidden rather than left empty.
            If Not SetTransmissionMode() Then
                grdTransmission.Visible = False
                grpTransmissionMode.Visible = False
            End If

            If IsEnableLANTransmissionMode Then

                grpLAN.Enabled = True

                ' The address, port and timeout controls are switched off, so over LAN only the
                ' LAN transmission settings can be edited.
                DisableLANAddressControls()

                'LAN 送受信モード
                If gPort.LanPort.Mode = 1 Then
                    optLANTransmissionMode.Checked = True
                    optLANTransmissionNormal.Checked = False
                Else
                    optLANTransmissionMode.Checked = False
                    optLANTransmissionNormal.Checked = True
                End If

                'DataGridViewのDataSourceとして設定を行う
                grdLANTransmission.Subscribe(Function()
                                                 Return gPort.LanPort
                                             End Function)

                ' Commits each check box edit at once so its value is stored immediately, and
                ' marks the form as edited. Unlike grdTransmission's handler, this one has no
                ' LoadFlag check.
                AddHandler grdLANTransmission.CurrentCellDirtyStateChanged, Sub()
                                                                                grdLANTransmission.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                                                mSetDiffFlag(DiffFlag, btnApply)
                                                                            End Sub

                '注釈（WEBUIを使用時はLAN送受信は使用できない）
                lblLANTransmissionCritical.Text = My.Resources.STR173

            Else
                ' Without LAN transmission the LAN grid stays visible but cannot be used.
                grdLANTransmission.Enabled = False
            End If

        Else
            'LAN接続状態
            grpRS.Enabled = False

            ' SetTransmissionMode is not called on this path, so OutputTwistCount stays 0 and
            ' SendMe's channel loops add nothing.
            grpLAN.Enabled = True

            '送受信モードはDisableにする
            grdTransmission.Visible = False
            grpTransmissionMode.Visible = False
            grpLANTransmissionMode.Visible = False
            grdLANTransmission.Visible = False

            'LAN 自動切断時間設定はV8以降は対応
            grpAutoDisconnect.Visible = IsGatewaySuppotFirmwareVersion()
        End If

        'Ver7以降対応
        lblEightConnection.Visible = Not IsGatewaySuppotFirmwareVersion()
        ' lblEightConnection and cmbHTTP are shown only when IsGatewaySuppotFirmwareVersion
        ' returns False.
        cmbHTTP.Visible = Not IsGatewaySuppotFirmwareVersion()

        ' Brings numCount's Enabled state in line with optOn now that the radio buttons are set.
        ChangeEnabledAutoDisconnectTimeControl()

    End Sub

    '初期設定
    Private Sub frmIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ロード開始で初期化
        LoadFlag = 0

        ' Marks this form's task as open; frmIP_Disposed resets it.
        gTaskFlag(TASK_IP) = True

        LoadMe()

        ' LoadFlag is 0 while LoadMe fills the controls, 1 once loading ends, and 2 after the
        ' first Paint. Handlers that act only at 2 therefore ignore every change made before the
        ' form is first drawn.
        LoadFlag = 1

    End Sub

    Private Sub numIp1_Enter(sender As Object, e As EventArgs) Handles numIp1.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub

    'ネットIP1の値変更
    '内容：ロードフラグを参照し、変更を確認する
    Private Sub numIp1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numIp1.KeyPress
        ' Typed digits do not reach Value until the NumericUpDown validates its text, so each key
        ' press marks the form as edited at once. The same pattern repeats for the other boxes.
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub numIp1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp1.LostFocus
        mNumericUpDownLostFocus(numIp1)
    End Sub

    ''' <summary>
    ''' Covers changes made with the arrows or through validated text.
    ''' </summary>
    Private Sub txIp1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp1.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'OK
    Private Sub btnFOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFOK.Click

        ' Clicks before the first Paint are ignored.
        If LoadFlag <> 2 Then Exit Sub

        '範囲外であればメッセージを表示
        If Not CheckMe() Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '設定前後に差分があれば確認メッセージを表示
        If DiffFlag Then
            ' With edits present, the user confirms before sending; Cancel keeps the form open
            ' with its edits.
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or vbOKCancel) = MsgBoxResult.Cancel Then Exit Sub
        Else
            ' With no edits nothing is sent and the form just closes. CheckMe runs before this
            ' test, so values that fail the check block OK even when nothing was edited.
            Me.Close()
            Exit Sub
        End If

        '各設定送信
        If SendMe() Then
            ' The form closes only after a successful send; on failure it stays open and DiffFlag
            ' stays set.
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If

    End Sub

    'IP2が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numIp2_Enter(sender As Object, e As EventArgs) Handles numIp2.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numIp2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numIp2.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numIp2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp2.LostFocus
        mNumericUpDownLostFocus(numIp2)
    End Sub
    Private Sub numIp2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp2.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'IP3が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numIp3_Enter(sender As Object, e As EventArgs) Handles numIp3.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numIp3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numIp3.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numIp3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp3.LostFocus
        mNumericUpDownLostFocus(numIp3)
    End Sub
    Private Sub numIp3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp3.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'IP4が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numIp4_Enter(sender As Object, e As EventArgs) Handles numIp4.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numIp4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numIp4.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numIp4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp4.LostFocus
        mNumericUpDownLostFocus(numIp4)
    End Sub
    Private Sub numIp4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIp4.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'SUB1が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numSub1_Enter(sender As Object, e As EventArgs) Handles numSub1.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numSub1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numSub1.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numSub1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub1.LostFocus
        mNumericUpDownLostFocus(numSub1)
    End Sub
    Private Sub numSub1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub1.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'SUB2が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numSub2_Enter(sender As Object, e As EventArgs) Handles numSub2.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numSub2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numSub2.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numSub2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub2.LostFocus
        mNumericUpDownLostFocus(numSub2)
    End Sub
    Private Sub numSub2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub2.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'SUB3が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numSub3_Enter(sender As Object, e As EventArgs) Handles numSub3.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numSub3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numSub3.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numSub3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub3.LostFocus
        mNumericUpDownLostFocus(numSub3)
    End Sub
    Private Sub numSub3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub3.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'SUB4が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numSub4_Enter(sender As Object, e As EventArgs) Handles numSub4.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numSub4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numSub4.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numSub4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub4.LostFocus
        mNumericUpDownLostFocus(numSub4)
    End Sub
    Private Sub numSub4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSub4.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'ポート番号が入力完了した時
    '内容：入力値は有効か確認
    Private Sub numPortNo_Enter(sender As Object, e As EventArgs) Handles numPortNo.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub
    Private Sub numPortNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numPortNo.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numPortNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPortNo.LostFocus
        mNumericUpDownLostFocus(numPortNo)
    End Sub
    Private Sub numPortNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPortNo.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    'HTTP設定変更
    Private Sub cmbHTTP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHTTP.SelectedIndexChanged
        ' A change here is sent together with the port number in "@SLP".
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '通信速度
    Private Sub cmbBps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBps.SelectedIndexChanged
        ' Each serial combo marks an edit. SendMe sends all four values in one "@SCT" command when
        ' any of them differs.
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'データビット
    Private Sub cmbDataBit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataBit.SelectedIndexChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'パリティービット
    Private Sub cmbParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParity.SelectedIndexChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'ストップビット
    Private Sub cmbStopBit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopBit.SelectedIndexChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    'キャンセル（終了）
    Private Sub btnFCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFCancel2.Click
        ' Closes without sending, so edits not yet applied are dropped.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    '適用
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        ' Same validation as OK, but SendMe runs even when DiffFlag is clear, and the form stays
        ' open afterwards.
        If LoadFlag <> 2 Then Exit Sub

        If Not CheckMe() Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not SendMe() Then MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)

    End Sub

    Private Sub frmIP_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        ' The first Paint after loading clears any DiffFlag set so far and switches LoadFlag to 2.
        ' Later paints skip this because LoadFlag stays 2.
        If LoadFlag <> 2 Then
            mClearDiffFlag(DiffFlag, btnApply)
            LoadFlag = 2
        End If

    End Sub

    Private Sub MyControlSelect_Enter()
        'コントロール選択開始
        Try
            ' Selects the whole text of the focused NumericUpDown so that typing replaces it.
            ' Controls(1) is taken as the inner TextBox, and a failure of that cast is swallowed.
            ' Does nothing before LoadFlag reaches 2.
            If LoadFlag <> 2 Then Exit Sub
            'NumericUpDownのテキストボックス部分を検索し、全体を選択する。
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Function SetTransmissionMode() As Boolean

        Dim TransmissionCheckBox() As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn(2) {}
        Dim MacroButoon As UserDatagridviewCheckBox() = New UserDatagridviewCheckBox(gOutputChannelMax) {}

        Try
            ' CountOutput adds one row per channel, then two check box columns (send and receive)
            ' are added. The receive column is rebuilt with disabled, unchecked cells, and the
            ' stored send list and receive channel are applied. Returns True only when at least
            ' one channel exists and no exception occurred; False makes LoadMe hide the grid.
            SetTransmissionMode = False

            With grdTransmission
                'grdTransmission
                stgrpSize = stSize - TableLayoutPanel2.Height * 3 - grpRS.Location.Y
                ' Rows are added before the check box columns, so each row starts out holding only
                ' its label in column 0.
                OutputTwistCount = CountOutput()

                For i As Integer = 0 To 1
                    TransmissionCheckBox(i) = New DataGridViewCheckBoxColumn()
                    grdTransmission.Columns.Add(TransmissionCheckBox(i))
                Next

                ' Every receive cell starts as a disabled, unchecked custom check box;
                ' TransmissionRecievCheck then decides which ones to enable.
                For i As Integer = 0 To OutputTwistCount - 1
                    DataGridViewCheckBox_Refresh(grdTransmission, 2, i, False, False)
                Next
                TransmissionSendCheck()
                TransmissionRecievCheck()

                'ヘッダーの中央寄せ
                For i As Integer = 0 To .Columns.Count - 1
                    .Columns.Item(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Next

                ' Column 0 holds the channel labels and is grey; the Paint and SelectionChanged
                ' handlers keep it from staying selected.
                .Columns(0).DefaultCellStyle.BackColor = Color.LightGray
                .Columns(1).HeaderText = My.Resources.STR_RS_Transmission_Send & vbNewLine & My.Resources.STR_CH
                .Columns(1).Width = 120
                .Columns(2).HeaderText = My.Resources.STR_RS_Transmission_Reciev & vbNewLine & My.Resources.STR_CH
                .Columns(2).Width = 120
            End With

            ' Reached after the columns are built, so an empty channel list still has its headers
            ' set before False is returned.
            If OutputTwistCount <= 0 Then Exit Function

            SetTransmissionModeSize(OutputTwistCount)
            Return True
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try

    End Function

    Private Function CountOutput() As Integer

        ' Adds one row for each channel from 1 to gOutputChannelMax, labelled by
        ' mDisplayOutputLabel, and records each row's channel number in OutputTwist. Every channel
        ' gets a row, so the result equals gOutputChannelMax, or 0 when that is 0 or less.
        CountOutput = 0
        Dim Count As Integer = 0

        For i As Integer = 0 To gOutputChannelMax - 1
            grdTransmission.Rows.Add(mDisplayOutputLabel(i + 1))
            OutputTwist(Count) = i + 1
            Count += 1
        Next
        CountOutput = Count

    End Function

    Private Function TransmissionSendCheck() As Boolean

        ' Checks the send box of each row whose channel number appears anywhere in
        ' gPort.ComPort.ChTransmission; rows not listed are left as they are.
        For i As Integer = 0 To OutputTwistCount - 1
            For j As Integer = 0 To gPort.ComPort.ChTransmission.Length - 1
                If gPort.ComPort.ChTransmission(j) = OutputTwist(i) Then
                    grdTransmission.Item(1, i).Value = True
                End If
            Next
        Next

    End Function

    Private Function TransmissionRecievCheck() As Boolean

        ' Walks the rows until it finds the one whose channel equals gPort.ComPort.ChRecieve. Rows
        ' before it get enabled, unchecked cells. The match gets an enabled, checked cell, and
        ' then every row whose receive value is False is rebuilt disabled and locked grey. Example
        ' with five channels and ChRecieve 3: rows 0 and 1 are enabled first, row 2 is checked,
        ' then rows 0, 1, 3 and 4 are locked. With no match, every row ends enabled and unchecked.
        Dim FirstCheck As Boolean = False
        For i As Integer = 0 To OutputTwistCount - 1
            If FirstCheck = False Then
                If gPort.ComPort.ChRecieve = OutputTwist(i) Then
                    FirstCheck = True
                    DataGridViewCheckBox_Refresh(grdTransmission, 2, i, True, True)
                    For j As Integer = 0 To OutputTwistCount - 1
                        If grdTransmission.Item(2, j).Value = False Then
                            DataGridViewCheckBox_Refresh(grdTransmission, 2, j, False, False)
                            SetCellState(grdTransmission, 2, j, True)
                        End If
                    Next
                Else
                    DataGridViewCheckBox_Refresh(grdTransmission, 2, i, True, False)
                End If
            End If
        Next

    End Function

    Private Function SetTransmissionModeSize(ByVal Count As Integer) As Boolean

        With grdTransmission

            ' Sets the notice label and centres column 0. The loop compares the height needed for
            ' 1 to Count rows with the room PaintSize leaves below the grid, but both ways out
            ' centre column 0 and return True.
            LabelTransmissionCritical.Text = My.Resources.STR173

            For i As Integer = 1 To Count
                If .ColumnHeadersHeight + (.Rows(0).Height * i + 2) >= PaintSize(stgrpSize, grdTransmission) Then
                    If stSize >= stSizeMax Then
                        .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Return True
                    End If
                End If
            Next

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        Return True

    End Function

    Private Function PaintSize(ByVal ContenerSize As Integer, ByVal PaintControll As Object, Optional ByVal Margin As Integer = 0, Optional ByVal NoPaintSize As Integer = 0)

        ' Room left in a container of ContenerSize pixels below the control's top edge, less
        ' Margin and NoPaintSize; for example, 219 - (10 + 0) - 0 = 209 for a control at Y 10.
        ' PaintControll is late bound, so it must expose Location.
        Return ContenerSize - (PaintControll.Location.Y + Margin) - NoPaintSize

    End Function

    Private Sub DataGridViewCheckBox_Refresh(ByVal DataGridView As System.Windows.Forms.DataGridView, ByVal ColumnIndex As Integer, ByVal i As Integer, ByVal Enabed As Boolean, ByVal CheckValue As Boolean)

        ' Replaces the cell at row i in ColumnIndex with a new UserDatagridviewCheckBox whose
        ' Enabled comes from Enabed. It then writes CheckValue only when that differs from the
        ' cell's value. Only element i of the local array is used, and errors are written to the
        ' console and swallowed.
        Dim MacroButoon As UserDatagridviewCheckBox() = New UserDatagridviewCheckBox(gOutputChannelMax) {}

        Try
            MacroButoon(i) = New UserDatagridviewCheckBox
            MacroButoon(i).Enabled = Enabed
            DataGridView.Rows(i).Cells(ColumnIndex) = MacroButoon(i)

            If DataGridView.Item(ColumnIndex, i).Value <> CheckValue Then
                DataGridView.Item(ColumnIndex, i).Value = CheckValue
            End If

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try


    End Sub

    Private Sub DataGridViewCheckBox_Refresh(ByVal DataGridView As System.Windows.Forms.DataGridView, ByVal ColumnIndex As Integer, ByVal i As Integer, ByVal Enabed As Boolean)

        ' Same cell replacement as the other overload, but no value is written afterwards.
        Dim MacroButoon As UserDatagridviewCheckBox() = New UserDatagridviewCheckBox(gOutputChannelMax) {}

        Try
            MacroButoon(i) = New UserDatagridviewCheckBox
            MacroButoon(i).Enabled = Enabed
            DataGridView.Rows(i).Cells(ColumnIndex) = MacroButoon(i)

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try


    End Sub

    Private Sub grdTransmission_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransmission.CellValueChanged

        ' Keeps the receive column to one checked row. Checking a row locks every other row's
        ' receive cell in grey with a disabled box. Unchecking hands over to RecievCellEnabled,
        ' which unlocks all rows once none is checked. Changes in other columns, or before
        ' LoadFlag is 2, are ignored.
        If LoadFlag <> 2 Then Exit Sub

        Dim MacroButoon As UserDatagridviewCheckBox() = New UserDatagridviewCheckBox(gOutputChannelMax) {}

        Try
            If e.ColumnIndex = 2 Then
                If TypeOf grdTransmission.Item(e.ColumnIndex, e.RowIndex).Value Is Boolean Then
                    If CType(grdTransmission.Item(e.ColumnIndex, e.RowIndex).Value, Boolean) Then
                        For i As Integer = 0 To OutputTwistCount - 1
                            If Not i = e.RowIndex Then
                                DataGridViewCheckBox_Refresh(grdTransmission, 2, i, False)
                                SetCellState(grdTransmission, 2, i, True)
                            End If
                        Next
                    Else
                        RecievCellEnabled()
                    End If
                End If
            End If

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try

    End Sub

    Private Sub RecievCellEnabled(ByVal RowIndex As Integer)

        'Enabledな要素数があるか
        Dim EnabledFlag As Boolean = True

        'Enabledな要素数がない時は編集を有効にする
        If EnabledFlag = CellCheckFlag(grdTransmission, 2, True) Then
            ' Runs only when CellCheckFlag finds no checked receive cell; then only this row is
            ' unlocked and given an enabled box.
            DataGridViewCheckBox_Refresh(grdTransmission, 2, RowIndex, True)
            SetCellState(grdTransmission, 2, RowIndex, False)
        End If


    End Sub

    Private Sub RecievCellEnabled()

        'Enabledな要素数があるか
        Dim EnabledFlag As Boolean = True

        'Enabledな要素数がない時は編集を有効にする
        If EnabledFlag = CellCheckFlag(grdTransmission, 2, True) Then
            ' When no receive cell is checked, every row is unlocked and given an enabled box
            ' again, so any channel can be chosen.
            For i As Integer = 0 To OutputTwistCount - 1
                DataGridViewCheckBox_Refresh(grdTransmission, 2, i, True)
                SetCellState(grdTransmission, 2, i, False)
            Next
        End If


    End Sub
    Private Function CellCheckFlag(ByVal DatagridView As System.Windows.Forms.DataGridView, ByVal ColumnIndex As Integer, ByVal Value As Boolean) As Boolean

        ' Returns True when no cell of the column holds a Boolean equal to Value; for example, it
        ' gives True when every receive box is unchecked. Cells without a Boolean value are
        ' skipped, and an empty grid gives True.
        Dim FalseCheck As Boolean = True

        For j As Integer = 0 To DatagridView.Rows.Count - 1
            If TypeOf DatagridView.Item(ColumnIndex, j).Value Is Boolean Then
                If DatagridView.Item(ColumnIndex, j).Value = Value Then
                    FalseCheck = False
                End If
            End If
        Next

        Return FalseCheck

    End Function


    Private Sub SetCellState(ByVal DatagridView As System.Windows.Forms.DataGridView, ByVal ColumnIndex As Integer, ByVal RowIndex As Integer, ByVal ReadOnlyFlag As Boolean)

        ' Locks a cell as read-only with a grey background, or unlocks it with a white one. The
        ' grey read-only cells are the ones the selection handlers refuse to keep selected.
        If ReadOnlyFlag Then
            DatagridView.Item(ColumnIndex, RowIndex).ReadOnly = True
            DatagridView.Item(ColumnIndex, RowIndex).Style.BackColor = Color.Gray
        Else
            DatagridView.Item(ColumnIndex, RowIndex).ReadOnly = False
            DatagridView.Item(ColumnIndex, RowIndex).Style.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Commits a check box click at once so CellValueChanged runs now, not when the cell loses
    ''' focus, and then marks the form as edited.
    ''' </summary>
    Private Sub grdTransmission_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTransmission.CurrentCellDirtyStateChanged
        If LoadFlag <> 2 Then Exit Sub
        'コミット
        grdTransmission.CommitEdit(DataGridViewDataErrorContexts.Commit)
        '変更したのでフラグを立てる
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub grdTransmission_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdTransmission.Paint

        '-----カラムと行index0(OUTボタン）を押させない
        For Each dc As DataGridViewCell In grdTransmission.SelectedCells
            ' Clears the whole selection as soon as any selected cell is in the label column or is
            ' read-only.
            If dc.ColumnIndex = 0 Or dc.ReadOnly = True Then
                grdTransmission.ClearSelection()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub grdTransmission_SelectionChanged(sender As Object, e As EventArgs) Handles grdTransmission.SelectionChanged
        For Each dc As DataGridViewCell In grdTransmission.SelectedCells
            ' Same rule as in Paint, applied whenever the selection changes.
            If dc.ColumnIndex = 0 Or dc.ReadOnly = True Then
                grdTransmission.ClearSelection()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub grdTransmission_Validated(sender As Object, e As EventArgs)

    End Sub

    Private Sub CustamDataGridViews1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub UserDatagridview1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdTransmission.CellContentClick

    End Sub

    Private Sub RadioNormalMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioNormalMode.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub

        ' Choosing normal mode clears the other option and marks an edit.
        If RadioNormalMode.Checked Then
            RadioTrandmissionMode.Checked = False
            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    Private Sub grpTransmissionMode_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpTransmissionMode.Enter

    End Sub

    Private Sub RadioTrandmissionMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTrandmissionMode.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub

        ' Switching to transmission mode asks for confirmation. On Cancel, normal mode is checked
        ' again, and its handler also marks the form as edited. The else branch also runs while
        ' this button is being unchecked, where re-checking normal mode changes nothing.
        If RadioTrandmissionMode.Checked AndAlso MsgBox(My.Resources.STR_Transmission_Critical, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            RadioNormalMode.Checked = False
            mSetDiffFlag(DiffFlag, btnApply)
        Else
            RadioNormalMode.Checked = True
        End If

    End Sub

    Private Sub optLANTransmissionNormal_CheckedChanged(sender As Object, e As EventArgs) Handles optLANTransmissionNormal.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub

        ' Same rule as RadioNormalMode for the LAN pair.
        If optLANTransmissionNormal.Checked Then
            optLANTransmissionMode.Checked = False
            mSetDiffFlag(DiffFlag, btnApply)
        End If


    End Sub

    Private Sub optLANTransmissionMode_CheckedChanged(sender As Object, e As EventArgs) Handles optLANTransmissionMode.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub

        ' Same confirmation rule as RadioTrandmissionMode, using the LAN warning text.
        If optLANTransmissionMode.Checked AndAlso MsgBox(My.Resources.STR_LAN_Transmission_Critical, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            optLANTransmissionNormal.Checked = False
            mSetDiffFlag(DiffFlag, btnApply)
        Else
            optLANTransmissionNormal.Checked = True
        End If

    End Sub

    Private Sub grpLAN_Enter(sender As Object, e As EventArgs) Handles grpLAN.Enter

    End Sub

    Private Sub DisableLANAddressControls()

        ' Turns off the address, mask, gateway, port, HTTP and timeout controls together with
        ' their labels. The LAN transmission controls in grpLAN remain usable.
        Label15.Enabled = False
        numGateway4.Enabled = False
        numGateway3.Enabled = False
        Label16.Enabled = False
        numGateway2.Enabled = False
        numGateway1.Enabled = False
        Label17.Enabled = False
        Label18.Enabled = False
        Label3.Enabled = False
        numSub4.Enabled = False
        numSub3.Enabled = False
        Label4.Enabled = False
        numSub2.Enabled = False
        numSub1.Enabled = False
        Label5.Enabled = False
        Label2.Enabled = False
        grpMRX804HD.Enabled = False
        numPortNo.Enabled = False
        lblEightConnection.Enabled = False
        cmbHTTP.Enabled = False
        Label22.Enabled = False
        numIp4.Enabled = False
        numIp3.Enabled = False
        Label1.Enabled = False
        numIp2.Enabled = False
        numIp1.Enabled = False
        Label11.Enabled = False
        Label12.Enabled = False
        Label13.Enabled = False
        grpAutoDisconnect.Enabled = False

    End Sub

    Private Sub optOff_CheckedChanged(sender As Object, e As EventArgs) Handles optOff.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Keeps numCount editable only while On is selected.
        ChangeEnabledAutoDisconnectTimeControl()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optOn_CheckedChanged(sender As Object, e As EventArgs) Handles optOn.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ChangeEnabledAutoDisconnectTimeControl()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Marks an edit; the value is sent as the timeout only when optOn is checked.
    ''' </summary>
    Private Sub numCount_ValueChanged(sender As Object, e As EventArgs) Handles numCount.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub ChangeEnabledAutoDisconnectTimeControl()
        ' numCount can be edited only while optOn is checked, which is also the only case in which
        ' SendMe sends its value.
        numCount.Enabled = optOn.Checked
    End Sub

    Private Sub numCount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numCount.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Gateway edits mark the form as edited like the IP boxes do, but SendMe sends them only when
    ''' Is12GSDIFirmVersion is True.
    ''' </summary>
    Private Sub numGateway1_ValueChanged(sender As Object, e As EventArgs) Handles numGateway1.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway2_ValueChanged(sender As Object, e As EventArgs) Handles numGateway2.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway3_ValueChanged(sender As Object, e As EventArgs) Handles numGateway3.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway4_ValueChanged(sender As Object, e As EventArgs) Handles numGateway4.ValueChanged
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numGateway1.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway1_LostFocus(sender As Object, e As EventArgs) Handles numGateway1.LostFocus
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub

    Private Sub numGateway2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numGateway2.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway2_LostFocus(sender As Object, e As EventArgs) Handles numGateway2.LostFocus
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub

    Private Sub numGateway3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numGateway3.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway3_LostFocus(sender As Object, e As EventArgs) Handles numGateway3.LostFocus
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub

    Private Sub numGateway4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numGateway4.KeyPress
        If LoadFlag = 2 Then mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numGateway4_LostFocus(sender As Object, e As EventArgs) Handles numGateway4.LostFocus
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub

    ''' <summary>
    ''' Same select-all on entry as the IP and mask boxes.
    ''' </summary>
    Private Sub numGateway1_Enter(sender As Object, e As EventArgs) Handles numGateway1.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub

    Private Sub numGateway2_Enter(sender As Object, e As EventArgs) Handles numGateway2.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub

    Private Sub numGateway3_Enter(sender As Object, e As EventArgs) Handles numGateway3.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub

    Private Sub numGateway4_Enter(sender As Object, e As EventArgs) Handles numGateway4.Enter
        '編集開始時に既存の選択をクリアする
        MyControlSelect_Enter()
    End Sub

End Class
