' Drives a unit's property editor for one unit number. It shows either an old-style container when
' the unit has a NormalForm, or a tabbed UnitPropertyView2. For the tabbed view it reads width,
' height and tab alignment from the model's UI setting and builds one ProcItemSettingPage per
' usable child node. The view reads pages back through PageCount, GetPageContent, GetPageName and
' the size properties, while SelectedPageIndex, ShowReadOnlyParameters, AutoScroll and
' OperationDisable push changes and raise a frame update. The page list is filled only through
' CreateForm, so it stays empty until CreateForm has built the tabbed view. Parameter jumps
' resolve aliases from an upper-cased link table, and EndEditUnitOk and EndEditUnitCancel let each
' page veto closing before the form is closed and disposed.
Imports VariableManager
Imports AppFrameLib
Imports System.ComponentModel
Imports ProcItemDialog

''' <summary>
''' プロパティエディタの動作を担当します。
''' </summary>
''' <remarks>プロパティエディタの画面ではなく動作を管理するクラスです。</remarks>
Public Class UnitPropertyPresenter2
    Inherits ProcItemPresenter

    Private m_model As Model = Nothing                                      ' データモデル
    Private m_pageContents As New List(Of ProcItemSettingPage)              ' ページ内容
    ''' <summary>
    ''' -1 means no page is selected; every index-based accessor below treats any value outside
    ''' 0..PageCount-1 the same way.
    ''' </summary>
    Private m_selectedPageIndex As Integer = -1                             ' 選択されているページインデックス
    ''' <summary>
    ''' Stays -1 until a UI setting supplies a width; the old-style form path never sets it or
    ''' m_height.
    ''' </summary>
    Private m_width As Integer = -1                                         ' 幅
    Private m_height As Integer = -1                                        ' 高さ
    Private m_alignment As TabAlignment = Windows.Forms.TabAlignment.Bottom ' タブの位置
    Private m_userLevel As Integer = 0                                      ' ユーザーレベル
    Private m_unitNo As Integer = -1                                        ' 設定するユニット
    Private m_unitTitle As String = ""                                      ' タイトル
    Private m_showReadOnlyParameters As Boolean = False                     ' 読み取り専用のパラメータを表示
    ''' <summary>
    ''' Maps an upper-cased alias to the identifier the pages hold; filled by AddParameterLink and
    ''' emptied on each page rebuild.
    ''' </summary>
    Private m_parameterLink As New Dictionary(Of String, String)
    Private m_autoScroll As Boolean = False
    ''' <summary>
    ''' Bit set of Operation flags; within this class only SelectTab is tested, through
    ''' JumpDisabled.
    ''' </summary>
    Private m_operationDisable As Integer = 0                               ' 操作禁止

    Public Event UnitEditerClosed()

    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    ''' <param name="model">データモデル</param>
    ''' <param name="parent">親のプレゼンター</param>
    ''' <param name="unitNo">対象のユニット区分</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter, ByVal unitNo As Integer)
        m_model = model
        m_unitNo = unitNo
    End Sub

    ''' <summary>
    ''' フォームを表示します。
    ''' </summary>
    ''' <param name="owner">親のフォーム</param>
    ''' <remarks></remarks>
    Public Sub ShowForm(ByVal owner As Form)
        ' CreateForm builds a new view and replaces View on every call, so each ShowForm shows a
        ' newly created form.
        CreateForm()
        If View IsNot Nothing Then
            DirectCast(View, Form).Show(owner)
            DirectCast(View, System.Windows.Forms.Control).BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' 表示されているフォームを手前に持ってきます
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BringToFront()
        ' The Visible check keeps a hidden or closed form from being brought forward.
        If View IsNot Nothing AndAlso DirectCast(View, System.Windows.Forms.Control).Visible Then
            DirectCast(View, System.Windows.Forms.Control).BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' フォームを作成します
    ''' </summary>
    ''' <remarks></remarks>
    Public Function CreateForm() As Form
        ' A unit whose "<ident>_UI" assembly holds a NormalForm shows that form.
        If OldStyleFormContainer.HasNormalForm(m_unitNo) Then
            ' Returns early, so the size and alignment fields and the page list keep their
            ' previous values and no UnitPropertyInit update is raised.
            SetView(New OldStyleFormContainer(m_unitNo))
            Return View
        End If
        ' info may be Nothing; the defaults then remain and InitializeSettingForm leaves the page
        ' list empty.
        Dim info As XmlNodeInfo = m_model.GetUiSetting(m_unitNo)
        If info IsNot Nothing Then
            Dim width As String = info.GetAttribute("width")
            If Not String.IsNullOrEmpty(width) Then
                ' CInt throws on a non-numeric value; a missing or empty attribute keeps the
                ' earlier value, initially -1.
                m_width = CInt(width)
            End If
            Dim height As String = info.GetAttribute("height")
            If Not String.IsNullOrEmpty(height) Then
                m_height = CInt(height)
            End If
            Dim alignment As String = info.GetAttribute("tabAlignment")
            If Not String.IsNullOrEmpty(alignment) Then
                ' Enum.Parse takes a member name such as "Top" or a numeric string; an unknown
                ' name throws ArgumentException.
                m_alignment = CInt(System.Enum.Parse(GetType(TabAlignment), alignment))
            End If
        End If

        ' View is assigned before the pages are built, so the UnitPropertyInit update at the end
        ' of InitializeSettingForm is raised while View already refers to the new form.
        SetView(New UnitPropertyView2())
        InitializeSettingForm(info)
        Return View
    End Function

    ''' <summary>
    ''' フォームを閉じます。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HideForm()
        ' A view whose handle was never created is neither closed nor disposed here.
        If View IsNot Nothing AndAlso DirectCast(View, System.Windows.Forms.Control).IsHandleCreated Then
            ' The reference is kept because SetView(Nothing) clears View before disposal.
            Dim old As ProcItemView = View
            CType(View, Form).Close()
            ' Clearing View first means any RaiseUpdate reached afterwards drops every type except
            ' UnitPropertyInit; exceptions thrown by Dispose are ignored.
            SetView(Nothing)
            Try
                old.Dispose()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' 変数更新の通知を処理します。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Public Shadows Sub RaiseUpdate(ByVal type As Integer)
        ' Only the page-rebuild notification (UnitPropertyInit, sent by InitializeSettingForm) gets
        ' through while the view is missing, has no handle or is hidden; every other update
        ' type is dropped until the form is visible.
        If View Is Nothing OrElse Not DirectCast(View, System.Windows.Forms.Control).IsHandleCreated OrElse Not DirectCast(View, System.Windows.Forms.Control).Visible Then
            If type <> MainFormPresenter.UPDATE_TYPE.UnitPropertyInit Then Exit Sub
        End If

        MyBase.RaiseUpdate(type)
    End Sub

    ''' <summary>
    ''' 設定フォームを初期化します。
    ''' </summary>
    Private Sub InitializeSettingForm(ByVal info As XmlNodeInfo)
        ' 設定ページの構築
        m_pageContents.Clear()
        m_parameterLink.Clear()
        If info IsNot Nothing Then
            For i As Integer = 0 To info.ChildCount - 1
                ' Page indices are positions in m_pageContents, not child numbers: with children
                ' A, B and C where B yields no page or an empty one, C becomes page 1.
                Dim pageContent As ProcItemSettingPage = ProcItemUiFactory.CreateProcItemSettingPage(info.Child(i), SetupUnitNo)
                If pageContent IsNot Nothing Then
                    ' Each page gets rank 99 and the presenter's current auto-scroll, template and
                    ' read-only settings before its emptiness is checked.
                    pageContent.SetUserRank(99)
                    pageContent.AutoScrollState = Me.m_autoScroll
                    pageContent.TemplateMode = Me.IsTemplate
                    pageContent.ShowReadOnlyParameters = Me.m_showReadOnlyParameters

                    ' 設定可能な項目が存在しないときは追加しない
                    If Not pageContent.IsEmpty Then
                        ' Only listed pages get the handler, so a state change on any of them
                        ' refreshes the frame.
                        AddHandler pageContent.StateChanged, AddressOf Content_StateChanged
                        m_pageContents.Add(pageContent)
                    End If
                End If
            Next
        End If

        ' Raised even when no page was added; RaiseUpdate passes this type whether or not the view
        ' is visible.
        RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitPropertyInit)      ' ページを更新
    End Sub

    ''' <summary>
    ''' ページ数を取得します
    ''' </summary>
    Public ReadOnly Property PageCount() As Integer
        Get
            Return m_pageContents.Count
        End Get
    End Property

    ''' <summary>
    ''' ページのコンテンツを取得します
    ''' </summary>
    ''' <param name="pageIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPageContent(ByVal pageIndex As Integer) As System.Windows.Forms.UserControl
        ' Out-of-range indices, including -1, give Nothing instead of throwing.
        If pageIndex < 0 OrElse pageIndex >= PageCount Then Return Nothing
        Return m_pageContents(pageIndex)
    End Function

    ''' <summary>
    ''' ページ名を取得します
    ''' </summary>
    ''' <param name="pageIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPageName(ByVal pageIndex As Integer) As String
        If pageIndex < 0 OrElse pageIndex >= PageCount Then Return ""
        Return m_pageContents(pageIndex).Title
    End Function

    ''' <summary>
    ''' 設定フォームがサイズ変更を許可するかを示す値を取得します
    ''' </summary>
    Public ReadOnly Property IsFixedPage() As Boolean
        Get
            ' With no page selected the form is reported as resizable.
            If m_selectedPageIndex < 0 OrElse m_selectedPageIndex >= PageCount Then Return False
            Return m_pageContents(m_selectedPageIndex).IsFixedSize
        End Get
    End Property

    ''' <summary>
    ''' 設定フォームがサイズ変更を許可しないとき、フォームの標準サイズを取得します
    ''' </summary>
    Public ReadOnly Property GetFixedFormSize() As Size
        Get
            ' Size.Empty (0 x 0) means no fixed size is available.
            If m_selectedPageIndex < 0 OrElse m_selectedPageIndex >= PageCount Then Return Size.Empty
            Return m_pageContents(m_selectedPageIndex).DefaultFormSize
        End Get
    End Property

    ''' <summary>
    ''' 設定フォームの推奨サイズを取得します
    ''' </summary>
    Public ReadOnly Property GetDefaultFormSize() As Size
        Get
            Dim formSize As Size = Size.Empty

            ' The first page with a non-empty size wins: pages of Empty, 400x300 and 500x400 give
            ' 400x300; with no pages the result is Empty.
            For Each content As ProcItemSettingPage In m_pageContents
                If content.DefaultFormSize <> Size.Empty Then
                    formSize = content.DefaultFormSize
                    Exit For
                End If
            Next
            Return formSize
        End Get
    End Property

    ''' <summary>
    ''' タブの表示位置を取得します
    ''' </summary>
    Public ReadOnly Property TabAlignment() As TabAlignment
        Get
            Return m_alignment
        End Get
    End Property

    ''' <summary>
    ''' 選択されているページインデックスを取得または設定します
    ''' </summary>
    Public Property SelectedPageIndex() As Integer
        Get
            Return m_selectedPageIndex
        End Get
        Set(ByVal value As Integer)
            ' Setting the current value does nothing, so no focus calls or updates repeat.
            If m_selectedPageIndex <> value Then
                If m_selectedPageIndex >= 0 AndAlso m_selectedPageIndex < PageCount Then
                    ' The old page loses focus before the new one gains it; an out-of-range value
                    ' is still stored, so -1 deselects after only LostFocusProc.
                    m_pageContents(m_selectedPageIndex).LostFocusProc()
                End If
                If value >= 0 AndAlso value < PageCount Then
                    m_pageContents(value).GotFocusProc()
                End If
                m_selectedPageIndex = value
                RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 編集中かどうかを示す値を取得します
    ''' </summary>
    Public ReadOnly Property IsEditing() As Boolean
        Get
            ' Only the selected page counts; an editing state on another page is not reported.
            If m_selectedPageIndex >= 0 AndAlso m_selectedPageIndex < PageCount AndAlso m_pageContents(m_selectedPageIndex).State = SettingState.editing Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' 表示専用のデータを表示するかどうかを示す値を取得または設定します
    ''' </summary>
    Public Property ShowReadOnlyParameters() As Boolean
        Get
            Return m_showReadOnlyParameters
        End Get
        Set(ByVal value As Boolean)
            m_showReadOnlyParameters = value
            ' Existing pages take the new value here; pages built later read
            ' m_showReadOnlyParameters in InitializeSettingForm.
            For Each content As ProcItemSettingPage In m_pageContents
                content.ShowReadOnlyParameters = value
            Next
            RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)
        End Set
    End Property

    ''' <summary>
    ''' 現在の設定が読み取り専用モードをサポートしているかを示す値を取得します
    ''' </summary>
    Public ReadOnly Property SupportReadOnlyViewMode() As Boolean
        Get
            If m_selectedPageIndex < 0 OrElse m_selectedPageIndex >= PageCount Then Return False

            Return m_pageContents(m_selectedPageIndex).SupportReadOnlyViewMode
        End Get
    End Property

    ''' <summary>
    ''' ページ内容の状態変更を処理します
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Content_StateChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)    ' タブの更新
    End Sub

    ''' <summary>
    ''' 設定可能な項目を表示します
    ''' </summary>
    Public Sub ShowEditableSetting()
        ' The dialog is modal and owned by View; Using disposes it once it closes.
        Using editorForm As New ProcItemEditableForm()
            editorForm.ShowDialog(View)
        End Using

        ' The selected page runs GotFocusProc again after the dialog returns.
        If m_selectedPageIndex >= 0 AndAlso m_selectedPageIndex < PageCount Then
            m_pageContents(m_selectedPageIndex).GotFocusProc()
        End If
        RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)
    End Sub

    ''' <summary>
    ''' ターゲットデータを更新します。
    ''' </summary>
    Public Function UpdateTargetData() As Integer
        ' Same per-page ValueUpdatedProc loop as ValueUpdate; the result is always 0.
        For Each pageContent As ProcItemSettingPage In m_pageContents
            pageContent.ValueUpdatedProc()
        Next
        Return 0
    End Function

    ''' <summary>
    ''' 指定されたパラメータを表示します
    ''' </summary>
    ''' <param name="ident">識別子</param>
    ''' <returns>成功した場合は0を返します</returns>
    ''' <remarks></remarks>
    Public Function JumpToParameterList(ByVal ident As String) As Integer
        ' Returns -1 before any lookup while the SelectTab bit is set in OperationDisable.
        If JumpDisabled Then Return -1

        ' An alias is resolved once: with a link "abc" to "X1", both "Abc" and "ABC" search for
        ' "X1", and the target is not looked up again.
        If m_parameterLink.ContainsKey(ident.ToUpper()) Then
            ident = m_parameterLink(ident.ToUpper())
        End If

        ' The first page containing the parameter wins; selecting it through SelectedPageIndex
        ' runs the focus calls and the frame update.
        For i As Integer = 0 To m_pageContents.Count - 1
            If m_pageContents(i).ContainParameter(ident) Then
                Me.SelectedPageIndex = i
                m_pageContents(i).SelectParameter(ident)
                Return 0
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Aliases are compared upper-cased, so adding "abc" after "ABC" returns -1 and the first
    ''' mapping stays; the target keeps its case.
    ''' </summary>
    Public Function AddParameterLink(ByVal before As String, ByVal after As String) As Integer
        If m_parameterLink.ContainsKey(before.ToUpper()) Then Return -1
        m_parameterLink.Add(before.ToUpper(), after)

        Return 0
    End Function

    ''' <summary>
    ''' Resolves the alias as JumpToParameterList does, then returns the first non-empty name any
    ''' page gives, or "" if none does.
    ''' </summary>
    Public Function GetParameterName(ByVal ident As String) As String
        If m_parameterLink.ContainsKey(ident.ToUpper()) Then
            ident = m_parameterLink(ident.ToUpper())
        End If

        For i As Integer = 0 To m_pageContents.Count - 1
            Dim name As String = m_pageContents(i).GetParameterName(ident)
            If Not String.IsNullOrEmpty(name) Then Return name
        Next
        Return ""
    End Function

    ''' <summary>
    ''' 幅を取得します
    ''' </summary>
    Public ReadOnly Property Width() As Integer
        Get
            Return m_width
        End Get
    End Property

    ''' <summary>
    ''' 高さを取得します
    ''' </summary>
    Public ReadOnly Property Height() As Integer
        Get
            Return m_height
        End Get
    End Property

    ''' <summary>
    ''' 値の更新を反映します
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ValueUpdate()
        For Each pageContent As ProcItemSettingPage In m_pageContents
            pageContent.ValueUpdatedProc()
        Next
    End Sub

    ''' <summary>
    ''' 処理に使うユニット番号を取得します
    ''' </summary>
    Public ReadOnly Property SetupUnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property

    ''' <summary>
    ''' テンプレートモードかどうかを示す値を取得します
    ''' </summary>
    Public ReadOnly Property IsTemplate() As Boolean
        Get
            ' Read from the model on each access rather than stored.
            Return m_model.IsTemplate
        End Get
    End Property

    ''' <summary>
    ''' 禁止する操作を示します
    ''' </summary>
    <Flags()> _
    Public Enum Operation
        ''' <summary>
        ''' Values are single bits and combine: OK Or SelectTab is 5.
        ''' </summary>
        OK = 1                                                  ' OK 
        Cancel = 2                                              ' キャンセル
        SelectTab = 4                                           ' ページの選択
    End Enum

    Public Sub EndEditUnitOk()
        ' One args object is shared by all pages, so once a page sets Cancel the loop stops and
        ' later pages get no ClosingProc.
        Dim args As New CancelEventArgs()
        For Each content As ProcItemSettingPage In m_pageContents
            ' A page in the exists or editing state asks for confirmation; choosing Cancel stops
            ' the whole OK, though pages before it have already run ClosingProc.
            If content.State = SettingState.exists Then
                If MessageDialog.ShowMessageDialog(View, _
                                                   MessageMgr.GetText("MessageWarnnProcItemExistError"), _
                                                   MessageMgr.GetText("FlowWarnTitle"), _
                                                   MessageBoxButtons.OKCancel, _
                                                   MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ElseIf content.State = SettingState.editing Then
                If MessageDialog.ShowMessageDialog(View, _
                                                   MessageMgr.GetText("MessageWarnnProcItemExistEditing"), _
                                                   MessageMgr.GetText("FlowWarnTitle"), _
                                                   MessageBoxButtons.OKCancel, _
                                                   MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If

            ' DialogResult is set before ClosingProc so the page sees the outcome while closing.
            content.DialogResult = Windows.Forms.DialogResult.OK
            content.ClosingProc(args)
            If args.Cancel Then Exit Sub
        Next

        ' The cast requires View to be a ProcItemForm.ProcItemForm, otherwise InvalidCastException
        ' is thrown.
        DirectCast(View, ProcItemForm.ProcItemForm).DialogResult = Windows.Forms.DialogResult.OK
        DirectCast(View, Form).Close()
        ' Unlike HideForm, View is not cleared here and still refers to the disposed form.
        DirectCast(View, Form).Dispose()
    End Sub

    Public Sub EndEditUnitCancel()
        Dim args As New CancelEventArgs()
        For Each content As ProcItemSettingPage In m_pageContents
            ' Cancelling asks no questions, but any page can still veto through args.Cancel.
            content.DialogResult = Windows.Forms.DialogResult.Cancel
            content.ClosingProc(args)
            If args.Cancel Then Exit Sub
        Next

        DirectCast(View, ProcItemForm.ProcItemForm).DialogResult = Windows.Forms.DialogResult.Cancel
        DirectCast(View, Form).Close()
        DirectCast(View, Form).Dispose()
    End Sub

    ''' <summary>
    ''' 現在の項目のタイトルを取得します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SetupUnitTitle() As String
        Get
            Dim title As String = ""
            ' A negative unit number gives "" without asking the model.
            If m_unitNo >= 0 Then
                title = m_model.GetUnitTitle(m_unitNo)
            End If
            Return title
        End Get
    End Property

    ''' <summary>
    ''' 現在の項目の識別子を取得します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SetupUnitItemIndet() As String
        Get
            Dim ident As String = ""
            If m_unitNo >= 0 Then
                ident = m_model.GetUnitItemIdent(m_unitNo)
            End If
            Return ident
        End Get
    End Property

    ''' <summary>
    ''' オートスクロールを行うかどうかを示す値を取得または設定します
    ''' </summary>
    Public Property AutoScroll() As Boolean
        Get
            Return m_autoScroll
        End Get
        Set(ByVal value As Boolean)
            m_autoScroll = value
            ' Pages that already exist get the value here; pages built later by
            ' InitializeSettingForm take the stored value.
            For Each content As ProcItemSettingPage In m_pageContents
                content.AutoScrollState = value
            Next
            RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)

        End Set
    End Property

    ''' <summary>
    ''' Integer holding Operation flags; assigning the current value raises no update.
    ''' </summary>
    Public Property OperationDisable() As Integer
        Get
            Return m_operationDisable
        End Get
        Set(ByVal value As Integer)
            If m_operationDisable = value Then Exit Property

            m_operationDisable = value
            RaiseUpdate(MainFormPresenter.UPDATE_TYPE.UnitProperryFrame)
        End Set
    End Property

    Public ReadOnly Property JumpDisabled() As Boolean
        Get
            ' A value of 6 (Cancel Or SelectTab) gives 6 And 4 = 4, so True; a value of 3 gives 0,
            ' so False.
            Return (OperationDisable And Operation.SelectTab) <> 0
        End Get
    End Property
End Class
