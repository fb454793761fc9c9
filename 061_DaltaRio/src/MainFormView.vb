' Declares the designer-side fields of the main form view, a PanDAView subclass. These are toolbar
' buttons and menu items grouped by command, where one command such as AddFreeBlock or SceneInfo
' appears as btn, menu, tmenu and cmenu variants. The class also holds shared and per-view
' event-number constants, a user32 LockWindowUpdate import, and state for drawing a size grip and
' for a mouse-capture filter.
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D
Imports AppFrameLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainFormView
    Inherits AppFrameLib.PanDAView

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared Friend WithEvents, methods in other parts of this partial
    ''' class can attach to them with Handles clauses. Assigning a new object to a field moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents menuSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddFreeBlock As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmenuAddFreeBlock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddFreeBlock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuAddFreeBlock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSysLoadBase As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuSysLoadBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSysLoadBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveBaseSysVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuBaseSystemVariable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuBaseSystemVarReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSysOpen2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuSysOpen2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSysOpen2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuMacroLibrary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSceneInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuSceneInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSceneInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSceneInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuLayoutGallery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDialogGallery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUnitHideMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmenuUnitHideMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuUnitHideMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuUnitHideMode As System.Windows.Forms.ToolStripMenuItem

    '共用イベント
    Private Const EVENTNO_END_SETUPUNIT = 4

    '個別イベント
    Private Const EVENTNO_IXVANOR_ADDSCENE = 252

    ''' <summary>
    ''' LockWindowUpdate stops drawing in the window whose handle is passed and takes IntPtr.Zero to
    ''' unlock it. Windows allows only one locked window at a time, so a second lock fails and
    ''' returns False.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32.dll" (ByVal ByValhWndLock As IntPtr) As Boolean

    'サイズグリップの描画サイズ
    Private Const SIZEGRIP_SIZE As Integer = 16
    ''' <summary>
    ''' This field has no initializer, so it stays Nothing until it is assigned. A
    ''' VisualStyleRenderer can only be created when visual styles are supported and enabled.
    ''' </summary>
    Private m_sizeGripRenderer As System.Windows.Forms.VisualStyles.VisualStyleRenderer

    ''' <summary>
    ''' This field also starts as Nothing until code assigns a filter instance to it.
    ''' </summary>
    Private m_mouseCaptureFilter As PopupPanelCloseFilter

End Class
