' Holds one line of measurement display text, an integer judgement code used to colour the line,
' and a line-break flag.
Option Explicit On
Option Strict On

#Region "測定用テキストライン構造体"
Public Structure MeasureDispTLine
  Public message As String    'メッセージ
  Public judge As Integer     'メッセージ判断(ライン色分けの為)
  Public newLine As Boolean   '改行フラグ(ANect用)

  Public Sub New(ByVal messageText As String, ByVal messageJudge As Integer, ByVal newLine As Boolean)
    Me.message = messageText
    Me.judge = messageJudge
    Me.newLine = newLine
  End Sub
End Structure
#End Region
