' A user control whose label and two-line button text are copied from the public fields each time
' it paints. Clicking the button sends the label's numeric value to the main panel's
' SendMemoryLoad, and clicking the label focuses the button.
Imports System.Windows.Forms
Public Class UserButtonEx
    Public pLabel As String
    Public pString1 As String
    Public pString2 As String
    Public pMainPanel As frmMainPanel

    Private Sub button_Click(sender As Object, e As EventArgs) Handles button.Click
        ' Val reads only leading digits, so non-numeric label text sends 0.
        pMainPanel.SendMemoryLoad(Val(Me.Label.Text))
    End Sub

    Private Sub UserButtonEx_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub UserButtonEx_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim stridentify As String

        If Me.Label.Text <> pLabel Then
            Me.Label.Text = pLabel
        End If

        stridentify = pString1 & vbCrLf & pString2
        If button.Text <> stridentify Then
            button.Text = stridentify
        End If

    End Sub

    Private Sub Label_Click(sender As Object, e As EventArgs) Handles Label.Click
        button.Select()
    End Sub
End Class
