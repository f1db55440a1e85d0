' Shows one row per output channel with a send check column and a receive check column, filled
' from a late-bound port object supplied by a callback. Subscribe must run first: it stores the
' callback and sizes the row-to-channel table that SetTransmissionMode fills through OutputCount
' before the send and receive passes read the port. The receive column holds at most one checked
' row; checking one locks every other receive cell read-only and gray, and unchecking it reopens
' them once no receive cell is True. Selections touching the label column or locked cells are
' cleared so they never highlight.
Imports System.Windows.Forms

Friend Class TransmissionChannelDataGridView
    Inherits DataGridView

    Private Property OutputTwistCount As Integer

    ''' <summary>
    ''' Maps each row index to its 1-based output channel number; the ReDim in Subscribe gives
    ''' gOutputChannelMax + 1 slots.
    ''' </summary>
    Private Property OutputTwist() As Integer()
    Private GetPortFunction As Func(Of Object)

    Public Sub LoadFromSettings()
        Me.SetTransmissionMode()
    End Sub

    Public Sub Subscribe(GetPortFunc As Func(Of Object))
        Me.GetPortFunction = GetPortFunc
        ReDim Me.OutputTwist(gOutputChannelMax)
        Me.SetTransmissionMode()
    End Sub

    ''' <summary>
    ''' Set DataGridView Interface

    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetTransmissionMode() As Boolean
        Dim Ret As Boolean
        Dim checkBoxColumns(2) As DataGridViewCheckBoxColumn
        Dim checkBoxCells(gOutputChannelMax) As UserDatagridviewCheckBox
        Try

            Ret = False
            ' A later call rebuilds the rows and keeps the two columns the first call added.
            Me.Rows.Clear()
            Me.OutputTwistCount = OutputCount()

            If Me.Columns.Count = 1 Then
                For ColumnCount As Integer = 0 To 1
                    checkBoxColumns(ColumnCount) = New DataGridViewCheckBoxColumn()
                    Me.Columns.Add(checkBoxColumns(ColumnCount))
                Next
            End If

            ' (2)Enabled Disable Change
            For row = 0 To Me.OutputTwistCount - 1
                ' Every receive cell starts as a fresh disabled, unchecked cell;
                ' TransmissionRecievCheck then decides which become usable.
                Me.DataGridViewCheckBox_Refresh(Me, 2, row, False, False)
            Next

            Me.TransmissionSendCheck()
            Me.TransmissionRecievCheck()

            ' Set Evform Style
            For ColumnIndex = 0 To Me.Columns.Count - 1
                Me.Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

            Me.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
            Me.Columns(1).HeaderText = My.Resources.STR_RS_Transmission_Send & vbCrLf & My.Resources.STR_CH
            Me.Columns(1).Width = 120

            Me.Columns(2).HeaderText = My.Resources.STR_RS_Transmission_Reciev & vbCrLf & My.Resources.STR_CH
            Me.Columns(2).Width = 120

            ' Ret stays False when no rows exist or when any step throws; the exception message
            ' only goes to the console.
            If Me.OutputTwistCount > 0 Then
                Me.SetTransmissionModeSize(Me.OutputTwistCount)
                Ret = True
            End If
        Catch ex As Exception
            System.Console.Write(ex.Message)
        End Try

        Return Ret

    End Function

    Private Function OutputCount() As Integer
        Dim ret As Integer
        Dim outcount As Integer = 0

        For row = 0 To gOutputChannelMax - 1
            ' Row r shows the label of channel r + 1 and records that number, so with
            ' gOutputChannelMax 4 the table becomes 1, 2, 3, 4 and the count is 4.
            Me.Rows.Add(New Object() {mDisplayOutputLabel(row + 1)})

            Me.OutputTwist(outcount) = row + 1

            outcount = outcount + 1
        Next

        ret = outcount

        Return ret

    End Function

    ''' <summary>
    ''' Transmission Checkbox
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TransmissionSendCheck() As Boolean
        Dim Ret As Boolean
        Dim port As Object

        ' The port is typed Object, so ChTransmission is resolved late-bound at run time and must
        ' exist on whatever the callback returns.
        port = Me.GetPortFunction()

        ' Send
        For rowIndex = 0 To (Me.OutputTwistCount - 1)

            For i = 0 To (port.ChTransmission.Length - 1)

                ' A row is checked for sending when its channel number appears anywhere in
                ' ChTransmission; for example {2, 4} checks rows 1 and 3.
                If port.ChTransmission(i) = Me.OutputTwist(rowIndex) Then
                    MyBase.Item(1, rowIndex).Value = True
                End If
            Next
        Next

        Return Ret
    End Function

    ''' <summary>
    ''' Reciev Checkbox
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TransmissionRecievCheck() As Boolean
        Dim Ret As Boolean
        Dim TransmissionReciev As Boolean = False
        Dim port As Object

        port = Me.GetPortFunction()


        For rowIndex = 0 To (Me.OutputTwistCount - 1)
            ' 受信チェック 1.8.0
            If TransmissionReciev = False Then
                If port.ChRecieve = Me.OutputTwist(rowIndex) Then
                    TransmissionReciev = True

                    'Reciev Item Setting(Enabled)

                    DataGridViewCheckBox_Refresh(Me, 2, rowIndex, True, True)

                    'check False(except) ReadOnly = true
                    For row = 0 To (Me.OutputTwistCount - 1)
                        If MyBase.Item(2, row).Value = False Then
                            DataGridViewCheckBox_Refresh(Me, 2, row, False, False)
                            Me.SetCellState(Me, 2, row, True)
                        End If
                    Next
                Else
                    DataGridViewCheckBox_Refresh(Me, 2, rowIndex, True, False)
                End If
            End If
        Next

        Return Ret


    End Function

    Private Function SetTransmissionModeSize(Count As Integer) As Boolean
        Dim Ret As Boolean

        Me.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Ret = True

        Return Ret
    End Function

    Private Sub DataGridViewCheckBox_Refresh(DataGridView As DataGridView, ColumnIndex As Integer, i As Integer, Enabed As Boolean, CheckValue As Boolean)
        Dim checkBoxCells(gOutputChannelMax) As UserDatagridviewCheckBox
        Try

            ' Only slot i of the local array is used; an i beyond gOutputChannelMax throws, which
            ' is caught and logged, leaving the cell unchanged.
            checkBoxCells(i) = New UserDatagridviewCheckBox()

            checkBoxCells(i).Enabled = Enabed
            DataGridView.Rows(i).Cells(ColumnIndex) = checkBoxCells(i)

            If DataGridView(ColumnIndex, i).Value <> CheckValue Then
                DataGridView(ColumnIndex, i).Value = CheckValue

            End If

        Catch ex As Exception
            System.Console.Write(ex.Message)
        End Try

    End Sub

    Private Sub DataGridViewCheckBox_Refresh(DataGridView As DataGridView, ColumnIndex As Integer, i As Integer, Enabed As Boolean)
        Dim checkBoxCells(gOutputChannelMax) As UserDatagridviewCheckBox
        Try

            checkBoxCells(i) = New UserDatagridviewCheckBox()

            checkBoxCells(i).Enabled = Enabed
            DataGridView.Rows(i).Cells(ColumnIndex) = checkBoxCells(i)

        Catch ex As Exception
            System.Console.Write(ex.Message)
        End Try

    End Sub

    Private Sub grdTransmission_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellValueChanged
        Dim udcbc0(gOutputChannelMax) As UserDatagridviewCheckBox

        Try

            ' Only the receive column matters; a value that is not Boolean, such as an empty cell,
            ' is ignored.
            If e.ColumnIndex = 2 Then
                If TypeOf (MyBase.Item(e.ColumnIndex, e.RowIndex).Value) Is Boolean = False Then
                    Exit Sub
                End If

                ' Checking one receive cell disables and locks every other row, keeping at most
                ' one receive channel; unchecking it calls ReceiveCellEnabled, which reopens rows
                ' only once no receive cell remains True.
                If CBool(MyBase.Item(e.ColumnIndex, e.RowIndex).Value) Then
                    ' Not Select Disable
                    For i = 0 To Me.OutputTwistCount - 1
                        If i <> e.RowIndex Then
                            DataGridViewCheckBox_Refresh(Me, 2, i, False)
                            Me.SetCellState(Me, 2, i, True)

                        End If
                    Next


                Else
                    ' Reciev Enabled

                    'Receive Item Chk Logic
                    ReceiveCellEnabled()

                End If
            End If
        Catch ex As Exception
            System.Console.Write(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reopens a single row under the same condition as the parameterless overload.
    ''' </summary>
    Private Sub ReceiveCellEnabled(RowIndex As Integer)

        If Me.CellCheckFlag(Me, 2, True) Then
            DataGridViewCheckBox_Refresh(Me, 2, RowIndex, True)
            Me.SetCellState(Me, 2, RowIndex, False)
        End If

    End Sub

    Private Sub ReceiveCellEnabled()

        If Me.CellCheckFlag(Me, 2, True) Then

            For row = 0 To (Me.OutputTwistCount - 1)

                DataGridViewCheckBox_Refresh(Me, 2, row, True)
                Me.SetCellState(Me, 2, row, False)
            Next
        End If

    End Sub

    'Reciev可能, Disable可能判別

    Private Function CellCheckFlag(DatagridView As DataGridView, ColumnIndex As Integer, Value As Boolean) As Boolean
        Dim Flag As Boolean = True
        ' Non-Boolean cells are skipped, so an empty grid or one holding only empty cells yields
        ' True.
        For row = 0 To DatagridView.Rows.Count - 1
            If TypeOf (DatagridView(ColumnIndex, row).Value) Is Boolean = True Then
                If DatagridView(ColumnIndex, row).Value = Value Then


                    Flag = False
                End If
            End If
        Next

        Return Flag
    End Function

    Private Sub SetCellState(DatagridView As DataGridView, ColumnIndex As Integer, RowIndex As Integer, ReadOnlyFlag As Boolean)

        ' Locked cells are gray and read-only, open ones white and editable; the Paint and
        ' SelectionChanged handlers rely on ReadOnly to clear selections.
        If ReadOnlyFlag = True Then
            DatagridView(ColumnIndex, RowIndex).ReadOnly = True
            DatagridView(ColumnIndex, RowIndex).Style.BackColor = Color.Gray
        Else
            DatagridView(ColumnIndex, RowIndex).ReadOnly = False
            DatagridView(ColumnIndex, RowIndex).Style.BackColor = Color.White

        End If

    End Sub

    Private Sub grdTransmission_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Me.CurrentCellDirtyStateChanged
        ' Commits a check-box click at once so CellValueChanged fires on the click instead of when
        ' the cell loses focus.
        MyBase.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub grdTransmission_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        'Transmission Cell click Disable /Highlight Disable

        For Each cel As DataGridViewCell In MyBase.SelectedCells
            ' One matching cell clears the entire selection, not just that cell.
            If cel.ColumnIndex = 0 Or cel.ReadOnly = True Then
                MyBase.ClearSelection() : Exit For
            End If

        Next
    End Sub

    Private Sub grdTransmission_SelectionChanged(sender As Object, e As EventArgs) Handles Me.SelectionChanged
        'Transmission Cell click Disable /Highlight Disable

        For Each cel As DataGridViewCell In MyBase.SelectedCells
            ' Same rule as the Paint handler, applied as soon as the selection changes.
            If cel.ColumnIndex = 0 Or cel.ReadOnly = True Then

                MyBase.ClearSelection() : Exit For
            End If

        Next

    End Sub

End Class
