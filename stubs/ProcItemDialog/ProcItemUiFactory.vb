' Stand-in for the SDK's ProcItemDialog.ProcItemUiFactory: builds a unit's setting screen from its item's SETTINGUI definition
' (VariableManager.UiDefinitions: XML\<ident>_IXVANOR.xml or the default). VariableManager itself uses this library, so it is
' reached at run time by name.
Imports System.Reflection

Partial Public Class ProcItemUiFactory

    ''' <summary>The SETTINGUI node (a VariableManager.XmlNodeInfo) of the unit's item.</summary>
    Public Shared Function CreateProcItemUiInfo(ByVal unitNo As Integer) As Object
        Return CallVariableManager("UiDefinitions", "GetDefine", FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo), "IXVANOR", "SETTINGUI")
    End Function

    ''' <summary>The page a child node of SETTINGUI describes (attribute type), or Nothing for a type not served here.</summary>
    Public Shared Function CreateProcItemSettingPage(ByVal node As Object, ByVal unitNo As Integer) As ProcItemSettingPage
        If node Is Nothing Then Return Nothing
        Select Case CStr(node.GetAttribute("type")).ToLowerInvariant()
            Case "procitemdialog.paramlistpage"
                Return New ParamListPage(node, unitNo)
        End Select
        Return Nothing
    End Function

    ''' <summary>Calls a shared method of a VariableManager class (e.g. "UiDefinitions", "Control.VariableFormFactory").</summary>
    Friend Shared Function CallVariableManager(ByVal className As String, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = Type.GetType("VariableManager." & className & ", VariableManager", True)
        Return t.InvokeMember(method, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, args)
    End Function
End Class
