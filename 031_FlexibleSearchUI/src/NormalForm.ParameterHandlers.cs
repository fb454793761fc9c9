/*
 * Event handlers for the search-parameter controls of a model-registration form, mostly gated by
 * the bInit and bRegist flags. Once a model is registered, any parameter change turns lblMessage
 * red with the "Message5" text, hides lblMessage2, clears every bModelCheck flag and redraws
 * imgModel, so earlier check results no longer count. Some controls mirror a partner control.
 * Model thumbnails sit in a strip on imgModel; mouse-up picks a slot into modelNo, and
 * DisplayUpdate draws a frame around it.
 */
using FZ_CustomControl;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ProcItemForm;
using System;
using System.Drawing;
using System.Runtime;
using System.Windows.Forms;

namespace FlexibleSearch_UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        /// <summary>
        /// Ignored until bInit is set; with nothing registered (bRegist false) the change has no
        /// effect on the message or check flags.
        /// </summary>
        private void chkSerch1_CheckStateChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            // Resets check flags for indices 0 to NumModel - 1, so bModelCheck must hold at least
            // NumModel entries.
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void btnMeassure_Click(object sender, EventArgs e)
        {
            // A return of -12 from the measurement aborts with a memory message and leaves the
            // previous result labels unchanged.
            if (SetUnitData("autoMeasure", 0d) == -12)
            {
                string strMessage = GetText("MessageMemoryNG5");
                string sCaption = GetText("MsgboxTitle");
                MessageDialog.Show(strMessage, sCaption, MessageBoxButtons.OK);
                return;
            }
            // Results are read back from unit data and shown with four decimals, e.g. 0.98765
            // becomes "0.9877".
            lblSoukanVal.Text = Strings.Format(get_UnitDataN("correlation"), "0.0000");
            lblX.Text = Strings.Format(get_UnitDataN("x"), "0.0000");
            lblY.Text = Strings.Format(get_UnitDataN("y"), "0.0000");
            lblAngle.Text = Strings.Format(get_UnitDataN("angle"), "0.0000");
            imgMain.Refresh();
        }

        private void rdoKei2_CheckedChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            // Only when rdoSou2 is checked does this switch to rdoSou1, enable grpTurn1 and swap
            // the visible panel from page 2 to page 1.
            if (rdoSou2.Checked)
            {
                grpTurn1.Enabled = true;
                rdoSou1.Checked = true;
                grpPanelPage1.Visible = true;
                grpPanelPage2.Visible = false;
            }
        }

        private void chkTurn1_CheckStateChanged(object sender, EventArgs e)
        {
            // Unlike the other handlers this part has no bInit guard, so grpTurn1 follows the
            // checkbox even during initialisation; only the message reset waits for bRegist.
            if (chkTurn1.Checked)
            {
                grpTurn1.Enabled = true;
            }
            else
            {
                grpTurn1.Enabled = false;
            }
            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void limTurnRange2_ValueChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            // Copies the range into limTurnRange1 unless _updateFlag is 1, which keeps the two
            // range controls from echoing updates back to each other.
            if (_updateFlag != 1)
            {
                limTurnRange1.LowValue = limTurnRange2.LowValue;
                limTurnRange1.UppValue = limTurnRange2.UppValue;
            }
        }

        private void trkSeido2_ValueChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;

            // The label shows the stored "searchSpeed" value, not the trackbar position;
            // Math.Round uses banker's rounding (2.5 gives 2), and the checked cast throws
            // OverflowException outside the int range.
            lblStabValue2.Text = checked((int)(Math.Round(get_UnitDataN("searchSpeed")))).ToString();
            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void chkTurn2_CheckStateChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            // Mirrors into chkTurn1, whose own handler then updates grpTurn1 and the message.
            chkTurn1.Checked = chkTurn2.Checked;
        }

        private void trkSeido1_ValueChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            // Shows the stored "stability" value rounded to a whole number, read back from unit
            // data.
            lblStabValue.Text = checked((int)Math.Round(get_UnitDataN("stability"))).ToString();

            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void trkStab_ValueChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            // Shows the stored "accuracy" value in lblSeidoValue.
            lblSeidoValue.Text = checked((int)Math.Round(get_UnitDataN("accuracy"))).ToString();
            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void figsetModel_ModeChanged(object sender, FZ_CustomControl.FigEditModeEventArgs e)
        {
            // Registration is only checked on returning to NORMAL mode while the first tab is
            // selected; other tabs skip straight to the list refresh.
            if (e.Mode == FigEditMode.NORMAL)
            {
                bool tmpbool;
                switch (tcNormal.SelectedIndex)
                {
                    case 0:
                        tmpbool = true;
                        // Passed through a local so the ref result can be written back to
                        // figsetModel.
                        FigureSetControl tmpFig = figsetModel;
                        CheckFigureRegister(modelNo, ref tmpFig, ref tmpbool);
                        figsetModel = tmpFig;
                        grppnlRegister.Visible = false;
                        grppnlIndex.Visible = true;
                        imgMain.Visible = false;
                        imgModel.Visible = true;
                        break;
                }
            }
            RefreshList();
            ListView argList = lstModeList;
            // CompareString with false is a binary comparison returning 0 on equality; an empty
            // second column means the slot is unregistered, so only Entry is enabled.
            if (Operators.CompareString(argList.Items[modelNo].SubItems[1].Text, "", false) == 0)
            {
                btnEntry.Enabled = true;
                btnEdit.Enabled = false;
                btnDelete.Enabled = false;
            }
            else
            {
                btnEntry.Enabled = false;
                btnEdit.Enabled = true;
                btnDelete.Enabled = true;
            }
            argList.Items[modelNo].Focused = true;
            argList.Items[modelNo].Selected = true;
        }

        private void valRotdeg_ValueChanged(object sender, EventArgs e)
        {
            if (!bInit)
                return;
            if (!bRegist)
                return;
            lblMessage.ForeColor = Color.Red;
            lblMessage.Text = GetText("Message5");
            lblMessage.Font = fontBold;
            lblMessage2.Visible = false;
            for (int i = 0; i <= NumModel - 1; i++)
            {
                bModelCheck[i] = false;
            }
            imgModel.Refresh();
        }

        private void imgModel_DisplayUpdate(object sender, EventArgs e)
        {
            // Frame is one pixel outside the 100x100 slot and 102 wide; for modelNo 2 it spans
            // (257,189) to (359,291).
            int lX = checked(18 + modelNo * 120 - 1);
            int lY = 190 - 1;
            imgModel.DrawRectangle(lX, lY, lX + 102, lY + 102);
        }

        private void imgModel_MouseUp(object sender, MouseEventArgs e)
        {
            int lX, lY;
            int i;
            lY = 190;
            i = 0;
            // Tests five slots, i = 0 to 4, at x = 18 + i*120 with inclusive bounds; e.g. a click
            // at (150,200) falls in slot 1 (138 to 238). Clicks between slots leave the selection
            // unchanged.
            do
            {
                lX = 18 + i * 120;
                if (e.X >= lX && e.X <= lX + 100 && e.Y >= lY && e.Y <= lY + 100)
                {
                    // The old row is deselected before modelNo changes so only the new slot stays
                    // highlighted.
                    lstModeList.Items[modelNo].Focused = false;
                    lstModeList.Items[modelNo].Selected = false;
                    modelNo = i;
                    lstModeList.Items[modelNo].Focused = true;
                    lstModeList.Items[modelNo].Selected = true;
                    lstModeList.Focus();
                    return;
                }
                i = i + 1;
            }
            while (i <= 4);
        }
    }
}
