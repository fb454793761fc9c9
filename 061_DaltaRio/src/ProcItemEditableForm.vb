' Dialog for choosing how a unit's parameters may be edited: all editable, none editable, or per
' parameter with input and output assignment toggles. Load builds an EditableDataManager, sets the
' captions, then copies its state into the controls. The radio and check box handlers write the
' user's choices back into that manager, and OK passes them on through ApplySettings.
Imports ProcItemDialog

Public Class ProcItemEditableForm

    Private m_title As String = ""

    Private m_editableInfo As EditableDataManager = Nothing

    ''' <summary>
    ''' Starts True so CheckedChanged events raised before Load finishes are ignored. UpdateControls
    ''' also sets it while it changes controls in code, so the handlers do not write those changes
    ''' back into m_editableInfo.
    ''' </summary>
    Private m_isSuspend As Boolean = True

    Private Sub ProcItemEditableForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        m_editableInfo = New EditableDataManager(Me.unitNo)


        SetMessageText()

        UpdateControls()

    End Sub

    ''' <summary>
    ''' AllEditable is tested first, so if both flags were true the all-editable radio wins. The
    ''' check boxes always show the per-parameter state but are enabled only in per-parameter mode;
    ''' with AllUneditable set they are greyed out even if inputAssignment is not read-only.
    ''' </summary>
    Private Sub UpdateControls()

        m_isSuspend = True

        Me.chkInputVariable.Checked = Not m_editableInfo.IsReadOnly("inputAssignment")
        Me.chkOutputVariable.Checked = Not m_editableInfo.IsReadOnly("outputAssignment")


        If m_editableInfo.AllEditable Then
            rdoAllEditable.Checked = True
            chkInputVariable.Enabled = False
            chkOutputVariable.Enabled = False

        ElseIf m_editableInfo.AllUneditable Then
            rdoNoEditable.Checked = True
            chkInputVariable.Enabled = False
            chkOutputVariable.Enabled = False
        Else
            rdoSetEditableParam.Checked = True
            chkInputVariable.Enabled = True
            chkOutputVariable.Enabled = True
        End If

        m_isSuspend = False
    End Sub

    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("EditablePageTitle")
        Me.grpAllEditable.Text = MessageMgr.GetText("grpUnitEditable")
        Me.rdoNoEditable.Text = MessageMgr.GetText("rdoNoEditable")
        Me.rdoAllEditable.Text = MessageMgr.GetText("rdoAllEditable")
        Me.rdoSetEditableParam.Text = MessageMgr.GetText("rdoSetEditableParam")
        Me.chkInputVariable.Text = MessageMgr.GetText("chkInputVarAvailable")
        Me.chkOutputVariable.Text = MessageMgr.GetText("chkOutputVarAvailable")

        Me.btnOk.Text = MessageMgr.GetText("MenuOK")
        Me.btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub


    ''' <summary>
    ''' The handler runs for the radio being unchecked as well as the one being checked. Select Case
    ''' True takes the first radio that is checked, so both calls write the same flags. The two
    ''' flags are kept exclusive, and UpdateControls is rerun to enable or disable the check boxes.
    ''' </summary>
    Private Sub rdoNoEditable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNoEditable.CheckedChanged, _
                                                                                                                                  rdoSetEditableParam.CheckedChanged, _
                                                                                                                                  rdoAllEditable.CheckedChanged
        If m_isSuspend Then
            Return
        End If

        ' Events can arrive before Load has created the manager.
        If m_editableInfo Is Nothing Then
            Return
        End If

        Select Case True
            Case Me.rdoAllEditable.Checked
                m_editableInfo.AllEditable = True
                m_editableInfo.AllUneditable = False
            Case Me.rdoNoEditable.Checked
                m_editableInfo.AllEditable = False
                m_editableInfo.AllUneditable = True
            Case Me.rdoSetEditableParam.Checked
                m_editableInfo.AllEditable = False
                m_editableInfo.AllUneditable = False
        End Select

        UpdateControls()

    End Sub


    Private Sub chkInputVariable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInputVariable.CheckedChanged

        If m_isSuspend Then
            Return
        End If

        ' Checked means editable, the reverse of the IsReadOnly test in UpdateControls, so the
        ' parameter name must match the one used there.
        If Me.chkInputVariable.Checked Then
            m_editableInfo.AddEditableParameter("inputAssignment")
        Else
            m_editableInfo.RemoveEditableParameter("inputAssignment")
        End If

    End Sub

    Private Sub chkOutputVariable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutputVariable.CheckedChanged

        If m_isSuspend Then
            Return
        End If

        If Me.chkOutputVariable.Checked Then
            m_editableInfo.AddEditableParameter("outputAssignment")
        Else
            m_editableInfo.RemoveEditableParameter("outputAssignment")
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The handlers' changes reach the settings only here. Cancel closes without calling
        ' ApplySettings.
        m_editableInfo.ApplySettings()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
