' Declares, within the main panel form, a delegate type for methods taking a color, a message and
' an integer time.
Option Explicit On
Imports System.Drawing
Imports System.IO.Ports
Imports System.Timers
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

#Region "Members"

#End Region

    ''' <summary>
    ''' Being public and nested, outside code refers to it as frmMainPanel.ToolStatus.
    ''' </summary>
    Public Delegate Sub ToolStatus(ByVal pColor As Color, ByVal pMsg As String, ByVal pTime As Integer)

End Class
