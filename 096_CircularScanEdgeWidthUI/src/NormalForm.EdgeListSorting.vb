' Fills and sorts the Edge Width list of scan areas, and moves a measurement segment sideways.
' DisplayLstEdgeInfo writes one row per scan area from the unit data: index, ON/OFF, angle and
' width. It colours rows that are bound to input variables (found through isVariableSet) or locked
' against editing. InsertSort reorders those rows by a clicked column, using compare to rank two
' rows and swapListViewItem to exchange them, then rewrites the ON/OFF text from each row's
' checkbox. getNewPostion shifts a segment perpendicular to itself, and MeasureAreaSetEnable shows
' or hides the measurement-area group.
Option Strict Off
Option Explicit On

Imports FZ_FormBase.FZ_FormBase
Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    '''     Edge Width的边缘信息列表装载时间--新增功能
    ''' </summary>
    ''' <param name="startflg">标记程序起始执行位置</param>
    ''' <remarks>标定坐标系中只要G_Type和Static区情况下，才需要从这个函数开始执行</remarks>
    Private Sub DisplayLstEdgeInfo(ByVal startflg As Integer)


        ' Rebuilds the whole list from the unit data, with columns index, ON/OFF, angle and width
        ' in that order. The list is hidden and in update mode while rows are added, so it is not
        ' redrawn once per row.
        Dim ScanNum As Integer = UnitDataN("scan_num")
        Dim Mywidth As Double
        Dim preDispRegion As Integer
        Dim index As Integer

        listIndex.Visible = False
        listIndex.BeginUpdate()
        listIndex.Items.Clear()

        ' displayRegion is overwritten inside the loop to read each enabled area's width, so its
        ' current value is saved here and restored after the loop.
        preDispRegion = UnitDataN("displayRegion")

        For index = 0 To ScanNum - 1
            Dim Mynewlistviewitem As New ListViewItem()
            listIndex.Items.Add(Mynewlistviewitem)

            ' 设置序号
            listIndex.Items(index).Text = index
            ' An empty placeholder reserves column 1 for the ON/OFF text set below, which puts the
            ' angle in column 2 and the width in column 3.
            Mynewlistviewitem.SubItems.Add("")
            ' 设置角度
            Dim angle As Double
            ' The angle is the start angle plus one notch step per index, wrapped back below 360
            ' once it reaches 360. For example, notch 30, start 350 and index 1 give 380, shown as
            ' 380 - 360*1 = 20; angles below 360, negative ones included, are shown as computed.
            angle = UnitDataN("notch_angle") * index + UnitDataN("start_angle")
            If angle < 360 Then
                Mynewlistviewitem.ListView.Items(index).SubItems.Add(String.Format("{0,6:0.##0}", angle))
            Else
                Mynewlistviewitem.ListView.Items(index).SubItems.Add(String.Format("{0,6:0.##0}", angle - 360 * Math.Floor(angle / 360)))
            End If

            ' 设置宽度
            ' 显示指定序号
            SetUnitData("tmpAreaNo", index)
            ' tmpAreaNo is set to this row just before GetAreaEnabled is read, and displayRegion
            ' just before GetInnerRadius, so each read is made with the row's index in the unit
            ' data. A disabled area shows OFF, is unchecked and gets width 0.
            If UnitDataN("GetAreaEnabled") = 0 Then
                listIndex.Items(index).SubItems(1).Text = "OFF"
                listIndex.Items(index).Checked = False
                Mynewlistviewitem.ListView.Items(index).SubItems.Add(String.Format("{0,6:0.###0}", 0.0))
            Else
                'select the exact area
                listIndex.Items(index).SubItems(1).Text = "ON"
                listIndex.Items(index).Checked = True
                SetUnitData("displayRegion", index)
                ' 获得宽度值
                Mywidth = UnitDataN("GetInnerRadius")
                Mynewlistviewitem.ListView.Items(index).SubItems.Add(String.Format("{0,6:0.###0}", Mywidth))
            End If

            ' The identifier is padded to four digits, so index 7 checks area_enabled0007; a match
            ' in the inputAssignment list turns the index cell cyan.
            If isVariableSet("area_enabled" & index.ToString("0000")) Then

                Mynewlistviewitem.ListView.Items(index).UseItemStyleForSubItems = False
                Mynewlistviewitem.ListView.Items(index).SubItems(0).BackColor = Color.Cyan
            End If
            ' Rows where SetAreaEnabled or allEditable is editable skip to the next index.
            ' Otherwise the index cell turns gold, which replaces cyan when both apply.
            If isEditableParam("SetAreaEnabled") = True Or isEditableParam("allEditable") Then
                Continue For
            End If

            Mynewlistviewitem.ListView.Items(index).UseItemStyleForSubItems = False
            Mynewlistviewitem.ListView.Items(index).SubItems(0).BackColor = Color.Gold
        Next

        SetUnitData("displayRegion", preDispRegion)

        listIndex.EndUpdate()
        listIndex.Visible = True
        ' Focus goes to the first row only when at least one row exists, because Items(0) is not
        ' there on an empty list.
        If ScanNum > 0 Then
            listIndex.Items(0).Focused = True
            listIndex.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Splits inputAssignment into entries on ';' and compares the text before each entry's first
    ''' ':' to Ident, using VB's default binary (case-sensitive) string comparison. Returns False
    ''' when no entry name matches.
    ''' </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim Variablelist As String = ""
        Call GetUnitData(unitNo, "inputAssignment", Variablelist)
        Dim Variables() As String = Variablelist.Split(";")
        Dim variable As String = ""
        Dim elements() As String

        For Each variable In Variables
            elements = variable.Split(":")
            If elements(0) = Ident Then
                'Variable is set
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' A segment from (areaLX, areaLY) to (areaRX, areaRY) plus a width; getNewPostion moves both
    ''' end points and copies the width unchanged.
    ''' </summary>
    Structure PosStruct
        Dim areaLX As Integer '测试区域左上角或者左下角X
        Dim areaLY As Integer '测试区域左上角或者左下角Y
        Dim areaRX As Integer '测试区域右上角或者右下角X
        Dim areaRY As Integer '测试区域右上角或者右下角Y
        Dim areaW As Integer  '测试区域宽度
    End Structure

    ''' <summary>
    '''     根据偏移量计算新的测试区域坐标
    ''' </summary>
    ''' <param name="SrcPos">测试区域的原坐标</param>
    ''' <param name="offset">偏移量</param>
    ''' <param name="DestPos">测试区域的目的坐标</param>
    ''' <returns>处理是否成功</returns>
    ''' <remarks>新增</remarks>
    Public Shared Function getNewPostion(ByVal SrcPos As PosStruct, _
                                         ByVal offset As Integer, _
                                         ByRef DestPos As PosStruct) As Boolean
        ' The result stays False both for a zero-length segment and when an exception is caught.
        ' In the zero-length case the source is copied as is, since it has no direction and vLen
        ' would be zero.
        getNewPostion = False
        Try
            If ((SrcPos.areaRX - SrcPos.areaLX) * (SrcPos.areaRX - SrcPos.areaLX) + _
                (SrcPos.areaRY - SrcPos.areaLY) * (SrcPos.areaRY - SrcPos.areaLY)) = 0 Then
                DestPos.areaLX = SrcPos.areaLX
                DestPos.areaLY = SrcPos.areaLY
                DestPos.areaRX = SrcPos.areaRX
                DestPos.areaRY = SrcPos.areaRY
                DestPos.areaW = SrcPos.areaW
                Exit Function
            End If

            Dim Off_Azimuth_X As Integer    '偏移量对应到方位角的X大小
            Dim Off_Azimuth_Y As Integer    '偏移量对应到方位角的Y大小
            Dim vLen As Double              '方位角向量的长度n
            ' The shift has length |offset| and is perpendicular to the segment: X uses |dy| and Y
            ' uses |dx|, each scaled by |offset|/length and rounded by CInt. For example,
            ' (0,0)-(3,4) with offset 10 gives length 5, X = 4*10/5 = 8 and Y = 3*10/5 = 6.
            vLen = System.Math.Sqrt((SrcPos.areaRX - SrcPos.areaLX) * (SrcPos.areaRX - SrcPos.areaLX) + _
                (SrcPos.areaRY - SrcPos.areaLY) * (SrcPos.areaRY - SrcPos.areaLY))
            Off_Azimuth_X = CInt(System.Math.Abs(SrcPos.areaRY - SrcPos.areaLY) * System.Math.Abs(offset) / vLen)
            Off_Azimuth_Y = CInt(System.Math.Abs(SrcPos.areaRX - SrcPos.areaLX) * System.Math.Abs(offset) / vLen)

            ' The four branches choose signs from the segment's quadrant and the offset's sign, so
            ' that the shift equals offset*(-dy, dx)/length up to rounding. A negative offset on a
            ' reversed segment therefore moves the same way as a positive one on the forward
            ' segment. In the example above the first branch yields (-8,6)-(-5,10). With offset 0
            ' no branch runs, DestPos is left as passed and the result is True.
            If ((offset > 0 AndAlso SrcPos.areaRX > SrcPos.areaLX AndAlso SrcPos.areaRY >= SrcPos.areaLY) OrElse _
                (offset < 0 AndAlso SrcPos.areaRX < SrcPos.areaLX AndAlso SrcPos.areaRY <= SrcPos.areaLY)) Then
                '原方位角：0 ~ 90 度
                DestPos.areaLX = SrcPos.areaLX - Off_Azimuth_X
                DestPos.areaLY = SrcPos.areaLY + Off_Azimuth_Y
                DestPos.areaRX = SrcPos.areaRX - Off_Azimuth_X
                DestPos.areaRY = SrcPos.areaRY + Off_Azimuth_Y
                DestPos.areaW = SrcPos.areaW
            ElseIf ((offset > 0 AndAlso SrcPos.areaRX >= SrcPos.areaLX AndAlso SrcPos.areaRY < SrcPos.areaLY) OrElse _
                    (offset < 0 AndAlso SrcPos.areaRX <= SrcPos.areaLX AndAlso SrcPos.areaRY > SrcPos.areaLY)) Then
                '原方位角：90 ~ 180 度
                DestPos.areaLX = SrcPos.areaLX + Off_Azimuth_X
                DestPos.areaLY = SrcPos.areaLY + Off_Azimuth_Y
                DestPos.areaRX = SrcPos.areaRX + Off_Azimuth_X
                DestPos.areaRY = SrcPos.areaRY + Off_Azimuth_Y
                DestPos.areaW = SrcPos.areaW
            ElseIf ((offset < 0 AndAlso SrcPos.areaRX > SrcPos.areaLX AndAlso SrcPos.areaRY >= SrcPos.areaLY) OrElse _
                    (offset > 0 AndAlso SrcPos.areaRX < SrcPos.areaLX AndAlso SrcPos.areaRY <= SrcPos.areaLY)) Then
                '原方位角：180 ~ 270 度
                DestPos.areaLX = SrcPos.areaLX + Off_Azimuth_X
                DestPos.areaLY = SrcPos.areaLY - Off_Azimuth_Y
                DestPos.areaRX = SrcPos.areaRX + Off_Azimuth_X
                DestPos.areaRY = SrcPos.areaRY - Off_Azimuth_Y
                DestPos.areaW = SrcPos.areaW
            ElseIf ((offset < 0 AndAlso SrcPos.areaRX >= SrcPos.areaLX AndAlso SrcPos.areaRY < SrcPos.areaLY) OrElse _
                    (offset > 0 AndAlso SrcPos.areaRX <= SrcPos.areaLX AndAlso SrcPos.areaRY > SrcPos.areaLY)) Then
                '原方位角：270 ~ 360 度
                DestPos.areaLX = SrcPos.areaLX - Off_Azimuth_X
                DestPos.areaLY = SrcPos.areaLY - Off_Azimuth_Y
                DestPos.areaRX = SrcPos.areaRX - Off_Azimuth_X
                DestPos.areaRY = SrcPos.areaRY - Off_Azimuth_Y
                DestPos.areaW = SrcPos.areaW
            End If

            getNewPostion = True
        Catch ex As Exception
            ' Any exception raised in the calculation is shown in a message box, and the function
            ' returns False.
            MsgBox("GetNewPostion : " & ex.Message)
        End Try
    End Function

    ''' <summary>
    '''     列排序
    ''' </summary>
    ''' <param name="lv">							指定的ListView控件</param>
    ''' <param name="columun">						点击排序的列号</param>
    ''' <param name="mode">							排序模式,升序/降序</param>
    ''' <remarks>新增功能</remarks>
    Private Sub InsertSort(ByVal lv As ListView, _
                           ByVal columun As Integer, _
                           ByVal mode As Boolean)

        ' Works as a selection sort: for each position i it scans the remaining rows for the one
        ' that belongs first and swaps it into i, so there are at most n-1 swaps. mode True sorts
        ' ascending and False sorts descending.
        Dim i As Integer
        Dim j As Integer
        Dim LimitIndex As Integer
        Dim ItemTotal As Integer
        Dim k As Integer
        Dim tmpArray() As Integer
        Dim tmp As Integer

        '确定数组中元素的个数
        ItemTotal = lv.Items.Count
        '列表一共有N行
        '每行有column列
        ReDim tmpArray(ItemTotal - 1)


        For i = 0 To ItemTotal - 2

            LimitIndex = i
            For j = i + 1 To ItemTotal - 1

                ' compare returns True when the current best row should come after row j, so
                ' LimitIndex moves to j. Ties return False, which keeps the earlier row.
                If (compare(lv.Items.Item(LimitIndex), lv.Items.Item(j), columun, mode)) Then
                    LimitIndex = j 'if not,exchged to wrong position
                End If

            Next j
            swapListViewItem(lv, i, LimitIndex)
        Next i

        ' After the swaps, the column 1 ON/OFF text is rewritten from each row's checkbox, writing
        ' into listIndex at the same positions as lv.
        For i = 0 To lv.Items.Count - 1
            If Not lv.Items(i).Checked Then
                listIndex.Items.Item(i).SubItems(1).Text = "OFF"
            Else
                listIndex.Items.Item(i).SubItems(1).Text = "ON"
            End If
        Next i

    End Sub

    ''' <summary>
    '''     交换ListViewItem
    ''' </summary>
    ''' <param name="lv">							列表</param>
    ''' <param name="a">							下标1</param>
    ''' <param name="b">							下标2</param>
    ''' <remarks>交换在ListView中显示的两行内容</remarks>
    Private Sub swapListViewItem(ByVal lv As ListView, _
                                 ByVal a As Integer, _
                                 ByVal b As Integer)
        Dim c As Integer

        ' Exchanges two rows by inserting clones and then removing the originals. Equal indexes do
        ' nothing, and a and b are put in order first because the insert and remove positions rely
        ' on a < b.
        If (a = b) Then Exit Sub
        If (a > b) Then
            c = a
            a = b
            b = c
        End If

        ' Trace with [A,B,C], a=0, b=2: inserting A' at 3 gives [A,B,C,A'] and inserting C' at 1
        ' gives [A,C',B,C,A']. Removing index 0 gives [C',B,C,A'], and removing index 2 gives
        ' [C',B,A'].
        lv.Items.Insert(b + 1, DirectCast(lv.Items.Item(a).Clone, ListViewItem))
        lv.Items(b + 1).SubItems(1).Text = lv.Items.Item(a).SubItems(1).Text
        lv.Items.Insert(a + 1, DirectCast(lv.Items.Item(b).Clone, ListViewItem))
        lv.Items.RemoveAt(a)
        lv.Items.RemoveAt(b)
    End Sub

    ''' <summary>
    '''     比较两行
    ''' </summary>
    ''' <param name="li1">							Item 1</param>
    ''' <param name="li2">							Item 2</param>
    ''' <param name="column">							列号</param>
    ''' <returns>对比结果</returns>
    ''' <remarks>默认为按浮点型数值大小对比,如果强制转换失败，则转为字符串比较</remarks>
    Private Function compare(ByVal li1 As ListViewItem, _
                             ByVal li2 As ListViewItem, _
                             ByVal column As Integer, _
                             ByVal mode As Boolean) As Boolean
        ' Ranks two rows by one column. Both texts are converted to Double and compared as
        ' numbers; if either conversion fails, both are compared as strings instead. For example,
        ' 10 against 9 gives 1 as numbers, whereas a string comparison would place 10 first.
        Dim r As Integer = 0
        Dim d1 As Double
        Dim d2 As Double

        Try
            d1 = CType(li1.SubItems(column).Text, Double)
            d2 = CType(li2.SubItems(column).Text, Double)

            If (d1 = d2) Then
                r = 0
            ElseIf (d1 > d2) Then
                r = 1
            Else
                r = -1
            End If
        Catch
            r = CInt(String.Compare(li1.SubItems(column).Text, li2.SubItems(column).Text))
        End Try

        ' mode False negates the result, so the same test sorts descending. True is returned only
        ' for a strictly positive result, meaning li1 belongs after li2.
        If (Not mode) Then
            r = -r
        End If

        compare = CBool(r > 0)
    End Function

    Private Sub MeasureAreaSetEnable(ByVal isEnable As Boolean)
        ' The group and its separator line follow isEnable only when measureRangeEnabled is 1; any
        ' other value hides both whatever isEnable says.
        If CInt(UnitDataN("measureRangeEnabled")) = 1 Then
            grpMeasureAreaSet.Visible = isEnable
            picLine1.Visible = isEnable
        Else
            grpMeasureAreaSet.Visible = False
            picLine1.Visible = False
        End If
    End Sub

End Class
