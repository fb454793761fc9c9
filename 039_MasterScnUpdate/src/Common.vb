' Holds the shared settings for updating the master scene. They cover where default scenes live,
' the system-data identifiers for reading and saving macros, and the marker text that shows a
' macro initializes scenes.
Imports FZ_FormBase

Module Common

#Region " 定数宣言部 "
    ' コアRAにコピーするデフォルトシーンの格納パス
    Public Const DEFAULT_PATH As String = "DefaultData"
    ' シーン名
    Public Const DEFAULT_FILENAME As String = "Default"


    ' システムデータIdent
    Public Const SYSDATA_IDENT As String = "Macro_IO"

    ' システムデータImportディレクトリIdent
    Public Const DIR_IDENT As String = "DefaultScene_Dir$"

    ' システムデータImportファイル数Ident
    Public Const COUNT_IDENT As String = "DefaultScene_Count&"

    ' システムデータImportファイル名Ident
    Public Const FILENAME_IDENT As String = "DefaultScene_FileName$"

    'マスタシーンを初期化するマクロファイル名
    Public Const FZ_IOMACRO As String = "FZ-IoMacroTemplate.mcr"

    'マスタシーン初期化検知用の文字列定義
    Public Const MACRO_CHECK As String = "*SceneInitialize"

    ''' <summary>
    ''' Same file name that CheckMacro uses as a temporary macro dump inside the core RA path.
    ''' </summary>
    Public Const MACRO_CHK_CODE As String = "MacroCodeCheck.mcr"
#End Region

End Module
