Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of Resources.resx. Only the images the program draws or changes are in it; one
    '''  that is only shown (tool bar and menu icons) reads as Nothing.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DaltaRio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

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
                Return CType(ResourceManager.GetObject("_error", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AA_list() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AA_list", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property action_add_16xLG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("action_add_16xLG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AddClause_16x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AddClause_16x", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AddFolder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AddFolder", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AddFolder2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AddFolder2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Base() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Base", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnEdit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnEdit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnMoveDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnMoveDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnMoveUp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnMoveUp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnSaveAsTemplate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnSaveAsTemplate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnSwitch1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnSwitch1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnUnitDisable() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnUnitDisable", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ClassDiagram() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ClassDiagram", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close_18_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close_18_Black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close_18_White() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close_18_White", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Control_MenuStrip() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Control_MenuStrip", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CopyHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CopyHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dock_18_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Dock_18_Black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dock_18_White() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Dock_18_White", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditTableHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditTableHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Figure() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Figure", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Filter2HS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Filter2HS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FreeBlock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FreeBlock", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Information", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InsertClause_10553_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InsertClause_10553_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loadType3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loadType3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loadType4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loadType4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property memError() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("memError", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Min_18_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Min_18_Black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Min_18_White() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Min_18_White", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("openHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PasteHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PasteHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pin_18_Black_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pin_18_Black_Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pin_18_Black_Through() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pin_18_Black_Through", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pin_18_White_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pin_18_White_Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pin_18_White_Through() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pin_18_White_Through", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property question_005() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question_005", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property regImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("regImage", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SceneAndImage1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SceneAndImage1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SceneData() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SceneData", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Select0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Select0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unDock_18_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unDock_18_Black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unDock_18_White() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unDock_18_White", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Unlock_16x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Unlock_16x", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Validate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Validate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Visible_16x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Visible_16x", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Warning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Warning", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Webcontrol_Multiview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Webcontrol_Multiview", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoom_In() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zoom_In", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoom_Out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zoom_Out", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
