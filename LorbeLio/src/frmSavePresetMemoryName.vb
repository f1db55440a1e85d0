''' <summary>
''' A dialog that edits the two caption lines and, outside the DALSAVEL2 series, the memo name of
''' one numbered memory slot, then stores and sends them to the device. Load sets the shared task
''' flag, picks series-specific texts, limits the slot range, reads the chosen slot and finally sets
''' LoadFlag to 2. Every handler waits for that value, so nothing reacts during setup. Changing the
''' slot reloads the fields from stName and gPresetMemoryName. OK validates the name, asks for
''' confirmation and calls SendMe, which writes the captions back, saves, opens a connection, sends
''' the command and closes it again.
''' </summary>
Public Class frmSavePresetMemoryName

    ''' <summary>
    ''' Only 0 (loading) and 2 (ready) are ever assigned; every handler compares against 2.
    ''' </summary>
    Dim LoadFlag As Integer


    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overloads Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim Cont As Control
        Cont = Me.ActiveControl
        Try
            If Cont IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", Cont.Name)

                ' A focused button keeps the default handling, so Enter presses it instead of
                ' moving focus.
                If Cont.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If


            ' Masking with Keys.KeyCode strips modifier bits, so Shift+Enter also qualifies, while
            ' Ctrl+Enter or Alt+Enter falls through to the base handler.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso _
                (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                'Enter キーのみの場合はフォーカスを移動
                '(Shift が指定されている時は逆順)
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            End If
            ' If anything above throws, the Catch leaves the function's default return of False.
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
        End Try
    End Function

 
    Private Sub frmCRSSaveName_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the flag set in Load however the form closes, whether by OK, Cancel or the window
        ' frame.
        gTaskFlag(TASK_PRESETMEMORY_SAVE) = False
    End Sub

    Private Sub LoadName()
        ' The spinner is one-based. No - 1 is the zero-based index expected by the getters and
        ' gPresetMemoryName.
        Dim No As Integer = numNo.Value


        txCh1Up.Text = GetUserButtonNameUpper(No - 1)
        txCh1Down.Text = GetUserButtonNameLower(No - 1)
        txName.Text = mMemoSpaceCute(gPresetMemoryName(No - 1))

    End Sub

    Private Sub frmCRSSaveName_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' LoadFlag stays 0 until LoadName has run, so a ValueChanged raised by setting Maximum
        ' cannot reload early.
        LoadFlag = 0
        gTaskFlag(TASK_PRESETMEMORY_SAVE) = True

        Me.Text = IIf(IsDALSAVEL2Series(), My.Resources.SaveCrossPointMemory, My.Resources.SavePresetMemory)
        Label151.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemory, My.Resources.STR_PRESET_MEMORY)
        Label3.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemoryNameSettingFile, My.Resources.PresetMemoryNameSettingFile)
        Label1.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemoryNameDALSAVEL, My.Resources.PresetMemoryNameDALSAVEL)
        numNo.Maximum = gPresetMemoryMax

        ChangeVisibleControls()

        '読込み
        LoadName()

        '読込み終了
        LoadFlag = 2


    End Sub
    ''' <summary>
    ''' Returns True only after a non-empty reply. An invalid name, a failed open or an empty reply
    ''' gives False.
    ''' </summary>
    Private Function SendMe() As Boolean
        Dim SendMsg As String
        Dim result As String

        SendMe = False
        If Chk_HanZenString(txName.Text, 1) Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txName.Select()
            Exit Function
        End If

        ' The captions reach stName and mSaveMe before any connection is tried, so they stay
        ' stored even when sending fails.
        SetUserButtonNameUpper(numNo.Value, txCh1Up.Text)
        SetUserButtonNameLower(numNo.Value, txCh1Down.Text)
        mSaveMe()

        If mOpen() = False Then
            Exit Function
        End If

        ' Len is nonzero for any text. Slot 3 named ABC on a non-DALSAVEL2 device sends
        ' "@SPM,3,ABC", and an empty name sends "@SPM,3,".
        If Len(txName.Text) Then
            SendMsg = GetSaveMemoryCommandFormat() & "," & numNo.Value & "," & txName.Text
        Else
            SendMsg = GetSaveMemoryCommandFormat() & "," & numNo.Value & ","
        End If
        result = mSendMessage(SendMsg, True, 3000)
        ' An empty reply counts as failure. The connection is closed on both paths.
        If result = "" Then
            Call mClose()
            Exit Function
        End If

        Call mClose()
        SendMe = True


    End Function

    Private Sub numNo_Enter(sender As Object, e As EventArgs) Handles numNo.Enter

        MyControlSelect_Enter()

    End Sub

    Private Sub txName_Enter(sender As Object, e As EventArgs) Handles txName.Enter
        MyControlSelect_Enter()

    End Sub

    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Selects the TextBox itself, or the NumericUpDown's second child, its edit box; any
            ' failure is ignored.
            If TypeOf ActiveControl Is TextBox Then
                CType(ActiveControl, TextBox).SelectAll()
            Else
                CType(ActiveControl.Controls(1), TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' In demo mode, or once gTimeOutFlag is set, OK silently does nothing and the dialog stays
        ' open.
        If LoadFlag = 2 Then
            If stDemoFlag = False Then
                If gTimeOutFlag = False Then

                    If Chk_HanZenString(txName.Text, 1) Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        txName.Select()
                        Exit Sub
                    End If

                    ' The slot number shown in the caption comes from numNo.Value at the moment of
                    ' confirming.
                    If MsgBox(My.Resources.STR037, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, My.Resources.STR_PRESET_MEMORY & " " & numNo.Value) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                    ' On failure the dialog stays open, and this handler shows no message.
                    If SendMe() = True Then
                        MsgBox(My.Resources.STR038, MsgBoxStyle.Information, My.Resources.STR_PRESET_MEMORY & " " & numNo.Value)
                        Me.Close()
                        Exit Sub
                    End If

                End If
            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Before loading finishes, Cancel is ignored.
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub

    Private Sub numNo_LostFocus(sender As Object, e As EventArgs) Handles numNo.LostFocus

        mNumericUpDownLostFocus(Me.numNo)

    End Sub

    Private Sub numNo_ValueChanged(sender As Object, e As EventArgs) Handles numNo.ValueChanged
        ' Switching slots overwrites the text boxes, so unsaved edits to the previous slot are
        ' lost.
        If LoadFlag = 2 Then
            LoadName()
        End If
    End Sub

    Private Function GetUserButtonNameUpper(ByVal pNo As Integer) As String

        'GM収得の順番ミスしているが、ここはそのまま(命令が入れ替わっているため）
        If IsDALSAVEL2Series() = True Then
            ' Slot number here is zero-based; each slot owns two entries, upper then lower. Slot 3
            ' gives pNo 2, so the upper caption is at 261 (389 on DALSAVEL2).
            GetUserButtonNameUpper = stName(385 + (pNo * 2))
        Else
            GetUserButtonNameUpper = stName(257 + (pNo * 2))
        End If

    End Function

    Private Function GetUserButtonNameLower(ByVal pNo As Integer) As String
        If IsDALSAVEL2Series() = True Then
            ' The lower caption sits at the odd offset: slot 3 gives pNo 2, so index 262 (390 on
            ' DALSAVEL2).
            GetUserButtonNameLower = stName(385 + ((pNo * 2) + 1))
        Else
            GetUserButtonNameLower = stName(257 + ((pNo * 2) + 1))
        End If
    End Function


    Private Sub SetUserButtonNameUpper(ByVal pNo As Integer, ByVal name As String)
        If IsDALSAVEL2Series() = True Then
            ' Unlike the getters, the setters take the one-based slot number, so slot 3 writes 261
            ' and 262 (389 and 390 on DALSAVEL2).
            stName(385 + (((pNo - 1) * 2))) = name
        Else
            stName(257 + (((pNo - 1) * 2))) = name
        End If
    End Sub

    Private Sub SetUserButtonNameLower(ByVal pNo As Integer, ByVal name As String)
        If IsDALSAVEL2Series() = True Then
            stName(385 + (((pNo - 1) * 2) + 1)) = name
        Else
            stName(257 + (((pNo - 1) * 2) + 1)) = name
        End If
    End Sub

    Private Function GetSaveMemoryCommandFormat() As String
        If IsDALSAVEL2Series() = True Then
            ' This prefix starts the message SendMe builds, followed by the slot number and the
            ' name.
            GetSaveMemoryCommandFormat = "@SCM"
        Else
            GetSaveMemoryCommandFormat = "@SPM"
        End If
    End Function

    Private Sub ChangeVisibleControls()
        ' Hiding txName does not stop SendMe from sending its text, which still holds the value
        ' LoadName placed there.
        If IsDALSAVEL2Series() = True Then
            Label1.Visible = False
            txName.Visible = False
            lblMemoComment.Visible = False
        Else
            Label1.Visible = True
            txName.Visible = True
            lblMemoComment.Visible = True
        End If
    End Sub


End Class
