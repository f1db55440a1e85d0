Imports System.Windows.Forms.VisualStyles

''' <summary>
''' Check box cell that can be shown disabled (greyed).
''' </summary>
Public Class UserDatagridviewCheckBox
    Inherits DataGridViewCheckBoxCell

    ''' <summary>
    ''' Read only by Paint in this class; False draws a greyed glyph in place of the normal one.
    ''' </summary>
    Public Property Enabled As Boolean = True

    Public Overrides Function Clone() As Object
        ' The base clone does not carry this added property, so it is copied by hand; otherwise
        ' clones of a disabled template cell would come back enabled.
        Dim cell As UserDatagridviewCheckBox = MyBase.Clone()
        cell.Enabled = Enabled
        Return cell
    End Function

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, elementState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        If Enabled Then
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            Exit Sub
        End If
        ' With ContentForeground removed, the base paints background, border and selection but not
        ' its own glyph, which the disabled glyph below replaces.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
        Dim size As Size = CheckBoxRenderer.GetGlyphSize(graphics, CheckBoxState.UncheckedDisabled)
        ' Centres the glyph, e.g. X 100, width 40 and glyph width 13 give 100 + 27 \ 2 = 113.
        Dim pt As New Point(cellBounds.X + (cellBounds.Width - size.Width) \ 2, cellBounds.Y + (cellBounds.Height - size.Height) \ 2)
        ' Only a formatted value equal to Boolean True draws checked; False, Nothing or anything
        ' else draws unchecked.
        CheckBoxRenderer.DrawCheckBox(graphics, pt, If(True.Equals(formattedValue), CheckBoxState.CheckedDisabled, CheckBoxState.UncheckedDisabled))
    End Sub
End Class
