' Constructor setup for the main PanDA view: it builds the designer controls and attaches the
' option event handler to this form. It then sets up the system and scene variable grids, switches
' the flow control to design mode with item dragging, and applies the form's font and double
' buffering to child controls. Last, it reads a global setting to decide whether the flow diagram
' button is shown.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports FZ_FormBase
Imports FZ_PanDAForm

Partial Public Class MainFormView
    Inherits AppFrameLib.PanDAView

    Private TITLE_COLOR As System.Drawing.Color = Color.FromArgb(185, 209, 234)

    ''' <summary>
    ''' Declared WithEvents so its events reach handlers on this form; the constructor sets this
    ''' form as its userForm.
    ''' </summary>
    Private WithEvents m_optionEvent As New OptionEvent

    Private m_ishown As Boolean = False
    Private m_resizing As Boolean = False

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        m_optionEvent.userForm = Me

        ' Define input length.
        colScInit.MaxInputLength = 4095 : colScValue.MaxInputLength = 4095
        colSyInit.MaxInputLength = 4095 : colSyValue.MaxInputLength = 4095
        ufwFlow.Mode = (FZ_CustomControl.UnitFlowMode.Design)
        ufwFlow.ItemDragEnabled = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        SetMessageText()

        ViewCommon.SetChildControlFont(Me, Me.Font)
        ViewCommon.SetChildDoubleBuffered(SplitContainer1.Panel2, True)
        ViewCommon.SetChildDoubleBuffered(Me.TabPage1, True)
        ViewCommon.SetChildDoubleBuffered(Me.TabPage2, True)

        ' With auto-generation off, each column binds to the data property whose name matches the
        ' column's own Name, so no extra columns appear.
        dgvSystemVar.AutoGenerateColumns = False
        colSyName.DataPropertyName = colSyName.Name
        colSyNo.DataPropertyName = colSyNo.Name
        colSyType.DataPropertyName = colSyType.Name
        colSyElement.DataPropertyName = colSyElement.Name
        colSyInit.DataPropertyName = colSyInit.Name
        colSyValue.DataPropertyName = colSyValue.Name
        colSyComment.DataPropertyName = colSyComment.Name

        dgvSceneVar.AutoGenerateColumns = False
        colScName.DataPropertyName = colScName.Name
        colScNo.DataPropertyName = colScNo.Name
        colScType.DataPropertyName = colScType.Name
        colScElement.DataPropertyName = colScElement.Name
        colScInit.DataPropertyName = colScInit.Name
        colScValue.DataPropertyName = colScValue.Name
        colScComment.DataPropertyName = colScComment.Name

        ' set max length
        colSyName.MaxInputLength = 100
        colScName.MaxInputLength = 100

        ' Flow diagram file visible
        btnFlowDiagram.Visible = False
        ' The button is shown only when GetGlobalData returns 0 and the value is numeric and equal
        ' to 1. For example, "1" shows it, while "2" or "abc" leaves it hidden.
        Dim itemData As String = ""
        If (FZ_FormBase.FZ_FormBase.GetGlobalData("IXVANOR-Editor_FlowDialog_Visible", itemData) = 0) AndAlso _
            IsNumeric(itemData) Then
            If (CInt(itemData) = 1) Then
                btnFlowDiagram.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body, so both lists exist and are empty once
    ''' construction finishes.
    ''' </summary>
    Private m_syVarIndexTable As New System.Collections.Generic.List(Of Integer)
    Private m_scVarIndexTable As New System.Collections.Generic.List(Of Integer)

End Class
