' Declares the main panel form's state fields and its control references, and holds no logic of
' its own.
Imports System.ComponentModel
Imports System.Threading
Imports BRIVIRIOAsideApplicationFramework.AsideApplication
Imports BRIVIRIOFlux

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or set it; nothing
    ''' here gives its values a meaning.
    ''' </summary>
    Public LoadFlag As Integer
    ''' <summary>
    ''' Each form instance keeps its own Module1.tagMemory value here.
    ''' </summary>
    Dim stMemory As Module1.tagMemory
    Dim stTimeOutCount As Integer
    Private stLeft As Integer
    Private stWidth As Integer
    Private stgrpChLeft As Integer
    Private RecentHeight As Integer
    Private RecentLocation As Integer

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and
    ''' assigning a new control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents ToolStripmaintenance As ToolStripMenuItem
    Friend WithEvents ToolStripMenuFrontPowerKey As ToolStripMenuItem
    Friend WithEvents ToolStripMenuStatus As ToolStripMenuItem
    Friend WithEvents lblIN As Label
    Friend WithEvents lblOUT As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents grpAll As Panel
    Friend WithEvents ToolStripButtonVideoInputTiming As ToolStripButton
    Friend WithEvents ToolStripButtonVideoOutputTiming As ToolStripButton
    Friend WithEvents ToolStripMenuItemVideoInputSetting As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVideoInputTiming As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVideoOutputSetting As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVideoOutputTiming As ToolStripMenuItem
    ''' <summary>
    ''' The grid's twelve text box columns are held in Column1 through Column12 below.
    ''' </summary>
    Friend WithEvents grdChannel As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents BitmapSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButtonBitmapSettings As ToolStripButton
    Friend WithEvents btnToggleMemory As Button
    Friend WithEvents ToolStripTAllSettings As ToolStripButton
    Friend WithEvents SaveAllSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AudioBoardSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripTAudioBoardSettings As ToolStripButton
    Friend WithEvents lblMemory As Label
    ''' <summary>
    ''' Separator, not a clickable item, so it raises no Click of its own.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    ''' <summary>
    ''' Visual Basic allows Unicode identifiers, so any Handles clause or reference must use this
    ''' exact Japanese-prefixed name.
    ''' </summary>
    Friend WithEvents 終了ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
End Class
