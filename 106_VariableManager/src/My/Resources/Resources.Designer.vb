Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VariableManager.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_error", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  &lt;root&gt;
        '''    &lt;node content=&quot;&quot; /&gt;
        '''    &lt;node content=&quot;ProcItem&quot;&gt;
        '''      &lt;node content=&quot;~INIT&quot;/&gt;
        '''      &lt;node content=&quot;Main&quot; loopMain=&quot;true&quot;&gt;
        '''        &lt;node content=&quot;call_subProc&quot; unit=&quot;subProc&quot;/&gt;
        '''        &lt;node content=&quot;if&quot;/&gt;
        '''        &lt;node content=&quot;elseif&quot;/&gt;
        '''        &lt;node content=&quot;switch&quot;/&gt;
        '''        &lt;node content=&quot;for&quot;/&gt;
        '''        &lt;node content=&quot;while&quot;/&gt;
        '''        &lt;node content=&quot;dowhile&quot;/&gt;
        '''        &lt;node content=&quot;timer&quot;/&gt;
        '''      &lt;/node&gt;
        '''    &lt;/node&gt;
        '''  &lt;/root&gt;  に類似した、ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property Default_Define() As String
            Get
                Return ResourceManager.GetString("Default_Define", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  &lt;root&gt;
        '''    &lt;UNIT id=&apos;{BF7046BF-3F2D-4192-ACC5-D70520D0CC54}&apos;&gt;
        '''      &lt;Paramater id=&apos;name&apos;&gt;
        '''        &lt;Ident&gt;name&lt;/Ident&gt;
        '''        &lt;DefaultValue&gt;DefaultUnit&lt;/DefaultValue&gt;
        '''        &lt;DataType length=&quot;64&quot;&gt;STRING_0&lt;/DataType&gt;
        '''      &lt;/Paramater&gt;
        '''      &lt;Paramater id=&apos;procItem&apos;&gt;
        '''        &lt;Ident&gt;procItem&lt;/Ident&gt;
        '''        &lt;DefaultValue&gt;ProcItem&lt;/DefaultValue&gt;
        '''        &lt;DataType&gt;OBJECT&lt;/DataType&gt;
        '''      &lt;/Paramater&gt;
        '''    &lt;/UNIT&gt;
        '''    &lt;UNIT id=&apos;{BF50F248-D0DB-40e9-8816-EAA56A07804D}&apos;&gt;
        '''      &lt;Paramater id=&apos;SceneOutputType&apos;&gt;
        '''        &lt;Ident&gt;SceneOutputType&lt;/Ident&gt;
        '''        &lt;DefaultValue&gt;ADD&lt;/DefaultValue&gt;
        '''        &lt;DataType&gt;STR [全文字列を検索]</summary>
        Friend ReadOnly Property Default_IXVANOR() As String
            Get
                Return ResourceManager.GetString("Default_IXVANOR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  &lt;root&gt;
        '''    &lt;UNIT id=&apos;{BF7046BF-3F2D-4192-ACC5-D70520D0CC54}&apos;&gt;
        '''    &lt;/UNIT&gt;
        '''    &lt;UNIT id=&apos;{BF50F248-D0DB-40e9-8816-EAA56A07804D}&apos;&gt;
        '''    &lt;/UNIT&gt;
        '''  &lt;/root&gt;  に類似した、ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property Default_IXVANOR_NoUnitData() As String
            Get
                Return ResourceManager.GetString("Default_IXVANOR_NoUnitData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Filter2HS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Filter2HS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("info", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property question_005() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("question_005", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Warning", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
