' Holds the byte size and codepage of a string output setting as read-only values fixed at
' construction.
Option Explicit On
Option Strict On

''' <summary>
''' プロパティ作成時にキャストする手間を省くため、クラスを分ける
''' </summary>
Public Class StringConfig
  Inherits IOCommonConfig

#Region "定数定義"

#End Region

#Region "インスタンス変数定義"

  ''' <summary>
  ''' 文字列設定データのサイズ
  ''' </summary>
  Private m_intSize As Integer

  ''' <summary>
  ''' コードページ
  ''' </summary>
  Private m_intCodePage As Integer

#End Region

#Region "コンストラクタ定義"

  ''' <summary>
  ''' No range check is made; OutputIOData uses Size as the string's data size and writes both
  ''' values into the STR setting string.
  ''' </summary>
  Sub New(ByVal size As Integer, ByVal codePage As Integer)
    Me.m_intSize = size
    Me.m_intCodePage = codePage
  End Sub

#End Region

#Region "プロパティ定義"

  ''' <summary>
  ''' サイズのプロパティ
  ''' </summary>
  Public ReadOnly Property Size() As Integer
    Get
      Return Me.m_intSize
    End Get
  End Property

  ''' <summary>
  ''' コードページのプロパティ
  ''' </summary>
  Public ReadOnly Property CodePage() As Integer
    Get
      Return Me.m_intCodePage
    End Get
  End Property

#End Region

End Class
