''' <summary>
''' Holds shared names and layout sizes for flow units, plus helpers used while building and drawing
''' the flow. The helpers pick background colors by nesting level, read lists with -1 as the empty
''' result, and walk folder ancestry through SeniorFolderNo. They also shorten titles to a display
''' width in which wide characters count double. A rubber-band selection frame is kept as four
''' 1-pixel labels in module-level arrays, so only one frame exists at a time. MakeFrame must run
''' before ResizeFrame, and RemoveFrame ends the frame.
''' </summary>
Module Common
    Public Const SETTING_FILE As String = "BranchInfo.ini"
    Public Const FOLDER_DLL As String = "Folder_MS.dll"
    Public Const PARALLELIZE As String = "Parallelize"
    Public Const PARALLELIZE_ED As String = "ParallelizeEnd"
    Public Const PARALLELIZE_TASK As String = "ParallelizeTask"
    Public Const FOLDER As String = "Folder"
    Public Const FOLDER_ST As String = "FolderStart"
    Public Const FOLDER_ED As String = "FolderEnd"
    Public Const LOOP_ST As String = "Loop"
    Public Const LOOP_ED As String = "LoopEnd"
    Public Const LOOP_EXIT As String = "LoopExit"
    Public Const IF_ST As String = "If"
    Public Const IF_ED As String = "IfEnd"
    Public Const IF_ELSE As String = "IfElse"
    Public Const MEASURE_ED As String = "End"
    Public Const ICON_NAME_OK As String = "OK"
    Public Const ICON_NAME_NG As String = "NG"
    Public Const EXPAND_IDENT As String = "expand"
    Public Const EXPAND_IDENT_NO As Integer = 1
    Public Const UNIT_WIDTH As Integer = 160
    Public Const UNIT_HEIGHT As Integer = 26
    Public Const BRANCH_HEIGHT As Integer = 40
    Public Const BRANCH_FIX As Integer = 8
    Public Const UNIT_SEPARATOR As Integer = 20
    Public Const UNIT_HEIGHT_FIX As Integer = 10
    Public Const UNIT_AREA_WIDTH As Integer = 180
    Public Const UNIT_LAYER_HEIGHT As Integer = 46
    Public Const PIC_MAX_HEIGHT As Integer = 2000
    Public Const REDUCE_SIZE As Integer = 200
    Public Const RETURN_LINE_SIZE As Integer = 1
    Public Const NORMAL_LINE_SIZE As Integer = 2
    Public Const CURSOR_SIZE As Integer = 8
    Public Const FONT_SIZE As Integer = 9
    Public Const MAX_FOLDER_LEVEL As Integer = 10
    Public Const MAX_UNIT_COUNT As Integer = 10000
    Public Const MAX_MOVE_UNIT As Integer = 150
    Public Const CONFIRM_CANCEL As Integer = 2
    Public Const CONFIRM_YES As Integer = 6
    Public Const EDGE_DIST As Integer = 10
    Public Const ICON_NAME_DISABLE As String = "Disable"
    Public Const ICON_OTHER_ITEMKIND As Integer = 7

    Public Enum EXPEND_FLG
        SET_OFF
        SET_ON
    End Enum

    Public Enum SCROLL_TYPE
        SCROLL_H
        SCROLL_V
    End Enum

    ''' <summary>
    ''' Edge labels shared by MakeFrame, ResizeFrame and RemoveFrame; index 0 is the top/left edge
    ''' and index 1 is the bottom/right edge.
    ''' </summary>
    Private hLine(2) As Label
    Private vLine(2) As Label

    ''' <summary>
    ''' Each level darkens two channels by 15. Level 2 gives (0,170,225), or (225,170,150) for
    ''' parallel units. The green channel stays non-negative only up to level 13; past that
    ''' Color.FromArgb throws ArgumentException.
    ''' </summary>
    Function GetBackGroundColor(ByVal unitLevel As Integer, Optional ByVal isParallelize As Boolean = False) As Color
        If isParallelize Then
            Return Color.FromArgb(255 - unitLevel * 15, 200 - unitLevel * 15, 150)
        End If
        Return Color.FromArgb(0, 200 - unitLevel * 15, 255 - unitLevel * 15)
    End Function

    ''' <summary>
    ''' Returns -1 for an empty list, so a stored -1 can't be told apart from an empty list.
    ''' </summary>
    Function GetLastItemOfList(ByVal list As List(Of Integer)) As Integer
        If list.Count > 0 Then
            Return list(list.Count - 1)
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Returns -1 for an empty list; otherwise it scans every item for the smallest.
    ''' </summary>
    Function GetMinValueOfList(ByVal list As List(Of Integer)) As Integer
        If list.Count <= 0 Then
            Return -1
        End If

        Dim minValue As Integer = 100000
        For Each item As Integer In list
            If item < minValue Then
                minValue = item
            End If
        Next
        Return minValue
    End Function

    ''' <summary>
    ''' Climbs unitLevel steps up the SeniorFolderNo chain, starting at the unit's own number, and
    ''' indexes UnitList by unit number, so list positions must match UnitNo. Example: unit 7 at
    ''' level 2 with senior folder 4, whose senior folder is 1: unitLevel 2 returns 1, and unitLevel
    ''' 0 returns 7. A request deeper than the unit's level returns -1.
    ''' </summary>
    Function GetSpecifyLvlFolderNo(ByRef UnitList As List(Of Unit_Base), ByVal unit As Unit_Base, ByVal unitLevel As Integer) As Integer
        If unitLevel > unit.UnitLevel Then
            Return -1
        End If

        Dim folderUnit As Unit_Base
        Dim folderNo As Integer = unit.UnitNo
        For i As Integer = 0 To unitLevel - 1
            folderUnit = UnitList(folderNo)
            folderNo = folderUnit.SeniorFolderNo
        Next
        Return folderNo
    End Function

    ''' <summary>
    ''' Shortens text to a display width. If the whole string fits, it comes back unchanged.
    ''' Otherwise ellipsisLen is held back for "..." and characters are taken while they fit.
    ''' Example: width 18 with ellipsis 3 leaves 15, so a 20-character ASCII string becomes its
    ''' first 15 characters plus "...".
    ''' </summary>
    Function GetSeparateSubString(ByVal mOrigianlString As String, ByVal subStringCharNumber As Integer, ByVal ellipsisLen As Integer) As String
        Dim maxLen As Integer
        Dim subString As String
        Dim result As String = ""
        Dim isLastChar As Boolean
        Dim originalString As String = mOrigianlString
        maxLen = subStringCharNumber
        Dim byteCount As Integer = 0
        subString = ""
        isLastChar = False

        If GetStringBytesLen(originalString) <= maxLen Then
            result = originalString
        Else
            maxLen = maxLen - ellipsisLen
            Dim index As Integer = 0
            Dim charLen As Integer
            Dim oneChar As String
            For index = 0 To originalString.Length - 1
                oneChar = originalString.Substring(index, 1)
                charLen = GetStringBytesLen(oneChar)
                If charLen = 1 Then
                    byteCount = byteCount + 1
                    subString &= oneChar
                    If byteCount = maxLen Then
                        If index = originalString.Length - 1 Then
                            isLastChar = True
                        End If
                        Exit For
                    End If
                ElseIf charLen > 1 Then
                    byteCount = byteCount + 2
                    ' A wide character that would overshoot the budget by one is dropped instead
                    ' of being cut in half.
                    If byteCount > maxLen Then
                        Exit For
                    End If
                    If byteCount = maxLen Then
                        If index = originalString.Length - 1 Then
                            isLastChar = True
                        End If
                        subString &= oneChar
                        Exit For
                    End If
                    subString &= oneChar
                End If
            Next
            result = subString
            ' index equals Length only when the loop ran to the end without Exit For. isLastChar
            ' marks the budget being met exactly at the final character. In both cases nothing was
            ' cut, so no ellipsis is added.
            If Not isLastChar And Not (index = originalString.Length) Then
                result &= "..."
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Counts display width: characters above code 255, such as full-width Japanese, count 2 and
    ''' all others 1. "ab漢" gives 4.
    ''' </summary>
    Private Function GetStringBytesLen(ByVal str As String) As Integer
        Dim chars As Char()
        Dim byteLen As Integer = 0
        chars = str.ToCharArray()
        For i As Integer = 0 To chars.Length - 1
            If AscW(chars(i)) > 255 Then
                byteLen = byteLen + 2
            Else
                byteLen = byteLen + 1
            End If
        Next
        Return byteLen
    End Function

    ''' <summary>
    ''' Lays out four zero-length, 1-pixel-thick labels at the container origin and raises them
    ''' above the unit drawings; ResizeFrame later gives them length and position.
    ''' </summary>
    Sub MakeFrame(ByVal Container As Panel)

        hLine(0) = New Label
        hLine(1) = New Label
        vLine(0) = New Label
        vLine(1) = New Label

        hLine(0).Size = New Size(0, 1)
        hLine(1).Size = New Size(0, 1)
        vLine(0).Size = New Size(1, 0)
        vLine(1).Size = New Size(1, 0)

        hLine(0).BackColor = Color.RosyBrown
        hLine(1).BackColor = Color.RosyBrown
        vLine(0).BackColor = Color.RosyBrown
        vLine(1).BackColor = Color.RosyBrown

        hLine(0).Location = New Point(0, 0)
        hLine(1).Location = New Point(0, 0)
        vLine(0).Location = New Point(0, 0)
        vLine(1).Location = New Point(0, 0)

        Container.Controls.Add(hLine(0))
        Container.Controls.Add(hLine(1))
        Container.Controls.Add(vLine(0))
        Container.Controls.Add(vLine(1))

        hLine(0).Visible = True
        hLine(1).Visible = True
        vLine(0).Visible = True
        vLine(1).Visible = True
        hLine(0).BringToFront()
        hLine(1).BringToFront()
        vLine(0).BringToFront()
        vLine(1).BringToFront()
    End Sub

    ''' <summary>
    ''' Normalises the drag start and current points into min and max corners, so dragging in any
    ''' direction works. Example: stpt (50,40) and nowpt (20,90) give min (20,40) and max (50,90).
    ''' The top and bottom edges are then 30 wide at y 40 and y 90, and the left and right edges are
    ''' 50 high at x 20 and x 50.
    ''' </summary>
    Sub ResizeFrame(ByVal stpt As Point, ByVal nowpt As Point)
        Dim minpt As New Point(0, 0)    'On the way,arrange the minimum dot to select units
        If nowpt.X < stpt.X Then
            minpt.X = nowpt.X
        Else
            minpt.X = stpt.X
        End If
        If nowpt.Y < stpt.Y Then
            minpt.Y = nowpt.Y
        Else
            minpt.Y = stpt.Y
        End If

        Dim maxpt As New Point(0, 0)    'On the way,arrange the maximum dot to select units
        If nowpt.X > stpt.X Then
            maxpt.X = nowpt.X
        Else
            maxpt.X = stpt.X
        End If
        If nowpt.Y > stpt.Y Then
            maxpt.Y = nowpt.Y
        Else
            maxpt.Y = stpt.Y
        End If

        'resize a fream
        hLine(0).Location = minpt
        hLine(0).Width = maxpt.X - minpt.X
        hLine(1).Location = New Point(minpt.X, maxpt.Y)
        hLine(1).Width = maxpt.X - minpt.X

        vLine(0).Location = minpt
        vLine(0).Height = maxpt.Y - minpt.Y
        vLine(1).Location = New Point(maxpt.X, minpt.Y)
        vLine(1).Height = maxpt.Y - minpt.Y

    End Sub

    ''' <summary>
    ''' Disposing the labels also detaches them from their container; MakeFrame is needed again
    ''' before the next ResizeFrame.
    ''' </summary>
    Sub RemoveFrame()
        'remove a fream
        hLine(0).Dispose()
        hLine(1).Dispose()
        vLine(0).Dispose()
        vLine(1).Dispose()
    End Sub

End Module
