' Defines shared enums, small data holders and lookup tables that convert between list indexes and
' image or channel-offset values for the camera image screens. Each manager class keeps parallel
' arrays read at the same position, so one index yields a value, a display name and, for output
' images, a process name. The offset and output-image managers pass every name key through
' NormalForm.GetText once in their constructors, so later name lookups return the translated text.
' In both image managers an input pattern of 1 turns the full-light entry at index 4 into value 24
' instead of 20.
Option Strict On
Option Explicit On

''' <summary>
''' Immutable pairing of a camera number with its name; both are set only by the constructor.
''' </summary>
Public Class clsCameraNo
    Private m_no As Integer
    Private m_name As String = ""

    Public ReadOnly Property No() As Integer
        Get
            Return Me.m_no
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return Me.m_name
        End Get
    End Property

    Public Sub New(ByVal no As Integer, ByVal name As String)
        Me.m_no = no
        Me.m_name = name
    End Sub

End Class
Public Class ImageWindowSettingInfo
	''' <summary>
	''' Holds ten members, IMAGE_1 through IMAGE_9 then IMAGE_MAIN, numbered 0 to 9.
	''' </summary>
	Enum ImageWindowNo
		IMAGE_1
		IMAGE_2
		IMAGE_3
		IMAGE_4
		IMAGE_5
		IMAGE_6
		IMAGE_7
		IMAGE_8
		IMAGE_9
		IMAGE_MAIN
	End Enum
	Private m_location As Point
	Public Property Location() As Point
		Get
			Return m_location
		End Get
		Set(ByVal Value As Point)
			m_location = Value
		End Set
	End Property
	Private m_size As Size
	Public Property Size() As Size
		Get
			Return m_size
		End Get
		Set(ByVal Value As Size)
			m_size = Value
		End Set
	End Property

	Sub New(ByVal location As Point, ByVal size As Size)
		MyBase.New()
		Me.Location = location
		Me.Size = size
	End Sub


End Class
Public Class TypeCommonMacro
    Enum FilterTabNo
        SHAPE_1_INDEX
        SHAPE_2_INDEX
        SHAPE_3_INDEX
        TEXTURE_INDEX
        FULLLIGHT_INDEX
    End Enum
    Enum NormalTabNo
        CAMERA_SET_INDEX
        LIGHT_SET_INDEX
        FILTER_INDEX
        OUTIMAGE_SET_INDEX
        WHITEBALANCE_INDEX
        CALIBRATION_INDEX
        FOCUS_INDEX
        CAMERASELECT_INDEX
    End Enum
    ''' <summary>
    ''' IN_IMAGE_5 and IN_IMAGE_FULLLIGHT4 share value 20, so value 20 alone cannot tell them apart;
    ''' the managers below use the input pattern to decide.
    ''' </summary>
    Enum ImageNo
        IN_IMAGE_1 = 16
        IN_IMAGE_2 = 17
        IN_IMAGE_3 = 18
        IN_IMAGE_4 = 19
        IN_IMAGE_5 = 20
        IN_IMAGE_6 = 21
        IN_IMAGE_7 = 22
        IN_IMAGE_8 = 23
        IN_IMAGE_FULLLIGHT4 = 20
        IN_IMAGE_FULLLIGHT8 = 24
        OUT_IMAGE_SAHPE_1 = 1
        OUT_IMAGE_SAHPE_2 = 2
        OUT_IMAGE_SAHPE_3 = 3
        OUT_IMAGE_TEXTURE = 4
        OUT_IMAGE_GRADX = 5
        OUT_IMAGE_GRADY = 6
    End Enum
    Enum ViewModeKind
        IMAGE_LIST
        FILTER_LIST
        INDIVIDUAL
    End Enum
    Enum ImageInputPattern
        PATTERN_4
        PATTERN_8
    End Enum
    Enum DispImageKind
        IMAGE_LIST_4        '分割入力座標系表示(4枚単位)
        IMAGE_LIST_8        '分割入力座標系表示(8枚単位)
        FILTER_LIST         'フィルタ座標系表示
        INDIVIDUAL          '個別
        FILTER_SET_SHAPE
        FILTER_SET_TEXTURE
        FILTER_SET_FULLLIGHT
        OUTIMAGE_SET
        WHITEBALANCE
        CALIBRATION
        CAMERASELECT
        LENS_SET                'add 2011.8.16
    End Enum
End Class

Public Class TypeOffsetManager
    ''' <summary>
    ''' Index and offset are related by offset = 8 - index, so index 0 gives 8, index 8 gives 0 and
    ''' index 16 gives -8; name_table uses the same 17 positions.
    ''' </summary>
    Private s_table() As Double = New Double() {8, 7, 6, 5, 4, 3, 2, 1, 0, -1, -2, -3, -4, -5, -6, -7, -8}
    Private name_table() As String = New String() {"channelOffset00", "channelOffset01", "channelOffset02", _
                                                   "channelOffset03", "channelOffset04", "channelOffset05", _
                                                   "channelOffset06", "channelOffset07", "channelOffset08", _
                                                   "channelOffset09", "channelOffset10", "channelOffset11", _
                                                   "channelOffset12", "channelOffset13", "channelOffset14", _
                                                   "channelOffset15", "channelOffset16"}
    ''' <summary>
    ''' Replaces each key in place with the form's text for it, so calling this twice on one object
    ''' would look up already-translated strings.
    ''' </summary>
    Public Sub New(ByVal form As NormalForm)
        Dim str As String = ""

        For i As Integer = 0 To name_table.Length - 1
            str = name_table(i)
            name_table(i) = form.GetText(str)
        Next
    End Sub
    ''' <summary>
    ''' CInt rounds a fractional index to the nearest integer, with halves going to the even one,
    ''' and an index outside 0 to 16 throws.
    ''' </summary>
    Public Function GetValueFromIndex(ByVal index As Double) As Double
        Return s_table(CInt(index))
    End Function
    ''' <summary>
    ''' Uses exact Double equality, so 3 returns 5 while 2.5 matches nothing and returns -1.
    ''' </summary>
    Public Function GetIndexFromValue(ByVal value As Double) As Integer
        For index As Integer = 0 To s_table.Length - 1
            If s_table(index) = value Then Return index
        Next
        Return -1
    End Function
    Public Function GetImageNameFromIndex(ByVal index As Double) As String
        Return name_table(CInt(index))
    End Function
End Class
Public Class TypeViewImageManager
    ''' <summary>
    ''' Positions 0 to 3 hold output values 1 to 4, position 4 the full-light value 20, and
    ''' positions 5 to 12 the input images 16 to 23, so 20 appears at both 4 and 9.
    ''' </summary>
    Private Shared s_table() As Integer = New Integer() {1, 2, 3, 4, 20, 16, 17, 18, 19, 20, 21, 22, 23}
    ''' <summary>
    ''' For example index 4 gives 24 when inputPattern is 1 and 20 otherwise, while index 9 always
    ''' gives 20 from the table.
    ''' </summary>
    Public Shared Function GetValueFromIndex(ByVal index As Double, ByVal inputPattern As Double) As Integer
        If index = 4 And inputPattern = 1 Then
            Return CInt(TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8)
        Else
            Return s_table(CInt(index))
        End If
    End Function
    Public Shared Function GetIndexFromValue(ByVal value As Double, ByVal inputPattern As Double) As Integer
        ' Values 20 and 24 never reach the search loop: 24 gives 4 when inputPattern is 1; 20 gives
        ' 9 when inputPattern is 1 and 4 when it is 0.
        If value = CInt(TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8) Then
            ' If inputPattern is anything other than 1, value 24 skips the search and ends at -1.
            If inputPattern = 1 Then Return CInt(TypeCommonMacro.FilterTabNo.FULLLIGHT_INDEX)
        ElseIf value = CInt(TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT4) Then
            If inputPattern = 1 Then Return 9
            If inputPattern = 0 Then Return CInt(TypeCommonMacro.FilterTabNo.FULLLIGHT_INDEX)
        Else
            ' Ordinary values take the first matching position, so 17 gives 6 and 1 gives 0.
            For index As Integer = 0 To s_table.Length - 1
                If s_table(index) = value Then Return index
            Next
        End If
        Return -1
    End Function
End Class

Public Class TypeOutImageManager
    ''' <summary>
    ''' Same first five entries as the view table, all output images.
    ''' </summary>
    Private s_table() As Integer = New Integer() {1, 2, 3, 4, 20}
    Private extern_process_table() As String = New String() {"processShape1", "processShape2", "processShape3", "processTexture", "fullLighting"}
    Private name_table() As String = New String() {"imageShape1", "imageShape2", "imageShape3", "imageTexture", "imageFullLight"}
    ''' <summary>
    ''' Equals the length of each of the three tables; nothing keeps it in step if a table changes.
    ''' </summary>
    Public numIndex As Integer = 5

    Public Sub New(ByVal form As NormalForm)
        Dim str As String = ""

        For i As Integer = 0 To name_table.Length - 1
            str = name_table(i)
            name_table(i) = form.GetText(str)
        Next
    End Sub

    Public Function GetValueFromIndex(ByVal index As Double, ByVal inputPattern As Double) As Integer
        If index = 4 And inputPattern = 1 Then
            Return CInt(TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8)
        Else
            Return s_table(CInt(index))
        End If
    End Function
    ''' <summary>
    ''' Unlike the view manager, value 20 is not special here and always reaches the search,
    ''' returning 4 whatever the pattern.
    ''' </summary>
    Public Function GetIndexFromValue(ByVal value As Double, ByVal inputPattern As Double) As Integer
        If value = CInt(TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8) Then
            ' Value 24 with inputPattern other than 1 returns -1.
            If inputPattern = 1 Then Return CInt(TypeCommonMacro.FilterTabNo.FULLLIGHT_INDEX)
        Else
            For index As Integer = 0 To s_table.Length - 1
                If s_table(index) = value Then Return index
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Uses the same index as name_table, so index 3 pairs processTexture with the translated
    ''' imageTexture text.
    ''' </summary>
    Public Function GetExternFromIndex(ByVal index As Double) As String
        Return extern_process_table(CInt(index))
    End Function
    Public Function GetImageNameFromIndex(ByVal index As Double) As String
        Return name_table(CInt(index))
    End Function
End Class
