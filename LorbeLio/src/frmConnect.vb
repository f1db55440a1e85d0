''' <summary>
''' Edits the communication settings: either a TCP address and port, or an RS-232C COM port and line
''' format. Load copies the shared st* settings into the controls. OK validates the TCP fields with
''' CheckMe, writes every field back, finds the matching stComFormat entry with mGetBaudRate, sets
''' gSetFlag and calls mSaveMe. LoadFlag stays 0 while Load fills the controls, so the option-button
''' handlers ignore the changes Load itself causes. gTaskFlag(TASK_CONNECT) is True from the end of
''' Load until the form is disposed.
''' </summary>
Public Class frmConnect

    Private LoadFlag As Integer

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'リターンキーならタブキーの動作をする
        'ただし、ボタンコントロールがフォーカスを持っている時は、
        'フォームのAcceptButtonプロパティに設定されているボタンがクリックされる
        'また、コントロールの数だけTabキーを押しても同じ場所に戻るようにする

        'アクティブなコントロールを取得
        Dim active_control As Control = Me.ActiveControl

        ' Enter without Ctrl or Alt moves focus the way Tab does, and Shift+Enter moves it
        ' backwards. When a Button is active, the key keeps its normal dialog handling. If an
        ' exception occurs, it is swallowed and the function returns False.
        Try
            If Not active_control Is Nothing Then

                'デバッグ出力
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", active_control.Name)
                If active_control.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If

            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Masking with KeyCode strips the modifier bits, so Shift+Enter still matches Enter.
            ' Any combination with Ctrl or Alt goes to the base handler.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso _
                (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then

                'Shiftキーが押されている時は、逆順にする
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)

                'イベントを「処理済み」にする
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If

        Catch ex As Exception
            'エラーメッセージを表示せず、無視する
        End Try
    End Function

    Private Sub frmConnect_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the flag that Load set, so other code can see this dialog is no longer open.
        gTaskFlag(TASK_CONNECT) = False
    End Sub

    ''' <summary>
    ''' The stored values are loaded into the controls before LoadFlag becomes 2. Otherwise the
    ''' option-button handlers would react to the initial Checked assignments.
    ''' </summary>
    Private Sub frmConnect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0

        ' stConnectFlag True means RS-232C and False means TCP, which matches what OK_Button_Click
        ' writes.
        If stConnectFlag = True Then
            optTCP.Checked = False
            pnlTCP.Enabled = False
            optRS232C.Checked = True
            pnlRS232C.Enabled = True
        Else
            optTCP.Checked = True
            pnlTCP.Enabled = True
            optRS232C.Checked = False
            pnlRS232C.Enabled = False
        End If

        txIp1.Text = stIP(0)
        txIp2.Text = stIP(1)
        txIp3.Text = stIP(2)
        txIp4.Text = stIP(3)
        txPortNo.Text = stPortNo

        ' stComPortNo is 1-based, while the combo is 0-based. For example, COM3 selects index 2,
        ' and a stored value of 0 or less falls back to the first entry.
        If stComPortNo > 0 Then
            cmbCom.SelectedIndex = stComPortNo - 1
        Else
            cmbCom.SelectedIndex = 0
        End If

        ' The Bps, DataBit, Parity and StopBit fields of each stComFormat entry are used directly
        ' as combo indices. mGetBaudRate relies on this when it matches the combos back to an
        ' entry.
        cmbBps.SelectedIndex = stComFormat(stPortConfigNo).Bps
        cmbDataBit.SelectedIndex = stComFormat(stPortConfigNo).DataBit
        cmbParity.SelectedIndex = stComFormat(stPortConfigNo).Parity
        cmbStopBit.SelectedIndex = stComFormat(stPortConfigNo).StopBit

        LoadFlag = 2
        gTaskFlag(TASK_CONNECT) = True
        ' Sends one Tab keystroke to move focus off the initially focused control once loading is
        ' done.
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Only the TCP settings are checked, so an RS-232C selection always passes. The function
    ''' returns False and focuses the bad field as soon as one check fails.
    ''' </summary>
    Private Function CheckMe() As Boolean
        Dim mTempValue As Integer

        CheckMe = False
        If optTCP.Checked Then
            If mCheckIP(txIp1.Value, txIp2.Value, txIp3.Value, txIp4.Value) = False Then Exit Function

            If IsNumeric(txPortNo.Text) = False Then
                txPortNo.Select()
                MsgBox(My.Resources.Resources.STR004, MsgBoxStyle.Critical)

                Exit Function
            End If

            mTempValue = Val(txPortNo.Text)
            ' A port is accepted if it is in 6000–6999 or is exactly 1100. For example, 6500 and
            ' 1100 pass, while 5000 and 7000 show STR004.
            If (mTempValue >= 6000 And mTempValue <= 6999) = False And mTempValue <> 1100 Then
                txPortNo.Select()
                MsgBox(My.Resources.Resources.STR004, MsgBoxStyle.Critical)

                Exit Function
            End If
        End If
        CheckMe = True
    End Function

    ''' <summary>
    ''' Searches stComFormat in order for the first entry whose four indices all equal the
    ''' arguments, and returns that entry's position. If nothing matches, it returns 12.
    ''' </summary>
    Public Function mGetBaudRate(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal StopBit As Integer) As Integer
        Dim mCount As Integer

        mGetBaudRate = 12
        For mCount = 0 To stComFormat.Count - 1
            If pBps = stComFormat(mCount).Bps Then
                If pDataBit = stComFormat(mCount).DataBit Then
                    If pParity = stComFormat(mCount).Parity Then
                        If StopBit = stComFormat(mCount).StopBit Then
                            mGetBaudRate = mCount
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If CheckMe() = False Then Exit Sub

        If optTCP.Checked = True Then
            stConnectFlag = False
        Else
            stConnectFlag = True
        End If

        ' The IP and port fields are saved even when RS-232C is selected, and the COM fields are
        ' saved even when TCP is selected. Both sets of values survive a later mode switch.
        stIP(0) = CInt(txIp1.Text)
        stIP(1) = CInt(txIp2.Text)
        stIP(2) = CInt(txIp3.Text)
        stIP(3) = CInt(txIp4.Text)
        stPortNo = CLng(txPortNo.Text)

        stComPortNo = cmbCom.SelectedIndex + 1

        stPortConfigNo = mGetBaudRate(cmbBps.SelectedIndex, _
                                      cmbDataBit.SelectedIndex, _
                                      cmbParity.SelectedIndex, _
                                      cmbStopBit.SelectedIndex)

        Console.Write("stPortConfigNo=" & stPortConfigNo)

        ' gSetFlag is set before mSaveMe is called, and the form closes only after saving.
        gSetFlag(TASK_CONNECT) = True
        mSaveMe()

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True enables the RS-232C panel and disables the TCP panel, and False does the reverse.
    ''' Exactly one panel is enabled at any time.
    ''' </summary>
    Private Sub EnabledContorl(ByVal pMode As Boolean)
        If pMode = True Then
            pnlRS232C.Enabled = True
            pnlTCP.Enabled = False
        Else
            pnlRS232C.Enabled = False
            pnlTCP.Enabled = True
        End If
    End Sub

    Private Sub optTCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTCP.CheckedChanged
        ' The handler does nothing until Load has finished and set LoadFlag to 2.
        If LoadFlag <> 2 Then Exit Sub
        If optTCP.Checked = True Then
            EnabledContorl(False)
        Else
            EnabledContorl(True)
        End If
    End Sub

    Private Sub optRS232C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRS232C.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRS232C.Checked = True Then
            EnabledContorl(True)
        Else
            EnabledContorl(False)
        End If
    End Sub

    ''' <summary>
    ''' Selects all text in the second child control of the focused control, cast to a TextBox. If
    ''' that cast or lookup fails, the exception is ignored and nothing is selected.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then Exit Sub

            CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txIp4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp4.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp2.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp3.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPortNo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPortNo.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Each numeric field delegates its lost-focus handling to the shared mNumericUpDownLostFocus
    ''' routine.
    ''' </summary>
    Private Sub txIp1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp1.LostFocus
        mNumericUpDownLostFocus(txIp1)
    End Sub

    Private Sub txIp2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp2.LostFocus
        mNumericUpDownLostFocus(txIp2)
    End Sub

    Private Sub txIp3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp3.LostFocus
        mNumericUpDownLostFocus(txIp3)
    End Sub

    Private Sub txIp4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp4.LostFocus
        mNumericUpDownLostFocus(txIp4)
    End Sub

    Private Sub txPortNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPortNo.LostFocus
        mNumericUpDownLostFocus(txPortNo)
    End Sub

    Private Sub cmbBps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBps.SelectedIndexChanged
        ' Repaints the baud-rate combo right after its selection changes.
        cmbBps.Refresh()
    End Sub

    Private Sub txIp2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp2.ValueChanged

    End Sub
End Class
