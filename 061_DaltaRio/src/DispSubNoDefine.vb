Imports System

''' <summary>
''' Pairs a sub number with its display text. ToString returns only the text, so a list control
''' shows the text while SubNo carries the value.
''' </summary>
Public Class DispSubNoDefine
    Private m_text As String = "" '表示テキスト
    Private m_subNo As Integer = -1	'サブ番号

	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <param name="subNo"></param>
	''' <param name="txt"></param>
	''' <remarks></remarks>
    Public Sub New(ByVal subNo As Integer, ByVal txt As String)
        m_text = txt
        m_subNo = subNo
    End Sub

	''' <summary>
	''' サブ番号
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
    Public ReadOnly Property SubNo() As Integer
        Get
            Return m_subNo
        End Get
    End Property

	''' <summary>
	''' 表示テキストを返します
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
    Public Overrides Function ToString() As String
        Return m_text
    End Function
End Class
