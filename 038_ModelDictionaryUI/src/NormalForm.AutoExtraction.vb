' Drives the auto-extraction page of the form: a grid of index-by-model slots, three text fields
' that make up the index string, the auto region and auto model buttons, and a context menu that
' assigns an index to a model found on the main image. The radio buttons switch figsetSetting and
' imgMain between region editing and model editing. A mouse-up on imgMain in model mode stores the
' clicked point, reads back checkModel into autoNo and opens menuIndex. menuIndex_Popup labels the
' menu from the stored string, and each MenuItemN handler writes the chosen index for that autoNo.
' A click on imgModel selects a slot in indexNo and modelNo, then calls RefreshModelList to
' rebuild the model list for that index.
Option Strict On

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Constant "

    ' Declared once, in NormalForm.vb (11536 + 768, the same 12304).
    'Private Const SUBNO_AUTREGION As Integer = 12304

#End Region

#Region " User Procedure "
    ''' <summary>
    ''' Rebuilds the model list and the count column of listIndex for one index, from the
    ''' registration flags returned by GetUnitData.
    ''' </summary>
    Private Sub RefreshModelList(ByVal index As Integer)
        Dim unitData As Integer() = New Integer(0) {}
        Dim unitStr As String
        Dim remark As String
        Dim i As Integer
        Dim cnt As Integer

        remark = ""
        cnt = 0
        ' remark comes back as a flag string with one character per slot, laid out index-major:
        ' slot (index, i) sits at index * NumModel + i.
        GetUnitData(10001, remark)

        For i = 0 To NumModel - 1
            ' For example, with NumModel = 5, index = 2 and i = 3, character 13 is tested, and "1"
            ' means the slot is registered.
            If remark.Chars(index * NumModel + i) = "1" Then
                ' operateModelNo is written before standardX and standardY are read, so each read
                ' follows the slot number set for this pass.
                Me.UnitDataN("operateModelNo") = indexNo * NumModel + i
                unitStr = "(" & CInt(Me.UnitDataN("standardX")).ToString & "," & CInt(Me.UnitDataN("standardY")).ToString & ")"

                listModel.Items(i).SubItems(1).Text = unitStr
                cnt = cnt + 1
                ' Set once any slot of this index is registered; chkSerch1_CheckStateChanged does
                ' nothing while this is still False.
                bRegist = True
            Else
                listModel.Items(i).SubItems(1).Text = ""
            End If
        Next

        ' Column 1 of the index row shows how many of its NumModel slots are registered, from 0 up
        ' to NumModel.
        listIndex.Items(index).SubItems(1).Text = cnt.ToString

        ' Sets the selected slot number from the current indexNo and modelNo, using the same index
        ' * NumModel + model layout.
        Me.UnitDataN("selectIndexNo") = indexNo * NumModel + modelNo
        imgModel.Refresh()
    End Sub

    Private Sub string_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles string1.ValueChanged, string2.ValueChanged, string3.ValueChanged
        Dim errFlag As Boolean
        Dim errString As String

        errFlag = False

        ' An asterisk typed into any of the three fields is replaced by a hyphen and written back,
        ' and errFlag records that something changed.
        errString = string1.TextString.Replace("*", "-")
        If (string1.TextString <> errString) Then
            errFlag = True
            string1.TextString = errString
        End If

        errString = string2.TextString.Replace("*", "-")
        If (string2.TextString <> errString) Then
            errFlag = True
            string2.TextString = errString
        End If

        errString = string3.TextString.Replace("*", "-")
        If (string3.TextString <> errString) Then
            errFlag = True
            string3.TextString = errString
        End If

        ' The message appears once per event, however many fields needed the replacement.
        If (errFlag = True) Then
            FZ_CustomControl.MessageDialog.Show(GetText("err_string0"), GetText("pnlString"), MessageBoxButtons.OK)
        End If

        ' The stored string is the three fields joined in order, and menuIndex_Popup later reads
        ' it one character per index.
        UnitDataS("string") = string1.TextString & string2.TextString & string3.TextString
        RefreshList()

        ' Selection and focus are set again on the current slot after RefreshList, so the lists
        ' keep pointing at indexNo and modelNo.
        listModel.Items(modelNo).Focused = True
        listModel.Items(modelNo).Selected = True
        listIndex.Items(indexNo).Focused = True
        listIndex.Items(indexNo).Selected = True
        imgModel.Refresh()
    End Sub
#End Region

#Region " Button Click Procedure "
    Private Sub btnAutoRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRegion.Click
        ' When autoExtract reads as zero no message is shown; any other value shows the error. The
        ' image is redrawn in both cases.
        If Me.UnitDataN("autoExtract") = 0 Then
        Else
            FZ_CustomControl.MessageDialog.Show(GetText("ErrAutoRegion"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        imgMain.Refresh()
    End Sub

    Private Sub btnAutoModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoModel.Click
        Dim errNo As Integer

        ' The autoModel value is used as a count: above zero it is appended to the success text,
        ' and zero or below shows the error.
        errNo = CInt(Me.UnitDataN("autoModel"))

        If errNo > 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("NormalAutoModel") & errNo.ToString, GetText("AutoModel"), MessageBoxButtons.OK)
        Else
            FZ_CustomControl.MessageDialog.Show(GetText("ErrAutoModel"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        ' Set whether or not the auto model step found anything.
        autoModelChanged = True

        imgMain.Refresh()
    End Sub

    Private Sub menuIndex_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuIndex.Popup
        Dim i As Integer
        Dim str As String

        ' The string must hold at least NumIndex characters, or Substring throws
        ' ArgumentOutOfRangeException.
        str = Me.UnitDataS("string")

        For i = 0 To NumIndex - 1
            ' In menu text a single ampersand marks a mnemonic, so a literal "&" is doubled to
            ' "&&" to be displayed. Other characters are shown after a leading space.
            If (str.Substring(i, 1) = "&") Then
                menuIndex.MenuItems(i).Text = " &" & str.Substring(i, 1)
            Else
                menuIndex.MenuItems(i).Text = " " & str.Substring(i, 1)
            End If
        Next i

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Each MenuItemN handler matches the Nth menu item and writes index N - 1 for the model in
        ' autoNo, which was captured by the last imgMain mouse-up.
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 0
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 1
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 2
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 3
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 4
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 5
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 6
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 7
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 8
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 9
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 10
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 11
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 12
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 13
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 14
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 15
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 16
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 17
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 18
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 19
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 20
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 21
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 22
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 23
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 24
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 25
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 26
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 27
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 28
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 29
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 30
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem32.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 31
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 32
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem34.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 33
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem35.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 34
        imgMain.Refresh()
    End Sub

    Private Sub MenuItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem36.Click
        Me.UnitDataN("operateAutoNo") = autoNo
        Me.UnitDataN("autoIndex") = 35
        imgMain.Refresh()
    End Sub

#End Region

#Region " Mouse Event Procedure "
    Private Sub pnlView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        Dim x, y As Double

        ' Acts only on tab 2, in edit mode 1 and with the model radio checked. Here And evaluates
        ' all three conditions without short-circuiting.
        If tcNormal.SelectedIndex = 2 And editMode = 1 And rbModel.Checked Then

            ' Converts window pixels to image coordinates. For example, e.X = 250, origin.X = 50
            ' and magnification 2 give x = 100.
            x = (e.X - imgMain.origin.X) / imgMain.GetMagnification
            y = (e.Y - imgMain.origin.Y) / imgMain.GetMagnification

            Me.UnitDataN("checkModelX") = x
            Me.UnitDataN("checkModelY") = y

            ' checkModel is read after checkModelX and checkModelY are written, and a negative
            ' result means no model is at the point, so no menu opens.
            autoNo = CInt(Me.UnitDataN("checkModel"))

            If autoNo >= 0 Then
                menuIndex.Show(imgMain, New Point(e.X, e.Y))
            End If


        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region " Radio Button Procedure "
    ''' <summary>
    ''' Handles both radios, so switching raises this twice. Each run reads rbRegion.Checked, so the
    ''' state left behind matches the radio that ended up checked.
    ''' </summary>
    Private Sub rbRegion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRegion.CheckedChanged, rbModel.CheckedChanged
        If rbRegion.Checked Then
            ' Region mode allows a single figure under ident NumIndex * NumModel. For example,
            ' NumIndex = 36 and NumModel = 5 give 180.
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = NumIndex * NumModel

            ' The auto region button is enabled only while a region figure exists, and the model
            ' buttons stay off in this mode.
            If figsetSetting.FigCount > 0 Then
                btnAutoRegion.Enabled = True
            Else
                btnAutoRegion.Enabled = False
            End If
            btnAutoModel.Enabled = False


            btnClearModel.Enabled = False

            imgMain.subNo = SUBNO_AUTREGION
        Else
            ' Model mode allows NumIndex figures under the next ident, NumIndex * NumModel + 1,
            ' which is 181 in the same example.
            figsetSetting.FigureMax = NumIndex
            figsetSetting.DataIdentNum_Figure = NumIndex * NumModel + 1

            btnAutoRegion.Enabled = False
            If figsetSetting.FigCount > 0 Then
                btnAutoModel.Enabled = True
                btnClearModel.Enabled = True
            Else
                btnAutoModel.Enabled = False
                btnClearModel.Enabled = False
            End If

            imgMain.subNo = SUBNO_AUTOMODEL
        End If

        imgMain.Refresh()
    End Sub
#End Region

#Region " Button Click Procedure "

    ''' <summary>
    ''' Attaches imgMain to figsetSetting when flag is True and detaches it otherwise.
    ''' </summary>
    Private Sub SetWindowToFigure(ByVal flag As Boolean)
        If flag = True Then
            figsetSetting.ImageWindow = imgMain
        Else
            figsetSetting.ImageWindow = Nothing
        End If
    End Sub

    Private Sub btnClearModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearModel.Click
        Dim backNum(0) As Integer

        ' Replaces the figures under the model-mode ident with a one-element array of zeros.
        SetUnitFigure(NumIndex * NumModel + 1, backNum)

        ' Assigning the property its own value runs its setter again after the figures have been
        ' replaced.
        figsetSetting.DataIdentNum_Figure = figsetSetting.DataIdentNum_Figure
        imgMain.Refresh()

    End Sub

#End Region

#Region " ListView Procedure "
    Private Sub chkSerch1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSerch1.CheckStateChanged
        Dim index As Integer

        ' Ignored until initialisation has finished and until RefreshModelList has found at least
        ' one registered slot.
        If bInit = False Then
            Exit Sub
        End If

        If bRegist = False Then
            Exit Sub
        End If

        lblMessage.ForeColor = Color.Red
        lblMessage.Text = GetText("Message5")
        lblMessage.Font = fontBold
        lblMessage2.Visible = False

        ' Clears the check flag of every slot, from 0 to NumIndex * NumModel - 1.
        For index = 0 To (NumIndex * NumModel - 1)
            bModelCheck(index) = False
        Next

        imgModel.Refresh()

    End Sub
#End Region

#Region " Image Program Procedure "
    Private Sub imgModel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgModel.MouseUp
        Dim x, y As Integer
        Dim i, j As Integer

        For i = 0 To 35
            For j = 0 To 4
                ' The grid is 36 rows by 5 cells, split into three blocks of 12 rows placed 210
                ' pixels apart. Cells are 32-pixel squares at a 35-pixel horizontal and 38-pixel
                ' vertical pitch.
                x = CInt(Math.Floor(i / 12) * 210 + 30 + j * 35)
                ' For example, i = 14 and j = 2 give x = 1 * 210 + 30 + 70 = 310 and y = 2 * 38 +
                ' 15 = 91, so the cell spans 310 to 342 and 91 to 123 inclusive.
                y = (i Mod 12) * 38 + 15

                If (e.X >= x) And (e.X <= (x + 32)) And (e.Y >= y) And (e.Y <= (y + 32)) Then
                    ' The old selection is cleared before indexNo and modelNo change, because
                    ' these lines use the old values.
                    listIndex.Items(indexNo).Focused = False
                    listIndex.Items(indexNo).Selected = False
                    listModel.Items(modelNo).Focused = False
                    listModel.Items(modelNo).Selected = False

                    modelNo = j
                    indexNo = i

                    ' The list is rebuilt for the new index before the slot's text is tested
                    ' below.
                    RefreshModelList(indexNo)

                    listModel.Items(modelNo).Focused = True
                    listModel.Items(modelNo).Selected = True
                    listModel.Focus()
                    listIndex.Items(indexNo).Focused = True
                    listIndex.Items(indexNo).Selected = True

                    ' A non-empty position text means the slot is registered, so editing and
                    ' deleting are enabled and a new entry is not.
                    If listModel.Items(modelNo).SubItems(1).Text <> "" Then
                        btnEntry.Enabled = False
                        btnEdit.Enabled = True
                        btnDelete.Enabled = True
                    Else
                        btnEntry.Enabled = True
                        btnEdit.Enabled = False
                        btnDelete.Enabled = False
                    End If

                    imgModel.Refresh()

                    Exit Sub
                End If
            Next
        Next

        ' These lines are reached only when the click misses every cell, because a hit exits
        ' early. The idents then name the slot that is still selected.
        btnEntry.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString
        btnEdit.DataIdent = "StrModel" & (indexNo * NumModel + modelNo).ToString

    End Sub

#End Region

End Class
