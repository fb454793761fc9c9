Imports System

''' <summary>
''' Sceneクラス
''' </summary>
''' <remarks></remarks>
Public Class Scene
   Private m_sceneNo As Integer '画面番号
   Private m_title As String = "" 'Scene表示タイトル

	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <param name="sceneNo"></param>
	''' <remarks></remarks>
   Public Sub New(ByVal sceneNo As Integer)
      m_sceneNo = sceneNo
      ' The title is fetched only here, so this object keeps the title read at construction.
      m_title = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(m_sceneNo)
   End Sub

	''' <summary>
	''' Scene番号
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
   Public ReadOnly Property SceneNo() As Integer
      Get
         Return m_sceneNo
      End Get
   End Property

	''' <summary>
	''' Scene番号とタイトル
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
   Public ReadOnly Property SceneTitleWithNo() As String
      Get
         ' Example: scene 3 titled "Main" gives "3.Main".
         Return m_sceneNo.ToString() & "." & m_title
      End Get
   End Property

	''' <summary>
	''' Sceneタイトル
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
   Public ReadOnly Property SceneTitle() As String
      Get
         Return m_title
      End Get
   End Property

	''' <summary>
	''' Scene番号とタイトルを表示します
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
   Public Overrides Function ToString() As String
      Return SceneTitleWithNo
   End Function

	''' <summary>
	''' 等価性を比較します
	''' </summary>
	''' <param name="obj"></param>
	''' <returns></returns>
	''' <remarks></remarks>
   Public Overrides Function Equals(ByVal obj As Object) As Boolean
      ' Equality uses only the scene number. Titles are ignored, and a non-Scene or Nothing gives
      ' False.
      If Not (TypeOf obj Is Scene) Then
         Return False
      End If

      Return Me.m_sceneNo = DirectCast(obj, Scene).SceneNo
   End Function

	''' <summary>
	''' 等価比較演算子
	''' </summary>
	''' <param name="c1"></param>
	''' <param name="c2"></param>
	''' <returns></returns>
	''' <remarks></remarks>
   Public Shared Operator =(ByVal c1 As Scene, ByVal c2 As Scene) As Boolean
      ' Neither operand may be Nothing, because SceneNo is read from both. Equals, by contrast,
      ' returns False for Nothing.
      Return c1.SceneNo = c2.SceneNo
   End Operator

	''' <summary>
	''' 不等価比較演算子
	''' </summary>
	''' <param name="c1"></param>
	''' <param name="c2"></param>
	''' <returns></returns>
	''' <remarks></remarks>
   Public Shared Operator <>(ByVal c1 As Scene, ByVal c2 As Scene) As Boolean
      Return c1.SceneNo <> c2.SceneNo
   End Operator
End Class
