/*
 * Edits the settings of a search unit whose models are stored as figures, one slot per model, plus
 * one region figure and the search parameters. Load runs InitControl, which records camera format
 * and size and sets bColorVGA. Load then builds the model list from the colon-separated
 * "FigPosList" unit string and derives the per-model flags bFigureCheck and bModelCheck, which
 * UpdateMessage turns into the status text. The single figsetModel editor is re-targeted by tab
 * and by the selected model, and its edits are checked against stored unit figures. Parameter
 * handlers clear bModelCheck once bRegist shows any registration, and bInit keeps handlers idle
 * until Load completes.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ProcItemForm;
namespace FlexibleSearch_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>
		/// Setter moves the rdoSou1_CheckedChanged subscription from the old control to the new
		/// one, so a replaced control never keeps the handler and the new one never gets it twice;
		/// Synchronized makes the setter lock on the form instance.
		/// </summary>
		internal virtual FZ_CustomControl.RadioButtonEx rdoSou1
		{
			get
			{
				return _rdoSou1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A fresh delegate still unsubscribes correctly, because delegate removal matches
				// on target object and method, not on the delegate instance.
				System.EventHandler handler = new System.EventHandler(rdoSou1_CheckedChanged);
				if (_rdoSou1 != null)
				{
					_rdoSou1.CheckedChanged -= handler;
				}
				_rdoSou1 = value;
				if (_rdoSou1 != null)
				{
					_rdoSou1.CheckedChanged += handler;
				}
			}
		}

		internal virtual FZ_CustomControl.RadioButtonEx rdoKei1
		{
			get
			{
				return _rdoKei1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rdoKei1 = value;
			}
		}

		internal virtual FZ_CustomControl.GroupPanel GroupPanel3
		{
			get
			{
				return _GroupPanel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupPanel3 = value;
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblCandidateLv
		{
			get
			{
				return _lblCandidateLv;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblCandidateLv = value;
			}
		}

		internal virtual FZ_CustomControl.ValueSetControl valCandidateLv
		{
			get
			{
				return _valCandidateLv;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_valCandidateLv = value;
			}
		}

		internal virtual FZ_CustomControl.CheckBoxEx chkSubPix
		{
			get
			{
				return _chkSubPix;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_chkSubPix = value;
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblChopAngle
		{
			get
			{
				return _lblChopAngle;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblChopAngle = value;
			}
		}

		/// <summary>
		/// Same rewiring pattern as rdoSou1, here for ValueChanged and valRotdeg_ValueChanged.
		/// </summary>
		internal virtual FZ_CustomControl.ValueSetControl valRotdeg
		{
			get
			{
				return _valRotdeg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = new System.EventHandler(valRotdeg_ValueChanged);
				if (_valRotdeg != null)
				{
					_valRotdeg.ValueChanged -= handler;
				}
				_valRotdeg = value;
				if (_valRotdeg != null)
				{
					_valRotdeg.ValueChanged += handler;
				}
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblStabValue2
		{
			get
			{
				return _lblStabValue2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblStabValue2 = value;
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblSeidoValue
		{
			get
			{
				return _lblSeidoValue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblSeidoValue = value;
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblStabValue
		{
			get
			{
				return _lblStabValue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblStabValue = value;
			}
		}

		/// <summary>
		/// Moves two subscriptions together, MouseUp and DisplayUpdate, so old and new image
		/// windows never share handlers.
		/// </summary>
		internal virtual FZ_CustomControl.SetupImageWindow imgModel
		{
			get
			{
				return _imgModel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.MouseEventHandler mouseUpHandler = new System.Windows.Forms.MouseEventHandler(imgModel_MouseUp);
				System.EventHandler displayUpdateHandler = new System.EventHandler(imgModel_DisplayUpdate);
				if (_imgModel != null)
				{
					_imgModel.MouseUp -= mouseUpHandler;
					_imgModel.DisplayUpdate -= displayUpdateHandler;
				}
				_imgModel = value;
				if (_imgModel != null)
				{
					_imgModel.MouseUp += mouseUpHandler;
					_imgModel.DisplayUpdate += displayUpdateHandler;
				}
			}
		}

		internal virtual FZ_CustomControl.SetupImageWindowToolStrip imgMainToolStrip
		{
			get
			{
				return _imgMainToolStrip;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_imgMainToolStrip = value;
			}
		}

		private void NormalForm_Load(object sender, System.EventArgs e)
		{
			// Must run first: InitControl is what sets bColorVGA, which the next test reads.
			this.InitControl();
			// Only a colour 640x480 camera enables rdoKei1; any other camera disables it and
			// forces searchMode to 0.
			if (this.bColorVGA)
			{
				//カラーVGAの処理
				this.rdoSou1.Enabled = true;
				this.rdoKei1.Enabled = true;
			}
			else
			{
				this.rdoSou1.Enabled = true;
				this.rdoKei1.Enabled = false;
				set_UnitDataN("searchMode", 0);
			}
			//モデルリストの更新
			this.RefreshList();
			this.lstModeList.Items[0].Focused = true;
			this.lstModeList.Items[0].Selected = true;
			//モデルの情報更新
			if (this.lstModeList.Items[0].SubItems[1].Text == "")
			{
				(this.btnEntry).Enabled = true;
				(this.btnEdit).Enabled = false;
				(this.btnDelete).Enabled = false;
			}
			else
			{
				(this.btnEntry).Enabled = false;
				(this.btnEdit).Enabled = true;
				(this.btnDelete).Enabled = true;
			}
			//ボタンの使用可能状態を更新
			this.UpdateAllModelState();
			// Both flag arrays must be filled before UpdateMessage, which reads them.
			this.UpdateAllFigureState();
			this.UpdateMessage();
			//Tag Of Image Window
			this.tsbNormal.TabControl = this.tcNormal;
			// Set last so handlers triggered while controls were being filled return early.
			this.bInit = true;
		}

		/// <summary>
		/// Entry and Edit behave the same: SetModelData opens the figure editor on the current
		/// modelNo slot.
		/// </summary>
		private void btnEnt_Click(System.Object sender, System.EventArgs e)
		{
			//「登録」ボタン
			this.SetModelData();
			//モデル登録空間の初期化
			this.imgModel.Refresh();
		}

		private void btnEdi_Click(System.Object sender, System.EventArgs e)
		{
			//「変更」ボタン
			this.SetModelData();
			this.imgModel.Refresh();
		}

		private void btnDel_Click(System.Object sender, System.EventArgs e)
		{
			int[] tempFig = new int[1];
			// Writes a one-element zero array as the figure of the current model, then clears both
			// flags for that slot.
			this.SetUnitFigure(this.modelNo, ref tempFig);
			this.bFigureCheck[this.modelNo] = false;
			this.bModelCheck[this.modelNo] = false;
			this.UpdateMessage();
			// RefreshList re-reads FigPosList so the list's second column reflects the deletion.
			this.RefreshList();
			(this.btnEntry).Enabled = true;
			//変更・削除ボタンは使えなくする
			(this.btnEdit).Enabled = false;
			(this.btnDelete).Enabled = false;
			this.imgModel.Refresh();
		}

		/// <summary>
		/// モデルの有効無効判定
		/// </summary>
		/// <param name="modelNo">判定するモデル番号</param>
		/// <returns>モデルが有効かどうか</returns>
		private bool UpdateModelState(int modelNo)
		{
			double buf = 0;
			// Reads the unit item at modelStateNo + modelNo; for example modelStateNo 100 and
			// modelNo 3 read item 103, and only an exact value of 1 makes the model valid.
			this.GetUnitData(this.modelStateNo + modelNo, ref buf);
			return (buf == 1);
		}

		/// <summary>
		/// モデル無効有効状態を更新
		/// </summary>
		private void UpdateAllModelState()
		{
			int i = 0;
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				// Loops over slots 0 to NumModel - 1, so bModelCheck needs at least NumModel
				// entries.
				this.bModelCheck[i] = this.UpdateModelState(i);
			}
		}

		/// <summary>
		/// 図形登録状態を更新
		/// </summary>
		private void UpdateAllFigureState()
		{
			// Splits FigPosList on ':'; for example "a::b" gives entries a, empty, b, so slots 0
			// and 2 are marked registered and slot 1 is not.
			var tmpBuf = get_UnitDataS("FigPosList").Split(":".ToCharArray());
			int i = 0;
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				if (tmpBuf[i] == "")
				{
					this.bFigureCheck[i] = false;
				}
				else
				{
					this.bFigureCheck[i] = true;
				}
			}
		}

		/// <summary>
		/// 警告メッセージの値を更新
		/// </summary>
		private void UpdateMessage()
		{
			//登録状態
			int RegistState = 0; //0:未登録 1:図形登録済み 2:モデル未登録あり
			// States: 0 means no slot has a figure, 1 means some slots have figures and all of
			// those are valid, 2 means some slot with a figure is invalid; slots without figures
			// never change the state.
			int i = 0;
			//一度でも図形が登録されていれば
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				if (this.bFigureCheck[i])
				{
					RegistState = 1;
					//図形を登録した後モデルが未登録であれば
					if (!this.bModelCheck[i])
					{
						RegistState = 2;
						// State 2 wins over everything, so the scan stops; for example figures
						// {T,T} with validity {T,F} give 1 at slot 0, then 2 at slot 1.
						break;
					}
				}
			}
			// lblMessage2 is shown only in state 1; states 0 and 2 use bold red text.
			if (RegistState == 0)
			{
				//警告メッセージ(登録してください)
				(this.lblMessage).ForeColor = System.Drawing.Color.Red;
				(this.lblMessage).Text = GetText("Message1");
				(this.lblMessage).Font = fontBold;
				(this.lblMessage2).Visible = false;
			}
			else if (RegistState == 1)
			{
				//登録を促すメッセージ(全モデル登録してください)
				(this.lblMessage).ForeColor = System.Drawing.Color.Black;
				(this.lblMessage).Text = GetText("Message3");
				(this.lblMessage).Font = fontRegular;
				(this.lblMessage2).Visible = true;
			}
			else if (RegistState == 2)
			{
				//警告メッセージ(登録して下さい)
				(this.lblMessage).ForeColor = System.Drawing.Color.Red;
				(this.lblMessage).Text = GetText("Message5");
				(this.lblMessage).Font = fontBold;
				(this.lblMessage2).Visible = false;
			}
		}

		/// <summary>
		/// モデル登録フレームを開く
		/// </summary>
		private void SetModelData()
		{
			//図形登録設定
			this.figsetModel.DeleteDisable = false;
			// Model registration allows up to 8 figures with OR/NOT combining, unlike the single
			// region figure on tab 1.
			this.figsetModel.FigureMax = 8;
			this.figsetModel.OrNotEnabled = true;
			this.figsetModel.SwitchEditMode();
			//インデックスをセット
			this.figsetModel.DataIdentNum_Figure = this.modelNo;
			//メモリーデータ名称を可変する
			this.figsetModel.DataIdent = "ModelRegist";
			//INGV用
			this.grppnlRegister.Visible = true;
			// Swaps from the index panel and imgModel to the register panel and imgMain;
			// figsetModel_FigureCanceled swaps back.
			this.grppnlIndex.Visible = false;
			this.imgMain.Visible = true;
			this.imgModel.Visible = false;
			this.imgMain.subNo = this.SUBNO_COMMON;
		}

		/// <summary>
		/// モデルリストを更新
		/// </summary>
		private void RefreshList()
		{
			int i = 0;
			ListViewItem lvi;
			// Items are created only once; later calls only rewrite column 1.
			if (this.lstModeList.Items.Count == 0)
			{
				//リストの作成
				for (i = 0; i <= this.NumModel - 1; i++)
				{
					// Item text is the localized model text followed by the slot index, starting
					// at 0.
					lvi = new ListViewItem(GetText("Model") + i.ToString());
					lvi.SubItems.Add("");
					this.lstModeList.Items.Add(lvi);
					//モデル名を追加 
				}
			}
			// bRegist is recomputed from scratch and becomes true if any slot's entry is
			// non-empty; the parameter handlers use it to decide whether to invalidate models.
			this.bRegist = false;
			var figs = get_UnitDataS("FigPosList").Split(":".ToCharArray());
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				//一つでも登録されていたら
				if (!this.bRegist & figs[i] != "")
				{
					this.bRegist = true;
				}
				// Column 1 keeps the raw FigPosList entry, and other handlers test it for
				// emptiness to pick which buttons are enabled.
				this.lstModeList.Items[i].SubItems[1].Text = figs[i];
			}
		}

		private void btnOK_Click(System.Object sender, System.EventArgs e)
		{
			//===工程間のメモリチェックを実行===
			if (get_UnitDataN("checkMemory") != 0)
			{
				// A non-zero checkMemory shows the joined four-line message and returns before
				// DialogResult is set, so the form stays open.
				string msg1, msg2;
				msg1 = GetText("MessageMemoryNG1") + "\r\n" + GetText("MessageMemoryNG2") + "\r\n" + GetText("MessageMemoryNG3") + "\r\n" + GetText("MessageMemoryNG4");
				msg2 = GetText("MsgboxTitle");

				//メモリチェックエラーの場合にOKボタンを押しても画面を閉じない
				FZ_CustomControl.MessageDialog.Show(msg1, msg2, MessageBoxButtons.OK);

				return;
			}
			//===ここまで===
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
			// Reached only when checkMemory is 0.
			this.Close();
		}

		private void btnCancel_Click(System.Object sender, System.EventArgs e)
		{
			// Cancel closes the form with no memory check.
			this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.Close();
		}

		private void tcNormal_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			// OK, Cancel, imgMain and the toolstrip are single shared controls; adding them to the
			// selected page moves them there, because Controls.Add takes a control away from its
			// previous parent.
			int Child_ID = this.tcNormal.SelectedIndex;
			//タブをコントロールの規定値に戻す
			if (Child_ID >= 0)
			{
				this.tcNormal.TabPages[Child_ID].Controls.Add(this.btnOK);
				this.tcNormal.TabPages[Child_ID].Controls.Add(this.btnCancel);
			}
			this.tcNormal.TabPages[Child_ID].Controls.Add(this.imgMain);
			this.tcNormal.TabPages[Child_ID].Controls.Add(this.imgMainToolStrip);
			//通常はImageWindow2、背景画像はImageWindow
			if (Child_ID == 0)
			{
				// Tab 0 shows imgModel; every other tab shows imgMain.
				this.imgMain.Visible = false;
				this.imgModel.Visible = true;
			}
			else
			{
				this.imgMain.Visible = true;
				this.imgModel.Visible = false;
			}
			//メモリーデータ名称
			if (Child_ID == 0)
			{
				// Tab 0 puts the editor back into the register panel and points it at the model
				// data named "ModelRegist".
				this.grppnlRegister.Controls.Add(this.figsetModel);
				this.figsetModel.DataIdent = "ModelRegist";
				this.figsetModel.UnregisteredMessage = "#Unregistered";
			}
			else if (Child_ID == 1)
			{
				this.tcNormal.TabPages[Child_ID].Controls.Add(this.figsetModel);
				this.figsetModel.DeleteDisable = false;
				this.figsetModel.FigureMax = 1;
				this.figsetModel.OrNotEnabled = false;
				// The region figure uses slot NumIndex * NumModel; for example NumIndex 1 and
				// NumModel 4 give 4. figsetModel_FigureChanged checks the same slot for tab 1.
				this.figsetModel.DataIdentNum_Figure = this.NumIndex * this.NumModel;
				this.figsetModel.DataIdent = "areaFigureGroup";
				this.figsetModel.UnregisteredMessage = "#FullScreen";
			}
			//サブ番号切り替え
			if (Child_ID == 1)
			{
				// Tab 1 uses the fixed sub number 10001, tab 2 uses SUBNO_MEASUREPARAM, and every
				// other tab uses SUBNO_COMMON.
				this.imgMain.subNo = 10001;
			}
			else if (Child_ID == 2)
			{
				this.imgMain.subNo = this.SUBNO_MEASUREPARAM;
			}
			else
			{
				this.imgMain.subNo = this.SUBNO_COMMON;
			}
			//表示を更新
			this.imgMain.Refresh();
		}

		//INGV用
		//---------------------------------
		private void lstModeList_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			//アクティブモデルを入れ替える
			if (this.lstModeList.FocusedItem == null) {
				// With no focused item there is no slot to act on, so the handler leaves modelNo
				// and the buttons unchanged.
				return;
			}
			// modelNo changes only while something is selected, so on deselection it keeps the
			// previous slot.
			if (this.lstModeList.SelectedIndices.Count != 0)
			{
				//Activeのモデル番号を格納
			this.modelNo = this.lstModeList.FocusedItem.Index;
			}

			((FZ_CustomControl.ControlBase)this.btnEntry).DataIdent = "ModelRegistAct" + this.modelNo.ToString();
			((FZ_CustomControl.ControlBase)this.btnEdit).DataIdent = "ModelRegistAct" + this.modelNo.ToString();
			((FZ_CustomControl.ControlBase)this.btnDelete).DataIdent = "ModelRegistAct" + this.modelNo.ToString();
			// The three buttons get data identifiers built from the slot, for example
			// "ModelRegistAct2" for slot 2, before their enabled state is chosen.
			try
			{
				// A registered slot allows Edit and Delete only, and an empty one allows Entry
				// only.
				if (this.lstModeList.Items[this.modelNo].SubItems[1].Text != "")
				{
					(this.btnEntry).Enabled = false;
					(this.btnEdit).Enabled = true;
					(this.btnDelete).Enabled = true;
				}
				else
				{
					(this.btnEntry).Enabled = true;
					(this.btnEdit).Enabled = false;
					(this.btnDelete).Enabled = false;
				}
				this.imgModel.Refresh();
			}
			catch (Exception) {
			}
		}
		//-----------------

		//---------------------------------
		//コントロールの初期化
		//---------------------------------
		private void InitControl()
		{
			bool COLOR = false;
			int Width = 0;
			int Height = 0;
			ListView lstobj;

			this.imgMain.magnification = -1;
			this.imgModel.magnification = -1;
			this.imgMain.unitNo = this.unitNo;
			// Figures edited in figsetModel are drawn on imgMain, while imgModel shows the
			// SUBNO_ORIGINAL image.
			this.figsetModel.ImageWindow = this.imgMain;
			this.imgModel.unitNo = this.unitNo;
			this.imgModel.subNo = this.SUBNO_ORIGINAL;

			//カメラ画像形式
			this.set_UnitDataN("cameraColor", GetImageFormat(0));
			// Only format value 2 sets COLOR, which later feeds the bColorVGA test.
			if (GetImageFormat(0) == 2)
			{
				COLOR = true;
			}

			//外観（コントロールのキャプション）
			//---導入確認部---
			this.rdoDo.Text = GetText("Do");
			this.rdoUndo.Text = GetText("DoNot");
			this.grpTotalJudge.TitleText = GetText("Reflect");
			//---出力パラメータ---
			this.TabPage1.Text = GetText("OutputParam");
			this.lblSerchX.Text = GetText("SearchX");
			this.lblSerchY.Text = GetText("SearchY");
			this.lblSerchAngle.Text = GetText("SearchAngle");
			this.lblSoukanTitle.Text = GetText("Correlation");
			//---判定条件---
			this.grpCondition.TitleText = GetText("JudgeCond");
			//---計測パラメータ---
			this.tabMenu3.Text = GetText("MessureParam");
			//---領域設定---
			this.tabMenu2.Text = GetText("RegionSet");
			//---モデル設定---
			this.tabMenu1.Text = GetText("ModelRegist");

			this.btnEntry.Text = GetText("Regist");
			this.btnEdit.Text = GetText("Edit");
			this.btnDelete.Text = GetText("Delete");
			//---モデル導入---
			this.grpModelEntry.TitleText = GetText("SetModel");
			this.btnOK.Text = GetText("OK");
			this.btnCancel.Text = GetText("Cancel");
			this.figsetModel.CautionMessage = GetText("Message1");
			this.lblMessage2.Text = GetText("Message4");
			this.lblSearchMode1.Text = GetText("CullNum");
			this.lblSearchMode2.Text = GetText("CullNum");
			this.rdoSou1.Text = GetText("CR");
			this.rdoSou2.Text = GetText("CR");
			this.rdoKei1.Text = GetText("PT");
			this.rdoKei2.Text = GetText("PT");
			this.grpTurn1.TitleText = GetText("Rotation");
			this.grpTurn2.TitleText = GetText("Rotation");
			this.lblTurnRange1.Text = GetText("RotationAngle");
			this.lblTurnRange2.Text = GetText("RotationAngle");
			//---条件設定---
			this.chkSerch1.Text = GetText("Robust");
			this.chkSubPix.Text = GetText("SubPix");
			this.lblSeido1.Text = GetText("Precision");
			this.lblAntei2.Text = GetText("Stability");
			this.lblHighSpeed1.Text = GetText("HighSp");
			this.lblHighSpeed1A.Text = GetText("HighSp");
			this.lblHighSpeed2.Text = GetText("HighSp");
			this.lblHighSeido1.Text = GetText("HighPrecision");
			this.lblStab2.Text = GetText("Stab");
			this.lblAntei1.Text = GetText("Stability");
			this.lblStab.Text = GetText("Stab");
			this.lblCandidateLv.Text = GetText("CandidateLv");
			//---計測パラメータ---
			this.lblMeassurement.Text = GetText("MeasureMsg");
			this.btnMeassure.Text = GetText("Measure");
			this.lblChopAngle.Text = GetText("ChoppingAngle");
			this.grpPanelPage1.TitleText = GetText("ModelParam");
			this.grpPanelPage2.TitleText = GetText("ModelParam");
			this.GroupPanel3.TitleText = GetText("MeasureCond");

			//グループパネル
			this.grpPanelPage1.Location = new System.Drawing.Point(13, 15);
			this.grpPanelPage2.Location = new System.Drawing.Point(13, 15);

			//モデルリスト
			lstobj = this.lstModeList;
			lstobj.View = System.Windows.Forms.View.Details;
			// Column 0 holds the model name, 94 pixels wide; column 1, 200 pixels wide, holds each
			// slot's FigPosList entry.
			lstobj.Columns.Add(GetText("Model"), 94, System.Windows.Forms.HorizontalAlignment.Center);
			lstobj.Columns.Add(GetText("Center"), 200, System.Windows.Forms.HorizontalAlignment.Center);
			lstobj.FullRowSelect = true;
			lstobj = null;

			//リミットボックスの値設定
			FZ_CustomControl.LimitBox lk = this.limTurnRange;
			// Angle boxes take whole numbers from -180 to 180, position boxes take four decimals
			// within ±99999.9999, and the correlation box takes 0 to 100.
			lk.MinValue = -180;
			lk.MaxValue = 180;
			lk.DecimalDigits = 0;
			lk = null;

			lk = this.limSerchX;
			lk.MinValue = -99999.9999;
			lk.MaxValue = 99999.9999;
			lk.DecimalDigits = 4;
			lk = null;

			lk = this.limSerchY;
			lk.MinValue = -99999.9999;
			lk.MaxValue = 99999.9999;
			lk.DecimalDigits = 4;
			lk = null;

			lk = this.limSerchAngle;
			lk.MinValue = -180;
			lk.MaxValue = 180;
			lk.DecimalDigits = 0;
			lk = null;

			lk = this.limSoukanVal;
			lk.MinValue = 0;
			lk.MaxValue = 100;
			lk.DecimalDigits = 0;
			lk = null;
			//---２０１１年新規改造---
			this.coorsetParam.CalibrationModeSupport = true;
			this.coorsetParam.ScrollModeSupport = true;

			// カメラ画像サイズ
			//画像サイズ取得時に上位との通信エラーがあると画面倍率1の画像サイズを設定する
			if (this.GetImageSize(0, ref Width, ref Height) == 0)
			{
				// On success the real size is stored, and bColorVGA becomes true only for a colour
				// camera that is exactly 640x480.
				this.set_UnitDataN("cameraWidth", Width);
				this.set_UnitDataN("cameraHeight", Height);

				// カラーVGAの判定
				if (COLOR & Width == 640 & Height == 480)
				{
					// bColorVGA is never reset here, so it keeps any earlier true value.
					this.bColorVGA = true;
				}
			}
			else
			{
				// On failure 640x480 is stored, but bColorVGA is not set, so rdoKei1 stays
				// disabled even for a colour camera.
				Width = 640;
				Height = 480;
				this.set_UnitDataN("cameraWidth", Width);
				this.set_UnitDataN("cameraHeight", Height);
			}

			//-------------------------
			// Tag( INGV用:モデル設定パネル＜―＞画像設定パネル 表示切替え）
			//-------------------------
			this.grppnlRegister.Visible = false;
			// Starts in the tab 0 layout: index panel and imgModel visible, register panel and
			// imgMain hidden.
			this.grppnlIndex.Visible = true;
			this.imgMain.Visible = false;
			this.imgModel.Visible = true;
			//-------------
			// ↑INGV用 (End)
		}
		//---------------------------------
		//設定値の画面への反映
		//---------------------------------
		public override int UpdateTargetData()
		{
			// _updateFlag is 1 only while this method fills controls and returns to 0 before the
			// method returns 0.
			this._updateFlag = 1;
			//***** 探索方法の設定 *****
			if (this.get_UnitDataN("searchMode") == 0)
			{
				// searchMode 0 selects the CR page; any other value selects the PT page and loads
				// the angle range into limTurnRange2.
				this.rdoSou1.Checked = true;
				this.grpPanelPage1.Visible = true;
				this.grpPanelPage2.Visible = false;
			}
			else
			{
				// LowValue and UppValue come straight from the stored startAngle and endAngle.
				this.limTurnRange2.LowValue = this.get_UnitDataN("startAngle");
				this.limTurnRange2.UppValue = this.get_UnitDataN("endAngle");
				if (this.get_UnitDataN("rotation") == 1)
				{
					this.chkTurn2.Checked = true;
				}
				else
				{
					this.chkTurn2.Checked = false;
				}
				this.rdoKei2.Checked = true;
				this.grpPanelPage1.Visible = false;
				this.grpPanelPage2.Visible = true;
				//経教設定の際の回転通過判定は＋－回転の判定として表示する
				this.chkTurn2.Checked = true;
				// After the stored rotation value is shown, chkTurn2 is forced checked and
				// disabled, so on the PT page it always ends checked.
				this.chkTurn2.Enabled = false;
			}
			// Rotation is rounded here but compared exactly above; for example 0.6 rounds to 1 and
			// turns chkTurn1 on, while chkTurn2 stays off.
			if (System.Math.Round(this.get_UnitDataN("rotation")) == 1)
			{
				//回転表示
				this.chkTurn1.Checked = true;
				this.grpTurn1.Enabled = true;
			}
			else
			{
				//回転非表示
				this.chkTurn1.Checked = false;
				this.grpTurn1.Enabled = false;
			}
			//***** 相関値の設定 *****
			this.lblSoukanVal.Text = Strings.Format(this.get_UnitDataN("correlation"), "0.0000");
			//***** 出力パラメータ *****
			this.lblX.Text = Strings.Format(this.get_UnitDataN("x"), "0.0000");
			// Values are shown with four decimals; for example 12.3 becomes "12.3000".
			this.lblY.Text = Strings.Format(this.get_UnitDataN("y"), "0.0000");
			this.lblAngle.Text = Strings.Format(this.get_UnitDataN("angle"), "0.0000");
			//***** リストの更新 *****
			//***** モデルの使用可／不可状態を更新 *****
			this.RefreshList();
			// Same refresh order as Load: list first, then both flag arrays, then the message that
			// reads them.
			this.UpdateAllModelState();
			this.UpdateAllFigureState();
			this.UpdateMessage();
			this.imgModel.Refresh();
			this._updateFlag = 0;
			return 0;
		}
		//---------------------------------
		//登録ボタン処理
		//---------------------------------
		private void figsetModel_FigureChanged(object sender, System.EventArgs e)
		{
			// checkOK starts true because CheckFigureRegister can only clear it.
			bool checkOK = true;
			FZ_CustomControl.FigureSetControl figset;
			//エラーチェック
			switch (this.tcNormal.SelectedIndex)
			{
				// Tab 1 edits the single region figure stored after the model slots.
				case 1:
					figset = this.figsetModel;
					// figset is passed by ref and written back after each call, so any replacement
					// control ends up in figsetModel.
					this.CheckFigureRegister((this.NumIndex * this.NumModel), ref figset, ref checkOK);
					this.figsetModel = figset;
					// On a mismatch the editor is reset to the stored figure and the given message
					// is shown.
					this.CheckFigureRegisterMessage((this.NumIndex * this.NumModel), ref figset, checkOK, this.GetText("Message6"));
					this.figsetModel = figset;
					break;
				case 0:
					figset = this.figsetModel;
					this.CheckFigureRegister(this.modelNo, ref figset, ref checkOK);
					this.figsetModel = figset;
					this.CheckFigureRegisterMessage(this.modelNo, ref figset, checkOK, this.GetText("Message2"));
					this.figsetModel = figset;
					// A non-empty figure marks the slot as both registered and valid, which is the
					// only way bModelCheck becomes true again after invalidation; an empty figure
					// clears both flags without refreshing the list.
					if (this.figsetModel.FigCount != 0)
					{
						this.bFigureCheck[this.modelNo] = true;
						this.bModelCheck[this.modelNo] = true;
						this.RefreshList();
					}
					else
					{
						this.bFigureCheck[this.modelNo] = false;
						this.bModelCheck[this.modelNo] = false;
					}
					break;
			}

			//描画更新
			this.UpdateMessage();
		}

		private void figsetModel_FigureCanceled(object sender, System.EventArgs e)
		{
			// Only tab 0 uses the register/index panel swap, so on other tabs a cancel changes
			// nothing.
			if (this.tcNormal.SelectedIndex != 0)
			{
				return;
			}
			//INGV用
			this.grppnlRegister.Visible = false;
			this.grppnlIndex.Visible = true;
			this.imgMain.Visible = false;
			this.imgModel.Visible = true;
			this.RefreshList();
		}

		//設定値の不整合判定
		//---------------------------------
		//モデル回転検出の回転角度
		//---------------------------------
		private void limTurnRange_ValueChanged(object sender, System.EventArgs e)
		{
			// Ignored until Load finishes and when no slot is registered, as of the last
			// RefreshList.
			if (! this.bInit)
			{
				return;
			}
			if (! this.bRegist)
			{
				//未登録の場合ここで処理を止める
				return;
			}

			(this.lblMessage).ForeColor = System.Drawing.Color.Red;
			(this.lblMessage).Text = GetText("Message5");
			(this.lblMessage).Font = fontBold;
			(this.lblMessage2).Visible = false;

			int i = 0;
			// Changing the rotation range invalidates every model, so each must be registered
			// again before bModelCheck is true; the message is set directly to the state 2 text.
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				this.bModelCheck[i] = false;
			}
			this.imgModel.Refresh();
		}

		private void chkSubPic1_CheckStateChanged(System.Object sender, System.EventArgs e)
		{
			// Same guards and invalidation as limTurnRange_ValueChanged, without the imgModel
			// refresh.
			if (! this.bInit)
			{
				return;
			}
			if (! this.bRegist)
			{
				//未登録の場合ここで処理を止める
				return;
			}

			(this.lblMessage).ForeColor = System.Drawing.Color.Red;
			(this.lblMessage).Text = GetText("Message5");
			(this.lblMessage).Font = fontBold;
			(this.lblMessage2).Visible = false;

			int i = 0;
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				this.bModelCheck[i] = false;
			}
		}

		/// <summary>
		/// Compares the editor's figure with the stored one for figureNo; the low 16 bits of
		/// element 0 serve as a length n. Equal lengths then compare ceil(n / 4) elements, for
		/// example n = 10 compares elements 0 to 2, and any difference clears checkOK.
		/// </summary>
		private void CheckFigureRegister(int figureNo, ref FZ_CustomControl.FigureSetControl figsetTarget, ref bool checkOK)
		{
			int[] tempF;
			int[] tempF1;
			tempF1 = new int[1];
			figsetTarget.GetFigureData(ref tempF1);

			tempF = new int[1];
			int n, j, kind = 0;
			GetUnitFigure(figureNo, ref kind, ref tempF);
			j = (tempF1[0] & 65535);
			n = (tempF[0] & 65535);
			if (j == n)
			{
				// n is at most 65535, so t is at most 16384 and the checked conversion cannot
				// overflow.
				int t = checked((int)System.Math.Round(System.Math.Ceiling(n / 4.0)));
				int i = 0;
				for (i = 0; i <= t - 1; i++)
				{
					if (tempF1[i] != tempF[i])
					{
						checkOK = false;
						break;
					}
				}
			}
			else
			{
				checkOK = false;
			}
		}

		/// <summary>
		/// Re-reads both figures itself; when checkOK is true nothing changes, otherwise the editor
		/// gets the stored kind and data before the dialog is shown.
		/// </summary>
		private void CheckFigureRegisterMessage(int figureNo, ref FZ_CustomControl.FigureSetControl figsetTarget, bool checkOK, string message)
		{
			int[] tempF;
			int[] tempF1;
			tempF1 = new int[1];
			tempF = new int[1];

			figsetTarget.GetFigureData(ref tempF1);

			int figID = 0;
			this.GetUnitFigure(figureNo, ref figID, ref tempF);


			if (!checkOK)
			{
				figsetTarget.FigureKind = figID;
				figsetTarget.SetFigureData(tempF);
				FZ_CustomControl.MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK);
			}
		}

		private void rdoSou1_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			// bInit is also cleared inside this handler, so the radio changes made below do not
			// re-enter it.
			if (! this.bInit)
			{
				return;
			}

			// Runs only when rdoSou1 becomes unchecked; it copies the CR page's range and rotation
			// to the PT page and switches panels, with bInit false so any handler guarded by bInit
			// returns early meanwhile.
			if (!this.rdoSou1.Checked)
			{
				this.bInit = false;
				this.limTurnRange2.LowValue = this.limTurnRange1.LowValue;
				this.limTurnRange2.UppValue = this.limTurnRange1.UppValue;
				this.chkTurn2.Checked = this.chkTurn1.Checked;

				this.rdoKei2.Checked = true;
				this.grpPanelPage1.Visible = false;
				this.grpPanelPage2.Visible = true;

				// 経教設定の際の回転通過判定は＋－回転の判定として表示する
				this.chkTurn1.Checked = true;
				// This overrides the value copied at the earlier chkTurn2 line, so chkTurn2 always
				// ends checked and disabled.
				this.chkTurn2.Checked = true;
				this.grpTurn1.Enabled = true;
				this.chkTurn2.Enabled = false;
				this.bInit = true;
			}

			// As in limTurnRange_ValueChanged, switching mode invalidates every model only when
			// some slot is registered.
			if (! this.bRegist)
			{
				//未登録の場合ここで処理を止める
				return;
			}

			(this.lblMessage).ForeColor = System.Drawing.Color.Red;
			(this.lblMessage).Text = GetText("Message5");
			(this.lblMessage).Font = fontBold;
			(this.lblMessage2).Visible = false;

			int i = 0;
			for (i = 0; i <= this.NumModel - 1; i++)
			{
				this.bModelCheck[i] = false;
			}
			this.imgModel.Refresh();
		}
	}
}
