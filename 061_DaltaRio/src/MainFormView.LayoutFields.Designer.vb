Imports AppFrameLib
Imports FZ_CustomControl

Partial Class MainFormView
    Inherits PanDAView

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage

    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents toolScVar As ToolStripEx
    Friend WithEvents btnScAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnScCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnScRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ufwFlow As UnitFlow
    Friend WithEvents toolFlow1 As ToolStripEx
    Friend WithEvents btnUnitSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblUnitParam As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarFlowSize As System.Windows.Forms.TrackBar
    Friend WithEvents lblFlowTitle As System.Windows.Forms.Label
    Friend WithEvents lblScVarTitle As System.Windows.Forms.Label
    Friend WithEvents lblSystemVarTitle As System.Windows.Forms.Label
    Friend WithEvents toolSysVar As ToolStripEx
    Friend WithEvents btnSysAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSysCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSysRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvSystemVar As SafeDataGridView
    Friend WithEvents dgvSceneVar As SafeDataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlBottom As DaltaRio.DrawGripPanel
    Friend WithEvents menuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolFlow2 As ToolStripEx
    Friend WithEvents btnUnitUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUnitEnable As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAllMenu As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tmenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
