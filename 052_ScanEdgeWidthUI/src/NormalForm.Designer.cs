using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;

namespace ScanEdgeWidth_UI
{
	// Class Form Definition
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{

		// Procedure Form UpdateTargetData
		public override int UpdateTargetData()
		{
			_updateFlag = 1;

			CheckSpecColor();
			if (get_UnitDataN("edgeLevelKind") == 0d)
			{
				if (MonoColor == 0)
				{
					sldEdgeLevelMono.DataIdent = "";
					limEdgeLevelMono.DataIdentUpp = "";
					limEdgeLevelMono.DataIdentLow = "";
					sldEdgeLevel.MaxValue = 100;
					sldEdgeLevel.MinValue = 0;
					sldEdgeLevel.TickFrequency = 20;
					sldEdgeLevel.DataIdent = "edgeLevel";
					limEdgeLevel.MaxValue = 100;
					limEdgeLevel.MinValue = 0;
					limEdgeLevel.DataIdentUpp = "edgeLevelUpper";
					limEdgeLevel.DataIdentLow = "edgeLevel";
					if (get_UnitDataN("edgeLevel") < limEdgeLevel.UppValue)
					{
						limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
						limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
					}
					else
					{
						limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
						limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
					}
					rdoSou.Checked = true;
					rdoZet.Checked = false;
				}
				else
				{
					sldEdgeLevel.DataIdent = "";
					limEdgeLevel.DataIdentUpp = "";
					limEdgeLevel.DataIdentLow = "";
					sldEdgeLevelMono.MaxValue = 100;
					sldEdgeLevelMono.MinValue = 0;
					sldEdgeLevelMono.TickFrequency = 20;
					sldEdgeLevelMono.DataIdent = "edgeLevel";
					limEdgeLevelMono.MaxValue = 100;
					limEdgeLevelMono.MinValue = 0;
					if (get_UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue)
					{
						limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevel");
						limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpper");
					}
					else
					{
						limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpper");
						limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevel");
					}
					limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper";
					limEdgeLevelMono.DataIdentLow = "edgeLevel";
					rdoSouMono.Checked = true;
					rdoZetMono.Checked = false;
				}
			}
			else if (MonoColor == 0)
			{
				sldEdgeLevelMono.DataIdent = "";
				limEdgeLevelMono.DataIdentUpp = "";
				limEdgeLevelMono.DataIdentLow = "";
				sldEdgeLevel.MaxValue = 442;
				sldEdgeLevel.MinValue = 0;
				sldEdgeLevel.TickFrequency = 50;
				sldEdgeLevel.DataIdent = "edgeLevelAbs";
				limEdgeLevel.MaxValue = 442;
				limEdgeLevel.MinValue = 0;
				limEdgeLevel.TickFrequency = 20;
				if (get_UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue)
				{
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
				else
				{
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
				}
				limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs";
				limEdgeLevel.DataIdentLow = "edgeLevelAbs";
				rdoSou.Checked = false;
				rdoZet.Checked = true;
			}
			else
			{
				sldEdgeLevel.DataIdent = "";
				limEdgeLevel.DataIdentUpp = "";
				limEdgeLevel.DataIdentLow = "";
				sldEdgeLevelMono.MaxValue = 255;
				sldEdgeLevelMono.MinValue = 0;
				sldEdgeLevelMono.TickFrequency = 50;
				sldEdgeLevelMono.DataIdent = "edgeLevelAbs";
				limEdgeLevelMono.MaxValue = 255;
				limEdgeLevelMono.MinValue = 0;
				limEdgeLevelMono.TickFrequency = 50;
				if (get_UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue)
				{
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
				else
				{
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevelAbs");
				}
				limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs";
				limEdgeLevelMono.DataIdentLow = "edgeLevelAbs";
				rdoSouMono.Checked = false;
				rdoZetMono.Checked = true;
			}


			valAreaNoC_ValueChanged(valRegionCol, new EventArgs());
			valAreaNoM_ValueChanged(valRegionMono, new EventArgs());

			SetMeasureData();

			_updateFlag = 0;

			return default;
		}
		private void btnOK_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			this.Close();
		}

		private void tcNormal_SelectedIndexChanged(object sender, EventArgs e)
		{

			int n = tcNormal.SelectedIndex;

			if (n >= 0)
			{
				tcNormal.TabPages[n].Controls.Add(this.btnOK);
				tcNormal.TabPages[n].Controls.Add(this.btnCancel);
				tcNormal.TabPages[n].Controls.Add(this.imgMain);
				tcNormal.TabPages[n].Controls.Add(this.imgMainToolStrip);

			}

			// ' 条件ｺﾋﾟｰ選択或いは着地指模様選択ﾀﾌﾞのとき(ﾀﾌﾞｲﾝﾃﾞｯｸｽが2)
			if (n == 2)
			{
				valAreaNoC_ValueChanged(sender, e);
			}
			// ' ﾓﾉｸﾛ選択ﾀﾌﾞのとき(ﾀﾌﾞｲﾝﾃﾞｯｸｽが3)
			if (n == 3)
			{
				if (this.rdoProj.Checked)
				{
					this.grpProj.Visible = true;
					this.grpDiff.Visible = false;
				}
				else
				{
					this.grpProj.Visible = false;
					this.grpDiff.Visible = true;
				}
				valAreaNoM_ValueChanged(sender, e);
				EdgeLevelMode_CheckedChanged_Mono(sender, e);
			}

			// ' 線設定（10/28変更）
			if (n == 1)
			{
				colsetEdge.ImageWindow = imgMain;
			}
			else
			{
				colsetEdge.ImageWindow = null;
			}

			if (n != 0)
			{
				imgMain.subNo = SubNo[n];
			}
			else
			{
				if (chkTransImage.Checked == true)
				{
					imgMain.subNo = SUBNO_MASKIMAGE;
				}
				else
				{
					imgMain.subNo = SubNo[0];
				}
			}

		}

		private void figsetArea_FigureChanged(object sender, EventArgs e)
		{
			valsetScanLine.StopChangeEvent = true;
			valsetScanLine.Value = get_UnitDataN("scanLines");
			valsetScanLine.StopChangeEvent = false;
			figsetArea.DataIdentNum_Figure = 0;
			if (figsetArea.FigCount == 0)
			{
				MessageDialog.Show(GetText("Message1"), GetText("MsgboxTitle"));
			}
			if (chkTransImage.Checked == true)
			{
				imgMain.subNo = SUBNO_MASKIMAGE;
			}
			else
			{
				imgMain.subNo = SubNo[0];
			}
			imgMain.Refresh();

		}

		private void figsetArea_FigureCanceled(object sender, EventArgs e)
		{
			//'本処理IpにてScanLineが設定されるため、キャンセル時には以前の値に戻す。
			chkFixScanWidth.Checked = isFixScanLine;
		}

		private void figsetArea_ModeChanged(object sender, FigEditModeEventArgs e)
		{
			if (e.Mode == FigEditMode.NUMBER)
			{
				isFixScanLine = chkFixScanWidth.Checked;
				chkFixScanWidth.Visible = true;
				grpAreaSet.Enabled = false;
				imgMain.subNo = SUBNO_COMMON;
				grpDisplay.Enabled = false;
			}
			else
			{
				chkFixScanWidth.Visible = false;
				grpAreaSet.Enabled = true;
				if (chkTransImage.Checked == true)
				{
					imgMain.subNo = SUBNO_MASKIMAGE;
				}
				else
				{
					imgMain.subNo = SubNo[0];
				}
				grpDisplay.Enabled = true;
			}
			imgMain.Refresh();
		}

		private void imgMain_MouseUp(object sender, MouseEventArgs e)
		{
			if (grpAreaSet.Enabled & grpAreaSet.Visible)
			{
				System.Drawing.Point ptLaw = imgMain.GetLawPoint(e.X, e.Y);
				SetUnitData("tmpPointData", checked(ptLaw.X * 65536 + ptLaw.Y));
				int iAreaNo = checked((int)Math.Round(get_UnitDataN("Position2AreaNo")));
				if (iAreaNo >= 0)
				{
					iAreaNo = checked((int)Math.Round(iAreaNo / (double)2));
					MenuItemTitle.Text = GetText("AREA") + iAreaNo;
					SetUnitData("tmpAreaNo", iAreaNo);
					if (get_UnitDataN("GetAreaEnabled") == 0)
					{
						MenuItemOff.Checked = true;
						MenuItemOn.Checked = false;
					}
					else
					{
						MenuItemOff.Checked = false;
						MenuItemOn.Checked = true;
					}
					ContextAreaEnabled.Show(imgMain, new Point(e.X, e.Y));
				}
			}
		}

		private void MenuItemOff_Click(object sender, EventArgs e)
		{
			int iIndex = int.Parse(MenuItemTitle.Text.Split(':')[1]);
			SetUnitData("SetAreaEnabled", checked(iIndex * 65536 + 0));
			imgMain.Refresh();
		}

		private void MenuItemOn_Click(object sender, EventArgs e)
		{
			int iIndex = int.Parse(MenuItemTitle.Text.Split(':')[1]);
			SetUnitData("SetAreaEnabled", checked(iIndex * 65536 + 1));
			imgMain.Refresh();
		}

		private void colsetEdge_ColorExtracted(object sender, EventArgs e)
		{
			if (chkSpec.Checked == true)
			{

				int[] iSpec = new int[1];
				colsetEdge.GetFigureColor(ref iSpec);

				int iStatus = SetUnitFigure(1, ref iSpec);
				if (iStatus != 0)
				{
					switch (iStatus)
					{
						case -120:
							MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
							break;
					}
				}
				else
				{
					//２值化设定
					int iSpecColor = checked((int)Math.Round(get_UnitDataN("Color")));
					int iGrayLevel = checked((int)Math.Round(get_UnitDataN("colorDev")));

					colsetEdge.R = checked((int)Math.Round((iSpecColor & 16711680) / (double)65536));
					colsetEdge.G = checked((int)Math.Round((iSpecColor & 65280) / (double)256));
					colsetEdge.B = (iSpecColor & 255);

					colsetEdge.GR = checked((int)Math.Round((iGrayLevel & 16711680) / (double)65536));
					colsetEdge.GG = checked((int)Math.Round((iGrayLevel & 65280) / (double)256));
					colsetEdge.GB = (iGrayLevel & 255);
				}
			}

		}

		private void rdoSou_CheckedChanged(object sender, EventArgs e)
		{
			if (_updateFlag == 1)
			{
				// ' アイテム設定値がセットされた状態でのオブジェクト変化による影響を遮断
				return;
			}

			if (rdoSou.Checked == true)
			{
				sldEdgeLevel.MaxValue = 100;
				sldEdgeLevel.MinValue = 0;
				sldEdgeLevel.DataIdent = "edgeLevel";
				sldEdgeLevel.Measurement = get_UnitDataN("edgeLevel");
				limEdgeLevel.MaxValue = 100;
				limEdgeLevel.MinValue = 0;
				limEdgeLevel.DataIdentLow = "edgeLevel";
				limEdgeLevel.DataIdentUpp = "edgeLevelUpper";
				if (get_UnitDataN("edgeLevel") < limEdgeLevel.UppValue)
				{
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
				}
				else
				{
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
				}

				set_UnitDataN("edgeLevelKind", 0);
			}
			else
			{
				sldEdgeLevel.MaxValue = 442;
				sldEdgeLevel.MinValue = 0;
				sldEdgeLevel.TickFrequency = 50;
				sldEdgeLevel.DataIdent = "edgeLevelAbs";
				sldEdgeLevel.Measurement = get_UnitDataN("edgeLevelAbs");
				limEdgeLevel.MaxValue = 442;
				limEdgeLevel.MinValue = 0;
				limEdgeLevel.DataIdentLow = "edgeLevelAbs";
				limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs";
				if (get_UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue)
				{
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
				else
				{
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
				}

				set_UnitDataN("edgeLevelKind", 1);
			}

			sldEdgeLevel.Refresh();
			limEdgeLevel.Refresh();

			imgMain.Refresh();
		}

		private void EdgeLevelMode_CheckedChanged_Mono(object sender, EventArgs e)
		{
			if (_updateFlag == 1)
			{
				// ' アイテム設定値がセットされた状態でのオブジェクト変化による影響を遮断
				return;
			}

			if (rdoSouMono.Checked == true)
			{
				sldEdgeLevelMono.MaxValue = 100;
				sldEdgeLevelMono.MinValue = 0;
				sldEdgeLevelMono.DataIdent = "edgeLevel";
				limEdgeLevelMono.MaxValue = 100;
				limEdgeLevelMono.MinValue = 0;
				limEdgeLevelMono.DataIdentLow = "edgeLevel";
				limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper";
				if (get_UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue)
				{
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevel");
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpper");
				}
				else
				{
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpper");
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevel");
				}

				set_UnitDataN("edgeLevelKind", 0);

			}
			else
			{
				sldEdgeLevelMono.MaxValue = 255;
				sldEdgeLevelMono.MinValue = 0;
				sldEdgeLevelMono.TickFrequency = 50;
				sldEdgeLevelMono.DataIdent = "edgeLevelAbs";
				limEdgeLevelMono.MaxValue = 255;
				limEdgeLevelMono.MinValue = 0;
				limEdgeLevelMono.DataIdentLow = "edgeLevelAbs";
				limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs";
				if (get_UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue)
				{
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
				else
				{
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevelAbs");
				}

				set_UnitDataN("edgeLevelKind", 1);
			}
			sldEdgeLevelMono.Refresh();
			limEdgeLevelMono.Refresh();

			imgMain.Refresh();
		}

		private void btnMeasure_Click(object sender, EventArgs e)
		{
			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
			imgMain.Refresh();
		}

		private void SetMeasureData()
		{
			lblEdgeWithMax.Text = string.Format("{0:0.0000}", get_UnitDataN("MAXW"));
			lblEdgeWithMin.Text = string.Format("{0:0.0000}", get_UnitDataN("MINW"));
			lblEdgeWithAve.Text = string.Format("{0:0.0000}", get_UnitDataN("AVEW"));
			lblLostPoint.Text = string.Format("{0:0}", get_UnitDataN("LOST"));
		}

		private void chkSpec_CheckStateChanged(object sender, EventArgs e)
		{
			CheckSpecColor();
		}

		private void CheckSpecColor()
		{
			//２値化設定
			colsetEdge.Enabled = chkSpec.Checked;
			grpDetection.Enabled = chkSpec.Checked;
			sldColorLevel.Enabled = chkSpec.Checked;

			if (isCheckState != chkSpec.Checked)
			{
				isCheckState = chkSpec.Checked;
				if (chkSpec.Checked == true)
				{
					//仕様設定
					limEdgeLevel.Visible = false;
					lblLower.Visible = false;
					lblUpper.Visible = false;
					sldEdgeLevel.Visible = true;
					grpParameter.Height = 222;
					LabelEx10.Location = new System.Drawing.Point(9, 152);
					sldColorLevel.Location = new System.Drawing.Point(16, 167);
					grpNoise.Location = new System.Drawing.Point(13, 354);

					set_UnitDataN("edgeLevel", 50);
					set_UnitDataN("edgeLevelAbs", 20);
					if (rdoSou.Checked)
					{
						sldEdgeLevel.DataIdent = "edgeLevel";
						sldEdgeLevel.MaxValue = 100;
					}
					else
					{
						sldEdgeLevel.DataIdent = "edgeLevelAbs";
						sldEdgeLevel.MaxValue = 442;
					}

				}
				else
				{
					//スペックOFF
					limEdgeLevel.Visible = true;
					lblLower.Visible = true;
					lblUpper.Visible = true;
					sldEdgeLevel.Visible = false;
					grpParameter.Height = 267;
					LabelEx10.Location = new System.Drawing.Point(9, 197);
					sldColorLevel.Location = new System.Drawing.Point(16, 212);
					grpNoise.Location = new System.Drawing.Point(13, 398);

					set_UnitDataN("edgeLevel", 50);
					set_UnitDataN("edgeLevelUpper", 100);

					set_UnitDataN("edgeLevelAbs", 20);
					set_UnitDataN("edgeLevelUpperAbs", 442);
					if (rdoSou.Checked)
					{
						limEdgeLevel.MinValue = 0;
						limEdgeLevel.MaxValue = 100;
						limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
						limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
					}
					else
					{
						limEdgeLevel.MinValue = 0;
						limEdgeLevel.MaxValue = 442;
						limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
						limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					}
				}
			}
		}

		private void valsetScanLine_ValueChanged(object sender, EventArgs e)
		{
			imgMain.Refresh();
		}

		private void chkAreaEnabled_CheckStateChanged(object sender, EventArgs e)
		{
			if (now_edit == true)
				return;
			now_edit = true;
			int iValue;
			if (chkAreaEnabledC.Checked == true)
			{
				iValue = 1;
			}
			else
			{
				iValue = 0;
			}

			// 変更：2009-03-23
			iValue = checked((int)Math.Round(iValue + valRegionCol.Value * 65536));

			SetUnitData("SetAreaEnabled", iValue);

			now_edit = false;
		}

		private void chkAreaEnabledM_CheckStateChanged(object sender, EventArgs e)
		{
			if (now_edit == true)
				return;
			now_edit = true;
			int iValue;
			if (chkAreaEnabledM.Checked == true)
			{
				iValue = 1;
			}
			else
			{
				iValue = 0;
			}

			// 変更：2009-03-23
			iValue = checked((int)Math.Round(iValue + valRegionMono.Value * 65536));

			SetUnitData("SetAreaEnabled", iValue);

			now_edit = false;
		}

		private void valAreaNoM_ValueChanged(object sender, EventArgs e)
		{
			if (now_edit == true)
				return;
			now_edit = true;

			SetUnitData("tmpAreaNo", valRegionMono.Value);
			int iValue = checked((int)Math.Round(get_UnitDataN("GetAreaEnabled")));

			if (iValue == 1)
			{
				chkAreaEnabledM.Checked = true;
			}
			else
			{
				chkAreaEnabledM.Checked = false;
			}
			chkAreaEnabledM.DataIdent = "area_enabled" + valRegionMono.Value.ToString("0000");

			now_edit = false;

		}

		private void valAreaNoC_ValueChanged(object sender, EventArgs e)
		{
			if (now_edit == true)
				return;
			now_edit = true;

			SetUnitData("tmpAreaNo", valRegionCol.Value);
			int iValue = checked((int)Math.Round(get_UnitDataN("GetAreaEnabled")));

			if (iValue == 1)
			{
				chkAreaEnabledC.Checked = true;
			}
			else
			{
				chkAreaEnabledC.Checked = false;
			}
			chkAreaEnabledC.DataIdent = "area_enabled" + valRegionCol.Value.ToString("0000");

			now_edit = false;
		}

		private void rdoProj_CheckedChanged(object sender, EventArgs e)
		{
			if (!rdoProj.Checked)
			{
				set_UnitDataN("edgeLevel", 50);
				set_UnitDataN("edgeLevelUpper", 100);
				set_UnitDataN("edgeLevelAbs", 20);
				set_UnitDataN("edgeLevelUpperAbs", 255);
				if (rdoSouMono.Checked)
				{
					limEdgeLevelMono.MinValue = 0;
					limEdgeLevelMono.MaxValue = 100;
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpper");
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevel");
				}
				else
				{
					limEdgeLevelMono.MinValue = 0;
					limEdgeLevelMono.MaxValue = 255;
					limEdgeLevelMono.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevelMono.LowValue = get_UnitDataN("edgeLevelAbs");
				}
			}
			else
			{
				set_UnitDataN("edgeLevel", 50);
				set_UnitDataN("edgeLevelAbs", 20);
				if (rdoSouMono.Checked)
				{
					sldEdgeLevelMono.DataIdent = "edgeLevel";
					sldEdgeLevelMono.MinValue = 0;
					sldEdgeLevelMono.MaxValue = 100;
				}
				else
				{
					sldEdgeLevelMono.DataIdent = "edgeLevelAbs";
					sldEdgeLevelMono.MinValue = 0;
					sldEdgeLevelMono.MaxValue = 255;
				}

				sldEdgeLevelMono.Visible = true;
				limEdgeLevelMono.Visible = false;
				lblUpperMono.Visible = false;
				lblLowerMono.Visible = false;
				grpParameterM.Height = 265;
				grpNoiseM.Location = new System.Drawing.Point(13, 376);

			}

			grpProj.Visible = true;
			grpDiff.Visible = false;

			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
			imgMain.Refresh();

		}

		private void rdoDiff_CheckedChanged(object sender, EventArgs e)
		{
			grpProj.Visible = false;
			grpDiff.Visible = true;

			if (rdoDiff.Checked)
			{
				sldEdgeLevelMono.Visible = false;
				limEdgeLevelMono.Visible = true;
				lblUpperMono.Visible = true;
				lblLowerMono.Visible = true;
				grpParameterM.Height = 310;
				grpNoiseM.Location = new System.Drawing.Point(13, 431);
			}

			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
			imgMain.Refresh();
		}

		private void chkTransImage_CheckStateChanged(object sender, EventArgs e)
		{
			if (chkTransImage.Checked == true)
			{
				imgMain.subNo = SUBNO_MASKIMAGE;
			}
			else
			{
				imgMain.subNo = SubNo[0];
			}

		}

		private void LimitSlider2_ValueChangedUpp(object sender, EventArgs e)
		{
			if (_updateFlag == 1)
			{
				// ' アイテム設定値がセットされた状態でのオブジェクト変化による影響を遮断
				return;
			}

			if (!chkSpec.Checked == true)
			{
				if (limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1;
				}
			}


			if (rdoSou.Checked)
			{
				set_UnitDataN("edgeLevelUpper", limEdgeLevel.UppValue);
			}
			else
			{
				set_UnitDataN("edgeLevelUpperAbs", limEdgeLevel.UppValue);
			}
			imgMain.Refresh();
		}

		private void LimitSlider2_ValueChangedLow(object sender, EventArgs e)
		{
			if (_updateFlag == 1)
			{
				// ' アイテム設定値がセットされた状態でのオブジェクト変化による影響を遮断
				return;
			}

			if (!chkSpec.Checked == true)
			{
				if (limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1;
				}
			}

			if (rdoSou.Checked)
			{
				set_UnitDataN("edgeLevel", limEdgeLevel.LowValue);
			}
			else
			{
				set_UnitDataN("edgeLevelAbs", limEdgeLevel.LowValue);
			}
			imgMain.Refresh();
		}
	}
}
