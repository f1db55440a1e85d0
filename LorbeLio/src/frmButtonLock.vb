' Shows and edits the device's key-lock settings. On load, when gGIVFlag is True, it sends @GLS
' and then @GLM, and fills the three lock checkboxes from gOthers.KeyLock(0..2) and the master
' checkbox from gOthers.KeyLockState. Checkbox handlers mark the form as changed only once
' LoadFlag reaches 2, so the setup done during load does not count as an edit. SaveMe sends @SLM
' with the three lock values, then @SLS with the master value, and clears the change flag only
' when both replies are non-empty. gTaskFlag(TASK_KEYLOCK) is set True at the end of load and
' False on Disposed.
Imports BRIVIRIOAsideApplicationFramework

Public Class frmButtonLock
    ''' <summary>
    ''' Holds 0 while load runs and 2 afterwards; every handler below does nothing unless it is 2.
    ''' </summary>
    Dim LoadFlag As Integer                 ' フォームのロードフラグ
    ''' <summary>
    ''' btnFOK_Click reads this to choose between closing at once and prompting to save.
    ''' </summary>
    Dim DiffFlag As Boolean                 ' 全体で設定を変更したらTrue にする

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' フォーム上でEnterが押された際にコントロールがボタンだった場合
        Dim btn As Control = Me.ActiveControl

        Try
            If btn IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", btn.Name)
                ' Compares the exact runtime type, so a control derived from Button does not match
                ' and gets the Enter-as-Tab handling below.
                If btn.[GetType]() Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If


            ' Enter without Alt or Ctrl moves focus like Tab. ProcessTabKey gets True (forward)
            ' unless Shift is held, so Shift+Enter moves to the previous control.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Alt Or Keys.Control)) = 0 Then
                ProcessTabKey(((keyData And Keys.Shift) <> Keys.Shift))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        Catch exp As Exception
        End Try
    End Function

    ''' <summary>
    ''' 　スタートアップ時に現在の値を読み込む
    ''' </summary>
    Private Sub CommadReadMe()
        ' An empty reply counts as failure, so @GLM is sent only after @GLS gets a non-empty
        ' reply.
        If mSendMessage("@GLS", True, 3000) <> "" Then
            If mSendMessage("@GLM", True, 3000) <> "" Then
                ' 各ディバイスの処理
            End If
        End If
    End Sub

    Private Sub frmEtc_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Undoes the True set at the end of frmEtc_Load.
        gTaskFlag(TASK_KEYLOCK) = False                                           'フォームはFalse
    End Sub

    Private Sub frmEtc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set to 0 before the checkboxes are assigned, so their CheckedChanged handlers ignore
        ' these programmatic changes.
        LoadFlag = 0
        DiffFlag = False

        If (gGIVFlag = True) Then
            Panel1.Enabled = True
            ' 現在の値を参照する
            CommadReadMe()

            chkCh.Enabled = False
            chkMenu.Enabled = False
            chkPresetLoad.Enabled = False

            ' チャンネルロックの状態
            chkCh.Enabled = True
            ' Only the value 1 checks the box; any other value leaves it unchecked.
            If (gOthers.KeyLock(0) = 1) Then
                chkCh.Checked = True
            Else
                chkCh.Checked = False
            End If

            ' メニューロック
            chkMenu.Enabled = True
            If (gOthers.KeyLock(1) = 1) Then
                chkMenu.Checked = True
            Else
                chkMenu.Checked = False
            End If

            ' プリセットロック
            chkPresetLoad.Enabled = True
            If (gOthers.KeyLock(2) = 1) Then
                chkPresetLoad.Checked = True
            Else
                chkPresetLoad.Checked = False
            End If

            ' キーロックの有無
            If (gOthers.KeyLockState = 1) Then
                chkKeyLock.Checked = True
            Else
                chkKeyLock.Checked = False
            End If
            ' The individual locks are editable only while the master lock is checked;
            ' chkKeyLock_CheckedChanged keeps this in step after load.
            grpKeyLock.Enabled = chkKeyLock.Checked

            ' 変更フラグクリア
            mClearDiffFlag(DiffFlag, btnApply)
        Else
            ' With gGIVFlag False, no query is sent and nothing can be edited, yet LoadFlag still
            ' reaches 2.
            Panel1.Enabled = False
        End If

        LoadFlag = 2
        ' gTaskFlag(TASK_KEYLOCK) stays True while this dialog is open and is reset on Disposed.
        gTaskFlag(TASK_KEYLOCK) = True
    End Sub

    Private Function SaveMe() As Boolean
        ' Only indices 0 to 2 are used, and index 0 is reused below for the master lock value.
        Dim data(7) As Integer                  ' 値

        SaveMe = False

        ' チャンネルロック
        data(0) = IIf(chkCh.Checked = True, 1, 0)

        ' メュニューロック
        data(1) = IIf(chkMenu.Checked = True, 1, 0)

        ' プリセットロック
        data(2) = IIf(chkPresetLoad.Checked = True, 1, 0)

        ' For example, Channel and Preset checked with Menu unchecked sends "@SLM,1,0,1". An empty
        ' reply stops here, so @SLS is not sent and False is returned.
        If (mSendMessage("@SLM," & data(0) & "," & data(1) & "," & data(2), True, 3000) = "") Then
        Else
            ' キーロック
            data(0) = IIf(chkKeyLock.Checked = True, 1, 0)
            ' For example, a checked master lock sends "@SLS,1".
            If (mSendMessage("@SLS," & data(0), True, 3000) = "") Then

            Else
                ' 変更フラグステータスをクリア
                mClearDiffFlag(DiffFlag, btnApply)

                ' True only when both commands got non-empty replies.
                SaveMe = True
            End If
        End If
    End Function

    ' KeyLock
    Private Sub chkKeyLock_CheckedChanged(sender As Object, e As EventArgs) Handles chkKeyLock.CheckedChanged
        If (LoadFlag = 2) Then
            grpKeyLock.Enabled = chkKeyLock.Checked

            '変更フラグをセット
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If (LoadFlag = 2) Then
            ' The result is ignored; on failure DiffFlag stays set, so OK will prompt again.
            SaveMe()
        End If
    End Sub

    ' フォームを閉じる
    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        If (LoadFlag = 2) Then
            Me.Close()
        End If
    End Sub

    ' OKボタン
    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        If (LoadFlag = 2) Then
            ' Checked before anything is sent, so no save is attempted after a timeout.
            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)    ' ｼｽﾃﾑエラー
                Return
            End If

            ' With no changes the form closes without sending. With changes, OK goes on to save
            ' and Cancel keeps the form open.
            If (DiffFlag = True) Then
                ''変更されているのでプロンプトを表示
                Select Case MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
                    Case MsgBoxResult.Ok
                    Case MsgBoxResult.Cancel
                        Return
                End Select
            Else
                Me.Close()
                Exit Sub
            End If

            ' If the save fails, the form stays open with no message.
            If (SaveMe()) Then
                MsgBox(My.Resources.STR002, MsgBoxStyle.OkOnly + MsgBoxStyle.Information)     ' 完了メッセージ
                Me.Close()
            End If
        End If
    End Sub

    ' Channel
    Private Sub chkCh_CheckedChanged(sender As Object, e As EventArgs) Handles chkCh.CheckedChanged
        ' Like every checkbox handler here, an edit counts only after load has finished.
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Switch
    Private Sub chkSwitch_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Pattern
    Private Sub chkPattern_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Menu
    Private Sub chkMenu_CheckedChanged(sender As Object, e As EventArgs) Handles chkMenu.CheckedChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Command
    Private Sub chkCommand_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Display 未実装
    Private Sub chkDisplay_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ' Buzzer
    Private Sub chkBuzzer_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' Preset
    Private Sub chkPresetLoad_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresetLoad.CheckedChanged
        ' Index 2 of the @SLM values comes from this checkbox.
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' コマンドモード
    Private Sub chkCommandMode_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ' 連動キャラクタ選択
    Private Sub chkOutSelect_CheckedChanged(sender As Object, e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub


End Class
