' A DataGridView that moves through cells with its own Tab, Enter and arrow-key walk, skipping
' read-only cells. Both ProcessDialogKey and OnKeyDown send keys to CellCurrentEvent, which
' returns True when it has dealt with the key so the base grid does nothing more. Tab or Enter
' past the last editable cell moves focus to the next control via NextControllEvent.
Imports System.Windows.Forms

Public Class UserDatagridview
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>
    ''' keyData carries modifier bits, so Shift+Tab matches no Case in CellCurrentEvent and gets
    ''' default handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim Ret As Boolean
        If CellCurrentEvent(keyData) = True Then
            Ret = True
        Else
            Ret = MyBase.ProcessDialogKey(keyData)
        End If
        Return Ret
    End Function

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If CellCurrentEvent(e.KeyCode) = False Then
            MyBase.OnKeyDown(e)
        End If
    End Sub

    ''' <summary>
    ''' Returns True for Tab, Enter and the four arrows unless an exception occurs, even when the
    ''' cell does not move, and False for any other key.
    ''' </summary>
    Public Function CellCurrentEvent(ByVal keyData As Keys) As Boolean
        Dim CurrentCellColumnIndex, currentCellRowIndex As Integer
        Dim TargetColumnIndex, TargetRowIndex As Integer
        Dim Ret As Boolean = False
        Try
            ' The last selected cell counts as current; with none selected both indices stay 0.
            For Each val As DataGridViewCell In Me.SelectedCells
                CurrentCellColumnIndex = val.ColumnIndex
                currentCellRowIndex = val.RowIndex
            Next

            Select Case keyData
                Case Keys.Tab, Keys.Enter, Keys.Right
                    ' Right on the bottom-right cell is handled without moving.
                    If keyData = Keys.Right Then
                        If currentCellRowIndex >= Me.RowCount - 1 Then
                            If CurrentCellColumnIndex >= Me.ColumnCount - 1 Then
                                Exit Select
                            End If
                        End If
                    End If

                    ' Row-order step: after the last column, wrap to column 0 of the next row,
                    ' e.g. with 3 columns (2, 0) becomes (0, 1).
                    If CurrentCellColumnIndex >= Me.ColumnCount - 1 Then
                        TargetColumnIndex = 0
                        TargetRowIndex = currentCellRowIndex + 1
                    Else
                        TargetColumnIndex = CurrentCellColumnIndex + 1
                        TargetRowIndex = currentCellRowIndex
                    End If
                    If TargetColumnIndex > Me.ColumnCount - 1 Or TargetColumnIndex < 0 Then
                        NextControllEvent(keyData)
                        Exit Select
                    End If
                    If TargetRowIndex > Me.RowCount - 1 Or TargetRowIndex < 0 Then
                        NextControllEvent(keyData)
                        Exit Select
                    End If

                    ' Finds the first editable cell at or after the target; TargetColumnIndex
                    ' resets to 0 so later rows start at their first column. If none is found,
                    ' NextControllEvent is called.
                    For RowCounter As Integer = TargetRowIndex To Me.RowCount - 1
                        For ColumnCounter As Integer = TargetColumnIndex To Me.ColumnCount - 1
                            If Me.Item(ColumnCounter, RowCounter).ReadOnly = False Then
                                Me.CurrentCell = Me.Item(ColumnCounter, RowCounter)
                                GoTo END_Event
                            End If
                        Next
                        TargetColumnIndex = 0
                    Next
                    NextControllEvent(keyData)
                    Exit Select

                Case Keys.Left
                    ' From column 0, go to the last column of the previous row; at the top-left
                    ' cell the row becomes -1 and nothing moves.
                    If CurrentCellColumnIndex <= 0 Then
                        TargetColumnIndex = Me.ColumnCount - 1
                        TargetRowIndex = currentCellRowIndex - 1
                    Else
                        TargetColumnIndex = CurrentCellColumnIndex - 1
                        TargetRowIndex = currentCellRowIndex
                    End If

                    If TargetColumnIndex > Me.ColumnCount - 1 Or TargetColumnIndex < 0 Then
                        Exit Select
                    End If
                    If TargetRowIndex > Me.RowCount - 1 Or TargetRowIndex < 0 Then
                        Exit Select
                    End If

                    ' Scans backwards towards the top-left cell, restarting at the last column for
                    ' earlier rows; if nothing is editable the cell stays.
                    For RowCounter As Integer = 0 To TargetRowIndex
                        For ColumnCounter As Integer = 0 To TargetColumnIndex
                            If Me.Item(TargetColumnIndex - ColumnCounter, TargetRowIndex - RowCounter).ReadOnly = False Then
                                Me.CurrentCell = Me.Item(TargetColumnIndex - ColumnCounter, TargetRowIndex - RowCounter)
                                GoTo END_Event
                            End If
                        Next
                        TargetColumnIndex = Me.ColumnCount - 1
                    Next
                    Exit Select

                Case Keys.Up
                    ' Up walks columns: from the top row, go to the bottom of the previous column,
                    ' e.g. with 5 rows (2, 0) becomes (1, 4).
                    If currentCellRowIndex <= 0 Then
                        If CurrentCellColumnIndex <= 0 Then Exit Select
                        TargetColumnIndex = CurrentCellColumnIndex - 1
                        TargetRowIndex = Me.RowCount - 1
                    Else
                        TargetColumnIndex = CurrentCellColumnIndex
                        TargetRowIndex = currentCellRowIndex - 1
                    End If

                    If TargetColumnIndex > Me.ColumnCount - 1 Or TargetColumnIndex < 0 Then
                        Exit Select
                    End If
                    If TargetRowIndex > Me.RowCount - 1 Or TargetRowIndex < 0 Then
                        Exit Select
                    End If

                    ' The outer counter steps columns leftwards and the inner one rows upwards,
                    ' with rows restarting at the bottom after the first column.
                    For RowCounter As Integer = 0 To TargetColumnIndex
                        For ColumnCounter As Integer = 0 To TargetRowIndex
                            If Me.Item(TargetColumnIndex - RowCounter, TargetRowIndex - ColumnCounter).ReadOnly = False Then
                                Me.CurrentCell = Me.Item(TargetColumnIndex - RowCounter, TargetRowIndex - ColumnCounter)
                                GoTo END_Event
                            End If
                        Next
                        TargetRowIndex = Me.RowCount - 1
                    Next
                    Exit Select
                Case Keys.Down
                    ' From the bottom row, go to the top of the next column, e.g. with 4 rows (1,
                    ' 3) becomes (2, 0).
                    If currentCellRowIndex >= Me.RowCount - 1 Then
                        If CurrentCellColumnIndex >= Me.ColumnCount - 1 Then Exit Select
                        TargetColumnIndex = CurrentCellColumnIndex + 1
                        TargetRowIndex = 0
                    Else
                        TargetColumnIndex = CurrentCellColumnIndex
                        TargetRowIndex = currentCellRowIndex + 1
                    End If

                    If TargetColumnIndex > Me.ColumnCount - 1 Or TargetColumnIndex < 0 Then
                        Exit Select
                    End If
                    If TargetRowIndex > Me.RowCount - 1 Or TargetRowIndex < 0 Then
                        Exit Select
                    End If

                    ' The outer counter steps columns rightwards and the inner one rows downwards;
                    ' once TargetRowIndex is 0, the inner bound spans every row.
                    For RowCounter As Integer = 0 To Me.ColumnCount - TargetColumnIndex - 1
                        For ColumnCounter As Integer = 0 To Me.RowCount - TargetRowIndex - 1
                            If Me.Item(TargetColumnIndex + RowCounter, TargetRowIndex + ColumnCounter).ReadOnly = False Then
                                Me.CurrentCell = Me.Item(TargetColumnIndex + RowCounter, TargetRowIndex + ColumnCounter)
                                GoTo END_Event
                            End If
                        Next
                        TargetRowIndex = 0
                    Next
                    Exit Select
                Case Else
                    ' Other keys skip setting Ret, so the base class handles them.
                    GoTo END_Error
            End Select
END_Event:
            Ret = True
        Catch ex As Exception
            System.Console.Write(ex.Message)
        End Try
END_Error:
        Return Ret
    End Function

    ''' <summary>
    ''' Right never leaves the grid. Other keys clear the selection and ask the parent to select the
    ''' next tab-stop control forward, including nested ones and wrapping around.
    ''' </summary>
    Public Function NextControllEvent(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Right Then
            Exit Function
        End If
        Me.ClearSelection()
        Me.Parent.SelectNextControl(Me, True, True, True, True)
    End Function


    ''' <summary>
    ''' Read-only columns are painted with the Focus part masked out, so no focus rectangle appears,
    ''' and default painting is skipped.
    ''' </summary>
    Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
        If Me.Columns.Item(e.ColumnIndex).ReadOnly = True Then
            Dim paintParts As DataGridViewPaintParts = e.PaintParts And Not DataGridViewPaintParts.Focus

            ''セルを描画
            e.Paint(e.ClipBounds, paintParts)
            ''描画が完了したことを知らせる
            e.Handled = True
        Else
            MyBase.OnCellPainting(e)
        End If
    End Sub

End Class
