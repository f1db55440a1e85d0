Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblSwitchingMode As System.Windows.Forms.Label
    Friend WithEvents pnlLoadPresetMemory As System.Windows.Forms.Panel
    Friend WithEvents lblLoadPresetMemory As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 基本設定CToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPresetMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripUnitData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripInitalize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTSavePresetMemory As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTEditPresetMemory As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTVideoEdid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripChannel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripUnitSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuIP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuKey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoEDID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripVideoOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserBtn52 As UserButtonEx
    Friend WithEvents UserBtn26 As UserButtonEx
    Friend WithEvents UserBtn39 As UserButtonEx
    Friend WithEvents UserBtn15 As UserButtonEx
    Friend WithEvents UserBtn53 As UserButtonEx
    Friend WithEvents UserBtn41 As UserButtonEx
    Friend WithEvents UserBtn13 As UserButtonEx
    Friend WithEvents UserBtn28 As UserButtonEx
    Friend WithEvents UserBtn1 As UserButtonEx
    Friend WithEvents UserBtn54 As UserButtonEx
    Friend WithEvents UserBtn40 As UserButtonEx
    Friend WithEvents UserBtn14 As UserButtonEx
    Friend WithEvents UserBtn27 As UserButtonEx
    Friend WithEvents UserBtn2 As UserButtonEx
    Friend WithEvents UserBtn63 As UserButtonEx
    Friend WithEvents UserBtn51 As UserButtonEx
    Friend WithEvents UserBtn25 As UserButtonEx
    Friend WithEvents UserBtn38 As UserButtonEx
    Friend WithEvents UserBtn11 As UserButtonEx
    Friend WithEvents UserBtn64 As UserButtonEx
    Friend WithEvents UserBtn50 As UserButtonEx
    Friend WithEvents UserBtn24 As UserButtonEx

End Class
