Imports System.Reflection
Imports AppFrameLib

''' <summary>
''' Hosts an older unit settings form. It loads the assembly named after the unit's item ident
''' plus "_UI", creates its NormalForm, sets three fields on it, and embeds it as a borderless
''' child that fills this view.
''' </summary>
Public Class OldStyleFormContainer
	Inherits AppFrameLib.ProcItemView

	Public Sub New(ByVal unitNo As Integer)
		InitializeComponent()

		Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
		Try

			Dim asmName As String = itemIdent + "_UI"
			Dim asm As Reflection.Assembly = Reflection.Assembly.Load(asmName)

			' An ident that starts with a digit has its namespace prefixed with "A", as ProcItem_UI's CreateNonstopForm finds it.
			Dim t As Type = asm.GetType(If(IsNumeric(itemIdent.Chars(0)), "A", "") + itemIdent + "_UI.NormalForm")
			Dim instance As Object = Activator.CreateInstance(t)
			m_child = CType(instance, Form)

			'3つのフィールドに値をセットする
			SetFieldByName(m_child, "unitNo", unitNo)
			SetFieldByName(m_child, "itemIdent", itemIdent)
			SetFieldByName(m_child, "textHandle", FZ_FormBase.FZ_FormBase.OpenTextData(itemIdent, 0))

			Me.Text = unitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
			' The container takes the child's size before the child's border is removed.
			Me.Size = m_child.Size
			Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

			m_child.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
			' A form must stop being top-level before it can be added to another control's
			' Controls.
			m_child.TopLevel = False
			m_child.Location = New System.Drawing.Point(0, 0)
			m_child.Dock = DockStyle.Fill
			Me.Controls.Add(m_child)
			' A form with no OK of its own (001, the output screens) gets an OK and a Cancel of this
			' window, in a strip below it.
			If m_child.Controls.Find("btnOK", True).Length = 0 Then
				Me.Padding = New Padding(0, 0, 0, 40)
				Me.Height += 40
				AddEndButton(DialogResult.OK, MessageManager.GetText(itemIdent, "OK"), 180)
				AddEndButton(DialogResult.Cancel, MessageManager.GetText(itemIdent, "Cancel"), 90)
			End If

		Catch ex As Exception
			Throw
		End Try

	End Sub

	''' <summary>
	''' A button at the bottom right, right pixels from the right edge, captioned by the unit's
	''' text data (the result's name where it has none): it sets the child's DialogResult and
	''' closes it, and m_child_FormClosed ends the edit.
	''' </summary>
	Private Sub AddEndButton(ByVal result As DialogResult, ByVal text As String, ByVal right As Integer)
		Dim button As New Button With {.Text = If(text = "", result.ToString(), text), .Size = New System.Drawing.Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
		button.Location = New System.Drawing.Point(Me.ClientSize.Width - right, Me.ClientSize.Height - 34)
		AddHandler button.Click, Sub()
									 m_child.DialogResult = result
									 m_child.Close()
								 End Sub
		Me.Controls.Add(button)
	End Sub

	Private Sub SetStaticFieldByName(ByVal asm As Assembly, ByVal className As String, ByVal fieldName As String, ByVal value As Object)
		Dim t As Type = asm.GetType(className)
		Dim fld As FieldInfo = t.GetField(fieldName, BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Public)
		fld.SetValue(Nothing, value)
	End Sub

	Private Sub SetFieldByName(ByVal instance As Object, ByVal fieldName As String, ByVal value As Object)
		Dim t As Type = instance.GetType
		' IgnoreCase lets "unitNo" match a field such as "UnitNo".
		Dim fld As FieldInfo = t.GetField(fieldName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.IgnoreCase Or BindingFlags.NonPublic)
		fld.SetValue(instance, value)
	End Sub

	''' <summary>
	''' True when the unit's "&lt;ident&gt;_UI" assembly can be loaded and holds a NormalForm.
	''' </summary>
	Public Shared Function HasNormalForm(ByVal unitNo As Integer) As Boolean
		Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
		Try
			Return Reflection.Assembly.Load(itemIdent + "_UI").GetType(If(IsNumeric(itemIdent.Chars(0)), "A", "") + itemIdent + "_UI.NormalForm") IsNot Nothing
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Case-insensitive, because the ident is upper-cased first. Only these three idents count
	''' as old style.
	''' </summary>
	Public Shared Function isOldStyle(ByVal unitNo As Integer) As Boolean
		Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo).ToUpper
		Select Case itemIdent
			Case "OUTPUTIO"
				Return True
			Case "OUTPUTPARALLELIO"
				Return True
			Case "OUTPUTSTRING"
				Return True
		End Select
		Return False
	End Function

	Private Sub OldStyleFormContainer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
		' Shown once this window exists: made visible before, a form that is not top-level raises
		' Shown (its controls take their unit data) before its own Load under Mono.
		If m_child IsNot Nothing Then m_child.Visible = True
	End Sub

	Private Sub m_child_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles m_child.FormClosed
		' Only OK commits the edit. Any other close, including the window's close box, cancels
		' it.
		If m_child.DialogResult = DialogResult.OK Then
			Presenter.EndEditUnitOk()
		Else
			Presenter.EndEditUnitCancel()
		End If
	End Sub

	Private ReadOnly Property Presenter() As UnitPropertyPresenter2
		Get
			Return CType(m_presenter, UnitPropertyPresenter2)
		End Get
	End Property

	Private WithEvents m_child As Form = Nothing

	Private Sub m_child_StyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_child.StyleChanged
		' Keeps the child borderless if it changes its own style, so it stays embedded.
		If m_child.FormBorderStyle <> System.Windows.Forms.FormBorderStyle.None Then
			m_child.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		End If
	End Sub

End Class
