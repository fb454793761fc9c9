namespace ScanEdgeWidth_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        private void limEdgeLevelMono_ValueChangedUpp(object sender, System.EventArgs e)
        {
            if (this._updateFlag == 1)
            {
                return;
            }

            if (this.rdoDiff.Checked && this.limEdgeLevelMono.UppValue <= this.limEdgeLevelMono.LowValue)
            {
                this.limEdgeLevelMono.UppValue = this.limEdgeLevelMono.LowValue + 1;
            }

            if (this.rdoSouMono.Checked)
            {
                set_UnitDataN("edgeLevelUpper", this.limEdgeLevelMono.UppValue);
            }
            else
            {
                set_UnitDataN("edgeLevelUpperAbs", this.limEdgeLevelMono.UppValue);
            }

            this.imgMain.Refresh();
        }

        private void limEdgeLevelMono_ValueChangedLow(object sender, System.EventArgs e)
        {
            if (this._updateFlag == 1)
            {
                return;
            }

            if (this.rdoDiff.Checked && this.limEdgeLevelMono.UppValue <= this.limEdgeLevelMono.LowValue)
            {
                this.limEdgeLevelMono.LowValue = this.limEdgeLevelMono.UppValue - 1;
            }

            if (this.rdoSouMono.Checked)
            {
                set_UnitDataN("edgeLevel", this.limEdgeLevelMono.LowValue);
            }
            else
            {
                set_UnitDataN("edgeLevelAbs", this.limEdgeLevelMono.LowValue);
            }

            this.imgMain.Refresh();
        }
    }
}
