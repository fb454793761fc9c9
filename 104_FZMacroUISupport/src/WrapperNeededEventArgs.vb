''' <summary>
''' TextBoxWrapperNeededのイベントデータを表します。
''' </summary>
Public Class WrapperNeededEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' TextBoxWrapperの対象となるコントロールを取得します。
    ''' </summary>
    Public Property TargetControl As Control
        Get
            Return m_targetControl
        End Get
        Private Set(value As Control)

            m_targetControl = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for TargetControl, written only through the private setter, which is called
    ''' from the constructor, so handlers can read the target but not replace it.
    ''' </summary>
    Private m_targetControl As Control


    ''' <summary>
    ''' TextBoxWrapperを取得または設定します。
    ''' </summary>
    Public Property Wrapper As ITextBoxWrapper
        Get
            Return m_wrapper
        End Get
        Set(value As ITextBoxWrapper)
            m_wrapper = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Wrapper, which stays Nothing unless a handler assigns a wrapper through
    ''' the public setter.
    ''' </summary>
    Private m_wrapper As ITextBoxWrapper

    ''' <summary>
    ''' TargetControlを設定してWrapperNeededEventArgsクラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New(targetControl As Control)
        ' Assigns through the property so the private setter is the only path that writes
        ' m_targetControl.
        Me.TargetControl = targetControl
    End Sub

End Class
