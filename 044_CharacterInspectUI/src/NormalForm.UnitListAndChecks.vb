' Builds a combo box listing a scene's units whose item ident is "ModelDictionary", and later
' selects the entry matching a stored unit number. UpdateUnitList writes each entry as
' "number.title", prefixed with "*" when the unit is disabled. SetUnitIndex parses that text back
' into a number, so the two methods must agree on this format and on "None" sitting at index 0.
' Two buttons check or clear the same 36 index check boxes.
Imports ProcItemForm
Imports FZ_FormBase
Imports FZ_PanDAForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " ユニット一覧作成 "
    ''' <summary>
    ''' A negative scn means the current scene is used.
    ''' </summary>
    Private Sub UpdateUnitList(ByVal scn As Integer, ByVal cmb As FZ_CustomControl.ComboBoxEx)
        Dim un As Integer = 0
        Dim ident As String
        Dim disableFlg As Integer = 0

        cmb.Items.Clear()
        ' Index 0 is always the "None" entry, and SetUnitIndex skips it by starting its scan at 1.
        cmb.Items.Add(GetText("None"))

        If scn < 0 Then
            scn = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo
        End If

        ' Unit numbers are probed from 0 upward until GetUnitItemIdent returns an empty ident.
        ' Units with other idents are skipped but still counted, so an entry's index can differ
        ' from its unit number. For example, if units 0 and 1 have other idents and unit 2 is a
        ' ModelDictionary, the list is "None", "2.title", and unit 2 sits at index 1.
        Do While True
            ident = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(scn, un)
            If ident = "" Then
                Exit Do
            ElseIf ident = "ModelDictionary" Then

                'ディセーブルかどうか
                disableFlg = DisableUnit.GetDisableUnit(scn, un)
                ' A nonzero disable flag marks the entry with a leading "*", which SetUnitIndex
                ' strips before parsing.
                If disableFlg = 0 Then
                    cmb.Items.Add(un.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(scn, un))
                Else
                    cmb.Items.Add("*" + un.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(scn, un))
                End If


            End If

            un = un + 1
        Loop

        ' When updateFlag is 1, the selection is not forced back to "None".
        If updateFlag <> 1 Then
            cmb.SelectedIndex = 0
        End If

    End Sub

#End Region

#Region " コンボボックスのインデックスセット(ユニット用) "
    ''' <summary>
    ''' Selects the entry whose unit number equals the integer stored under "dicUnit" plus index in
    ''' UnitDataN. If nothing matches, "None" stays selected.
    ''' </summary>
    Private Sub SetUnitIndex(ByVal cmbUnit As FZ_CustomControl.ComboBoxEx, ByVal index As Integer)
        Dim i As Integer = 0
        Dim iTemp As Integer = 0
        Dim itemText As String = ""

        cmbUnit.SelectedIndex = 0 ' 最初は「なし」を選択。

        Dim Value As Integer = CType(UnitDataN("dicUnit" + index.ToString), Integer)

        For i = 1 To cmbUnit.Items.Count - 1
            itemText = cmbUnit.Items(i).ToString

            If Microsoft.VisualBasic.Left(itemText, 1) = "*" Then ' ディセーブル中のとき
                iTemp = 1
            Else
                iTemp = 0
            End If

            Dim L As Integer = 0
            Dim tmp() As String
            Dim keyName As String
            Dim Val As Integer

            ' iTemp skips the "*" marker. For "*3.Title", iTemp is 1, L is 7, keyName is
            ' "3.Title", and tmp(0) is "3", so Val is 3.
            L = itemText.Length - iTemp
            keyName = itemText.Substring(iTemp, L)

            tmp = keyName.Split("."c)
            Val = CType(tmp(0), Integer)

            ' The first matching entry wins and the scan stops.
            If Val = Value Then ' 項目チェック
                cmbUnit.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
#End Region

#Region " 全選択ボタンクリック時処理 "

    ''' <summary>
    ''' Checks chkIndex0 through chkIndex35, which is all 36 boxes.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        chkIndex0.Checked = True
        chkIndex1.Checked = True
        chkIndex2.Checked = True
        chkIndex3.Checked = True
        chkIndex4.Checked = True
        chkIndex5.Checked = True
        chkIndex6.Checked = True
        chkIndex7.Checked = True
        chkIndex8.Checked = True
        chkIndex9.Checked = True
        chkIndex10.Checked = True
        chkIndex11.Checked = True
        chkIndex12.Checked = True
        chkIndex13.Checked = True
        chkIndex14.Checked = True
        chkIndex15.Checked = True
        chkIndex16.Checked = True
        chkIndex17.Checked = True
        chkIndex18.Checked = True
        chkIndex19.Checked = True
        chkIndex20.Checked = True
        chkIndex21.Checked = True
        chkIndex22.Checked = True
        chkIndex23.Checked = True
        chkIndex24.Checked = True
        chkIndex25.Checked = True
        chkIndex26.Checked = True
        chkIndex27.Checked = True
        chkIndex28.Checked = True
        chkIndex29.Checked = True
        chkIndex30.Checked = True
        chkIndex31.Checked = True
        chkIndex32.Checked = True
        chkIndex33.Checked = True
        chkIndex34.Checked = True
        chkIndex35.Checked = True
    End Sub

#End Region

#Region " 全解除ボタンクリック時処理 "
    ''' <summary>
    ''' Clears the same 36 boxes that btnAll_Click checks.
    ''' </summary>
    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click

        chkIndex0.Checked = False
        chkIndex1.Checked = False
        chkIndex2.Checked = False
        chkIndex3.Checked = False
        chkIndex4.Checked = False
        chkIndex5.Checked = False
        chkIndex6.Checked = False
        chkIndex7.Checked = False
        chkIndex8.Checked = False
        chkIndex9.Checked = False
        chkIndex10.Checked = False
        chkIndex11.Checked = False
        chkIndex12.Checked = False
        chkIndex13.Checked = False
        chkIndex14.Checked = False
        chkIndex15.Checked = False
        chkIndex16.Checked = False
        chkIndex17.Checked = False
        chkIndex18.Checked = False
        chkIndex19.Checked = False
        chkIndex20.Checked = False
        chkIndex21.Checked = False
        chkIndex22.Checked = False
        chkIndex23.Checked = False
        chkIndex24.Checked = False
        chkIndex25.Checked = False
        chkIndex26.Checked = False
        chkIndex27.Checked = False
        chkIndex28.Checked = False
        chkIndex29.Checked = False
        chkIndex30.Checked = False
        chkIndex31.Checked = False
        chkIndex32.Checked = False
        chkIndex33.Checked = False
        chkIndex34.Checked = False
        chkIndex35.Checked = False

    End Sub
#End Region

End Class
