''' <summary>
''' Constants shared by the editor's forms.
''' </summary>
Public Class ComConst

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Which scenes FZ_PanDAForm.GetSceneTitle(mode, titles) lists: all, those with content or the
    ''' empty ones.
    ''' </summary>
    Public Enum enumSceneSelect
        All = 0
        Ground = 1
        EmptyOnly = 2
    End Enum

End Class
