using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

using FZ_FormBase;
using ProcItemForm;
using FZ_CustomControl;

namespace FlexibleSearch_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(NormalForm));
            this.tsbNormal = new FZ_CustomControl.TabSwitchButtons();
            this.tcNormal = new System.Windows.Forms.TabControl();
            this.tabMenu1 = new System.Windows.Forms.TabPage();
            this.imgModel = new FZ_CustomControl.SetupImageWindow();
            this.grppnlIndex = new FZ_CustomControl.GroupPanel();
            this.grpPanelPage2 = new FZ_CustomControl.GroupPanel();
            this.lblStabValue2 = new FZ_CustomControl.LabelEx();
            this.trkSeido2 = new FZ_CustomControl.SliderSet();
            this.lblStab2 = new FZ_CustomControl.LabelEx();
            this.lblHighSpeed2 = new FZ_CustomControl.LabelEx();
            this.lblAntei2 = new FZ_CustomControl.LabelEx();
            this.chkTurn2 = new FZ_CustomControl.CheckBoxEx();
            this.grpTurn2 = new FZ_CustomControl.GroupPanel();
            this.lblTurnRange2 = new FZ_CustomControl.LabelEx();
            this.limTurnRange2 = new FZ_CustomControl.LimitBox();
            this.GroupPanel6 = new FZ_CustomControl.GroupPanel();
            this.lblSearchMode2 = new FZ_CustomControl.LabelEx();
            this.rdoSou2 = new FZ_CustomControl.RadioButtonEx();
            this.rdoKei2 = new FZ_CustomControl.RadioButtonEx();
            this.grpPanelPage1 = new FZ_CustomControl.GroupPanel();
            this.lblSeidoValue = new FZ_CustomControl.LabelEx();
            this.lblStabValue = new FZ_CustomControl.LabelEx();
            this.trkStab = new FZ_CustomControl.SliderSet();
            this.trkSeido1 = new FZ_CustomControl.SliderSet();
            this.lblStab = new FZ_CustomControl.LabelEx();
            this.lblHighSpeed1A = new FZ_CustomControl.LabelEx();
            this.lblHighSeido1 = new FZ_CustomControl.LabelEx();
            this.lblHighSpeed1 = new FZ_CustomControl.LabelEx();
            this.lblAntei1 = new FZ_CustomControl.LabelEx();
            this.lblSeido1 = new FZ_CustomControl.LabelEx();
            this.chkTurn1 = new FZ_CustomControl.CheckBoxEx();
            this.grpTurn1 = new FZ_CustomControl.GroupPanel();
            this.lblChopAngle = new FZ_CustomControl.LabelEx();
            this.valRotdeg = new FZ_CustomControl.ValueSetControl();
            this.lblTurnRange1 = new FZ_CustomControl.LabelEx();
            this.limTurnRange1 = new FZ_CustomControl.LimitBox();
            this.chkSerch1 = new FZ_CustomControl.CheckBoxEx();
            this.GroupPanel2 = new FZ_CustomControl.GroupPanel();
            this.lblSearchMode1 = new FZ_CustomControl.LabelEx();
            this.rdoSou1 = new FZ_CustomControl.RadioButtonEx();
            this.rdoKei1 = new FZ_CustomControl.RadioButtonEx();
            this.grpModelEntry = new FZ_CustomControl.GroupPanel();
            this.lstModeList = new System.Windows.Forms.ListView();
            this.btnDelete = new FZ_CustomControl.ImageButton();
            this.btnEdit = new FZ_CustomControl.ImageButton();
            this.btnEntry = new FZ_CustomControl.ImageButton();
            this.lblMessage2 = new FZ_CustomControl.LabelEx();
            this.lblMessage = new FZ_CustomControl.LabelEx();
            this.btnCancel = new FZ_CustomControl.ImageButton();
            this.btnOK = new FZ_CustomControl.ImageButton();
            this.imgMain = new FZ_CustomControl.SetupImageWindow();
            this.grppnlRegister = new FZ_CustomControl.GroupPanel();
            this.figsetModel = new FZ_CustomControl.FigureSetControl();
            this.tabMenu2 = new System.Windows.Forms.TabPage();
            this.tabMenu3 = new System.Windows.Forms.TabPage();
            this.GroupPanel3 = new FZ_CustomControl.GroupPanel();
            this.lblCandidateLv = new FZ_CustomControl.LabelEx();
            this.valCandidateLv = new FZ_CustomControl.ValueSetControl();
            this.chkSubPix = new FZ_CustomControl.CheckBoxEx();
            this.btnMeassure = new FZ_CustomControl.ImageButton();
            this.lblMeassurement = new FZ_CustomControl.LabelEx();
            this.grpCondition = new FZ_CustomControl.GroupPanel();
            this.limSoukanVal = new FZ_CustomControl.LimitBox();
            this.lblSoukanTitle = new FZ_CustomControl.LabelEx();
            this.lblSoukanVal = new FZ_CustomControl.LabelEx();
            this.limSerchAngle = new FZ_CustomControl.LimitBox();
            this.lblAngle = new FZ_CustomControl.LabelEx();
            this.lblY = new FZ_CustomControl.LabelEx();
            this.lblX = new FZ_CustomControl.LabelEx();
            this.lblSerchAngle = new FZ_CustomControl.LabelEx();
            this.limSerchY = new FZ_CustomControl.LimitBox();
            this.limSerchX = new FZ_CustomControl.LimitBox();
            this.lblSerchY = new FZ_CustomControl.LabelEx();
            this.lblSerchX = new FZ_CustomControl.LabelEx();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.coorsetParam = new FZ_CustomControl.CoordinateSetControl();
            this.grpTotalJudge = new FZ_CustomControl.GroupPanel();
            this.rdoUndo = new FZ_CustomControl.RadioButtonEx();
            this.rdoDo = new FZ_CustomControl.RadioButtonEx();
            this.btnPage1_2 = new FZ_CustomControl.ImageButton();
            this.LabelEx11 = new FZ_CustomControl.LabelEx();
            this.LabelEx14 = new FZ_CustomControl.LabelEx();
            this.LabelEx12 = new FZ_CustomControl.LabelEx();
            this.LabelEx13 = new FZ_CustomControl.LabelEx();
            this.btnPage1 = new FZ_CustomControl.ImageButton();
            this.lblSerchSpeed = new FZ_CustomControl.LabelEx();
            this.trbarSerchSpeed = new FZ_CustomControl.SliderSet();
            this.btnPage2 = new FZ_CustomControl.ImageButton();
            this.chkSerch = new FZ_CustomControl.CheckBoxEx();
            this.GroupPanel1 = new FZ_CustomControl.GroupPanel();
            this.LabelEx1 = new FZ_CustomControl.LabelEx();
            this.rdoSou = new FZ_CustomControl.RadioButtonEx();
            this.rdoKei = new FZ_CustomControl.RadioButtonEx();
            this.chkSubPic = new FZ_CustomControl.CheckBoxEx();
            this.limTurnRange = new FZ_CustomControl.LimitBox();
            this.imgMainToolStrip = new FZ_CustomControl.SetupImageWindowToolStrip();
            this.tcNormal.SuspendLayout();
            this.tabMenu1.SuspendLayout();
            this.grppnlIndex.SuspendLayout();
            this.grpPanelPage2.SuspendLayout();
            this.grpTurn2.SuspendLayout();
            this.GroupPanel6.SuspendLayout();
            this.grpPanelPage1.SuspendLayout();
            this.grpTurn1.SuspendLayout();
            this.GroupPanel2.SuspendLayout();
            this.grpModelEntry.SuspendLayout();
            this.grppnlRegister.SuspendLayout();
            this.tabMenu3.SuspendLayout();
            this.GroupPanel3.SuspendLayout();
            this.grpCondition.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.grpTotalJudge.SuspendLayout();
            this.GroupPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // tsbNormal
            // 
            this.tsbNormal.ButtonImageDisabled = ((System.Drawing.Image)(resources.GetObject("tsbNormal.ButtonImageDisabled")));
            this.tsbNormal.ButtonImageOFF = ((System.Drawing.Image)(resources.GetObject("tsbNormal.ButtonImageOFF")));
            this.tsbNormal.ButtonImageON = ((System.Drawing.Image)(resources.GetObject("tsbNormal.ButtonImageON")));
            this.tsbNormal.Location = new System.Drawing.Point(0, 0);
            this.tsbNormal.Name = "tsbNormal";
            this.tsbNormal.Size = new System.Drawing.Size(1024, 40);
            this.tsbNormal.TabControl = null;
            this.tsbNormal.TabIndex = 0;
            // 
            // tcNormal
            // 
            this.tcNormal.Controls.Add(this.tabMenu1);
            this.tcNormal.Controls.Add(this.tabMenu2);
            this.tcNormal.Controls.Add(this.tabMenu3);
            this.tcNormal.Controls.Add(this.TabPage1);
            this.tcNormal.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.tcNormal.Location = new System.Drawing.Point(0, 16);
            this.tcNormal.Name = "tcNormal";
            this.tcNormal.SelectedIndex = 0;
            this.tcNormal.Size = new System.Drawing.Size(1024, 728);
            this.tcNormal.TabIndex = 1;
            // 
            // tabMenu1
            // 
            this.tabMenu1.Controls.Add(this.imgMainToolStrip);
            this.tabMenu1.Controls.Add(this.imgModel);
            this.tabMenu1.Controls.Add(this.grppnlIndex);
            this.tabMenu1.Controls.Add(this.btnCancel);
            this.tabMenu1.Controls.Add(this.btnOK);
            this.tabMenu1.Controls.Add(this.grppnlRegister);
            this.tabMenu1.Controls.Add(this.imgMain);
            this.tabMenu1.Location = new System.Drawing.Point(4, 23);
            this.tabMenu1.Name = "tabMenu1";
            this.tabMenu1.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu1.TabIndex = 0;
            this.tabMenu1.Text = "モデル登録";
            // 
            // imgModel
            // 
            this.imgModel.BackColor = System.Drawing.Color.Black;
            this.imgModel.CurrentCursorState = FZ_CustomControl.CursorState.Move;
            this.imgModel.DrawColor = System.Drawing.Color.Green;
            this.imgModel.DrawWidth = 2;
            this.imgModel.Font = new System.Drawing.Font("MS UI Gothic", 9F);
            this.imgModel.FrameColor = System.Drawing.Color.LightBlue;
            this.imgModel.FrameVisible = false;
            this.imgModel.FrameWidth = ((uint)(2u));
            this.imgModel.HandMode = false;
            this.imgModel.IgnoreHandMode = false;
            this.imgModel.Image = null;
            this.imgModel.ImageGraphic = null;
            this.imgModel.Location = new System.Drawing.Point(373, 15);
            this.imgModel.magnification = 1;
            this.imgModel.Name = "imgModel";
            this.imgModel.origin = new System.Drawing.Point(0, 0);
            this.imgModel.Size = new System.Drawing.Size(640, 480);
            this.imgModel.subNo = 0;
            this.imgModel.TabIndex = 7;
            this.imgModel.throughDisp = false;
            this.imgModel.TransparentBackground = true;
            this.imgModel.unitNo = -1;
            this.imgModel.ZoomPosX = 0;
            this.imgModel.ZoomPosY = 0;
            this.imgModel.ZoomRate = 100;
            // 
            // grppnlIndex
            // 
            this.grppnlIndex.Controls.Add(this.grpPanelPage2);
            this.grppnlIndex.Controls.Add(this.grpPanelPage1);
            this.grppnlIndex.Controls.Add(this.grpModelEntry);
            this.grppnlIndex.Controls.Add(this.lblMessage2);
            this.grppnlIndex.Controls.Add(this.lblMessage);
            this.grppnlIndex.FrameColor = System.Drawing.SystemColors.Control;
            this.grppnlIndex.FrameWidth = 0;
            this.grppnlIndex.Location = new System.Drawing.Point(0, 0);
            this.grppnlIndex.Name = "grppnlIndex";
            this.grppnlIndex.Size = new System.Drawing.Size(364, 645);
            this.grppnlIndex.TabIndex = 8;
            this.grppnlIndex.TextIdent = "";
            this.grppnlIndex.TitleColor = System.Drawing.Color.Black;
            this.grppnlIndex.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grppnlIndex.TitleText = "";
            this.grppnlIndex.TransparentBackground = true;
            // 
            // grpPanelPage2
            // 
            this.grpPanelPage2.Controls.Add(this.lblStabValue2);
            this.grpPanelPage2.Controls.Add(this.trkSeido2);
            this.grpPanelPage2.Controls.Add(this.lblStab2);
            this.grpPanelPage2.Controls.Add(this.lblHighSpeed2);
            this.grpPanelPage2.Controls.Add(this.lblAntei2);
            this.grpPanelPage2.Controls.Add(this.chkTurn2);
            this.grpPanelPage2.Controls.Add(this.grpTurn2);
            this.grpPanelPage2.Controls.Add(this.GroupPanel6);
            this.grpPanelPage2.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpPanelPage2.FrameWidth = 2;
            this.grpPanelPage2.Location = new System.Drawing.Point(10, 419);
            this.grpPanelPage2.Name = "grpPanelPage2";
            this.grpPanelPage2.Size = new System.Drawing.Size(341, 225);
            this.grpPanelPage2.TabIndex = 0;
            this.grpPanelPage2.TextIdent = "";
            this.grpPanelPage2.TitleColor = System.Drawing.Color.Black;
            this.grpPanelPage2.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpPanelPage2.TitleText = "モデルパラメータ";
            this.grpPanelPage2.TransparentBackground = true;
            // 
            // lblStabValue2
            // 
            this.lblStabValue2.DataIdent = "searchSpeed";
            this.lblStabValue2.DataType = FZ_CustomControl.DATATYPE.Long;
            this.lblStabValue2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblStabValue2.Location = new System.Drawing.Point(70, 140);
            this.lblStabValue2.Name = "lblStabValue2";
            this.lblStabValue2.PasswordChar = '\0';
            this.lblStabValue2.RefreshWindow = null;
            this.lblStabValue2.Size = new System.Drawing.Size(20, 19);
            this.lblStabValue2.StopChangeEvent = true;
            this.lblStabValue2.TabIndex = 38;
            this.lblStabValue2.Text = "00";
            this.lblStabValue2.TextAlign = System.Drawing.ContentAlignment.TopRight;
            this.lblStabValue2.TextIdent = "";
            this.lblStabValue2.TransparentBackground = true;
            this.lblStabValue2.UnitNo = -1;
            // 
            // trkSeido2
            // 
            this.trkSeido2.DataIdent = "searchSpeed";
            this.trkSeido2.DataType = FZ_CustomControl.DATATYPE.Long;
            this.trkSeido2.DecimalDigits = 0;
            this.trkSeido2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.trkSeido2.Interval = 100;
            this.trkSeido2.LargeChange = 1D;
            this.trkSeido2.Location = new System.Drawing.Point(134, 135);
            this.trkSeido2.MaxValue = 5D;
            this.trkSeido2.Measurement = 3D;
            this.trkSeido2.MinValue = 1D;
            this.trkSeido2.Name = "trkSeido2";
            this.trkSeido2.PushMargin = 500;
            this.trkSeido2.RefreshWindow = null;
            this.trkSeido2.Size = new System.Drawing.Size(131, 45);
            this.trkSeido2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Vertical;
            this.trkSeido2.SmallChange = 1D;
            this.trkSeido2.StopChangeEvent = true;
            this.trkSeido2.TabIndex = 31;
            this.trkSeido2.TabStop = false;
            this.trkSeido2.Text = "SliderSet1";
            this.trkSeido2.TextIdent = "";
            this.trkSeido2.TickFrequency = 1D;
            this.trkSeido2.TickStyle = System.Windows.Forms.TickStyle.BottomRight;
            this.trkSeido2.Title = "label";
            this.trkSeido2.TrackBarOnly = true;
            this.trkSeido2.TransparentBackground = true;
            this.trkSeido2.UnitNo = -1;
            // 
            // lblStab2
            // 
            this.lblStab2.DataIdent = "";
            this.lblStab2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblStab2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblStab2.Location = new System.Drawing.Point(286, 142);
            this.lblStab2.Name = "lblStab2";
            this.lblStab2.PasswordChar = '\0';
            this.lblStab2.RefreshWindow = null;
            this.lblStab2.Size = new System.Drawing.Size(49, 18);
            this.lblStab2.StopChangeEvent = true;
            this.lblStab2.TabIndex = 28;
            this.lblStab2.Text = "安定";
            this.lblStab2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblStab2.TextIdent = "";
            this.lblStab2.TransparentBackground = true;
            this.lblStab2.UnitNo = -1;
            // 
            // lblHighSpeed2
            // 
            this.lblHighSpeed2.DataIdent = "";
            this.lblHighSpeed2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblHighSpeed2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblHighSpeed2.Location = new System.Drawing.Point(96, 141);
            this.lblHighSpeed2.Name = "lblHighSpeed2";
            this.lblHighSpeed2.PasswordChar = '\0';
            this.lblHighSpeed2.RefreshWindow = null;
            this.lblHighSpeed2.Size = new System.Drawing.Size(39, 18);
            this.lblHighSpeed2.StopChangeEvent = true;
            this.lblHighSpeed2.TabIndex = 27;
            this.lblHighSpeed2.Text = "高速";
            this.lblHighSpeed2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblHighSpeed2.TextIdent = "";
            this.lblHighSpeed2.TransparentBackground = true;
            this.lblHighSpeed2.UnitNo = -1;
            // 
            // lblAntei2
            // 
            this.lblAntei2.DataIdent = "";
            this.lblAntei2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblAntei2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblAntei2.Location = new System.Drawing.Point(9, 142);
            this.lblAntei2.Name = "lblAntei2";
            this.lblAntei2.PasswordChar = '\0';
            this.lblAntei2.RefreshWindow = null;
            this.lblAntei2.Size = new System.Drawing.Size(58, 18);
            this.lblAntei2.StopChangeEvent = true;
            this.lblAntei2.TabIndex = 23;
            this.lblAntei2.Text = "安定度 : ";
            this.lblAntei2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblAntei2.TextIdent = "";
            this.lblAntei2.TransparentBackground = true;
            this.lblAntei2.UnitNo = -1;
            // 
            // chkTurn2
            // 
            this.chkTurn2.Checked = true;
            this.chkTurn2.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkTurn2.DataIdent = "rotation";
            this.chkTurn2.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.chkTurn2.Enabled = false;
            this.chkTurn2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkTurn2.Location = new System.Drawing.Point(25, 44);
            this.chkTurn2.Name = "chkTurn2";
            this.chkTurn2.RefreshWindow = null;
            this.chkTurn2.Size = new System.Drawing.Size(18, 18);
            this.chkTurn2.TabIndex = 22;
            this.chkTurn2.TextIdent = "";
            this.chkTurn2.UnitNo = -1;
            this.chkTurn2.ValueOff = 0;
            this.chkTurn2.ValueOn = 1;
            // 
            // grpTurn2
            // 
            this.grpTurn2.Controls.Add(this.lblTurnRange2);
            this.grpTurn2.Controls.Add(this.limTurnRange2);
            this.grpTurn2.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpTurn2.FrameWidth = 2;
            this.grpTurn2.Location = new System.Drawing.Point(17, 42);
            this.grpTurn2.Name = "grpTurn2";
            this.grpTurn2.Size = new System.Drawing.Size(296, 90);
            this.grpTurn2.TabIndex = 39;
            this.grpTurn2.TextIdent = "";
            this.grpTurn2.TitleColor = System.Drawing.Color.Black;
            this.grpTurn2.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpTurn2.TitleText = "　　回転";
            this.grpTurn2.TransparentBackground = true;
            // 
            // lblTurnRange2
            // 
            this.lblTurnRange2.DataIdent = "";
            this.lblTurnRange2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblTurnRange2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblTurnRange2.Location = new System.Drawing.Point(12, 20);
            this.lblTurnRange2.Name = "lblTurnRange2";
            this.lblTurnRange2.PasswordChar = '\0';
            this.lblTurnRange2.RefreshWindow = null;
            this.lblTurnRange2.Size = new System.Drawing.Size(95, 18);
            this.lblTurnRange2.StopChangeEvent = true;
            this.lblTurnRange2.TabIndex = 24;
            this.lblTurnRange2.Text = "回転範囲 : ";
            this.lblTurnRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblTurnRange2.TextIdent = "";
            this.lblTurnRange2.TransparentBackground = true;
            this.lblTurnRange2.UnitNo = -1;
            // 
            // limTurnRange2
            // 
            this.limTurnRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limTurnRange2.DataIdent = "";
            this.limTurnRange2.DataIdentLow = "startAngle";
            this.limTurnRange2.DataIdentUpp = "endAngle";
            this.limTurnRange2.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limTurnRange2.DecimalDigits = 0;
            this.limTurnRange2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limTurnRange2.Location = new System.Drawing.Point(109, 18);
            this.limTurnRange2.LowValue = -180D;
            this.limTurnRange2.MaxValue = 180D;
            this.limTurnRange2.MinValue = -180D;
            this.limTurnRange2.Name = "limTurnRange2";
            this.limTurnRange2.RefreshWindow = null;
            this.limTurnRange2.Size = new System.Drawing.Size(174, 20);
            this.limTurnRange2.StopChangeEvent = true;
            this.limTurnRange2.TabIndex = 5;
            this.limTurnRange2.TextIdent = "";
            this.limTurnRange2.TransparentBackground = true;
            this.limTurnRange2.UnitNo = -1;
            this.limTurnRange2.UppValue = 180D;
            // 
            // GroupPanel6
            // 
            this.GroupPanel6.Controls.Add(this.lblSearchMode2);
            this.GroupPanel6.Controls.Add(this.rdoSou2);
            this.GroupPanel6.Controls.Add(this.rdoKei2);
            this.GroupPanel6.FrameColor = System.Drawing.SystemColors.Control;
            this.GroupPanel6.FrameWidth = 0;
            this.GroupPanel6.Location = new System.Drawing.Point(11, 19);
            this.GroupPanel6.Name = "GroupPanel6";
            this.GroupPanel6.Size = new System.Drawing.Size(281, 23);
            this.GroupPanel6.TabIndex = 40;
            this.GroupPanel6.TextIdent = "";
            this.GroupPanel6.TitleColor = System.Drawing.SystemColors.Control;
            this.GroupPanel6.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.GroupPanel6.TitleText = "";
            this.GroupPanel6.TransparentBackground = true;
            // 
            // lblSearchMode2
            // 
            this.lblSearchMode2.DataIdent = "";
            this.lblSearchMode2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSearchMode2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSearchMode2.Location = new System.Drawing.Point(3, 3);
            this.lblSearchMode2.Name = "lblSearchMode2";
            this.lblSearchMode2.PasswordChar = '\0';
            this.lblSearchMode2.RefreshWindow = null;
            this.lblSearchMode2.Size = new System.Drawing.Size(120, 16);
            this.lblSearchMode2.StopChangeEvent = true;
            this.lblSearchMode2.TabIndex = 3;
            this.lblSearchMode2.Text = "サーチモード :  ";
            this.lblSearchMode2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSearchMode2.TextIdent = "";
            this.lblSearchMode2.TransparentBackground = true;
            this.lblSearchMode2.UnitNo = -1;
            // 
            // rdoSou2
            // 
            this.rdoSou2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoSou2.Checked = true;
            this.rdoSou2.DataIdent = "searchMode";
            this.rdoSou2.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.rdoSou2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoSou2.Location = new System.Drawing.Point(123, 2);
            this.rdoSou2.Name = "rdoSou2";
            this.rdoSou2.RefreshWindow = null;
            this.rdoSou2.Size = new System.Drawing.Size(70, 20);
            this.rdoSou2.TabIndex = 2;
            this.rdoSou2.TabStop = true;
            this.rdoSou2.Text = "相関";
            this.rdoSou2.TextIdent = "";
            this.rdoSou2.TransparentBackground = true;
            this.rdoSou2.UnitNo = -1;
            this.rdoSou2.UseVisualStyleBackColor = false;
            this.rdoSou2.Value = 0;
            // 
            // rdoKei2
            // 
            this.rdoKei2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoKei2.Checked = true;
            this.rdoKei2.DataIdent = "searchMode";
            this.rdoKei2.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.rdoKei2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoKei2.Location = new System.Drawing.Point(193, 2);
            this.rdoKei2.Name = "rdoKei2";
            this.rdoKei2.RefreshWindow = null;
            this.rdoKei2.Size = new System.Drawing.Size(81, 20);
            this.rdoKei2.TabIndex = 1;
            this.rdoKei2.Text = "形状";
            this.rdoKei2.TextIdent = "";
            this.rdoKei2.TransparentBackground = true;
            this.rdoKei2.UnitNo = -1;
            this.rdoKei2.UseVisualStyleBackColor = false;
            this.rdoKei2.Value = 1;
            // 
            // grpPanelPage1
            // 
            this.grpPanelPage1.Controls.Add(this.lblSeidoValue);
            this.grpPanelPage1.Controls.Add(this.lblStabValue);
            this.grpPanelPage1.Controls.Add(this.trkStab);
            this.grpPanelPage1.Controls.Add(this.trkSeido1);
            this.grpPanelPage1.Controls.Add(this.lblStab);
            this.grpPanelPage1.Controls.Add(this.lblHighSpeed1A);
            this.grpPanelPage1.Controls.Add(this.lblHighSeido1);
            this.grpPanelPage1.Controls.Add(this.lblHighSpeed1);
            this.grpPanelPage1.Controls.Add(this.lblAntei1);
            this.grpPanelPage1.Controls.Add(this.lblSeido1);
            this.grpPanelPage1.Controls.Add(this.chkTurn1);
            this.grpPanelPage1.Controls.Add(this.grpTurn1);
            this.grpPanelPage1.Controls.Add(this.GroupPanel2);
            this.grpPanelPage1.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpPanelPage1.FrameWidth = 2;
            this.grpPanelPage1.Location = new System.Drawing.Point(13, 15);
            this.grpPanelPage1.Name = "grpPanelPage1";
            this.grpPanelPage1.Size = new System.Drawing.Size(341, 225);
            this.grpPanelPage1.TabIndex = 1;
            this.grpPanelPage1.TextIdent = "";
            this.grpPanelPage1.TitleColor = System.Drawing.Color.Black;
            this.grpPanelPage1.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpPanelPage1.TitleText = "モデルパラメータ";
            this.grpPanelPage1.TransparentBackground = true;
            // 
            // lblSeidoValue
            // 
            this.lblSeidoValue.DataIdent = "accuracy";
            this.lblSeidoValue.DataType = FZ_CustomControl.DATATYPE.Long;
            this.lblSeidoValue.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSeidoValue.Location = new System.Drawing.Point(68, 181);
            this.lblSeidoValue.Name = "lblSeidoValue";
            this.lblSeidoValue.PasswordChar = '\0';
            this.lblSeidoValue.RefreshWindow = null;
            this.lblSeidoValue.Size = new System.Drawing.Size(20, 20);
            this.lblSeidoValue.StopChangeEvent = true;
            this.lblSeidoValue.TabIndex = 37;
            this.lblSeidoValue.Text = "00";
            this.lblSeidoValue.TextAlign = System.Drawing.ContentAlignment.TopRight;
            this.lblSeidoValue.TextIdent = "";
            this.lblSeidoValue.TransparentBackground = true;
            this.lblSeidoValue.UnitNo = -1;
            // 
            // lblStabValue
            // 
            this.lblStabValue.DataIdent = "stability";
            this.lblStabValue.DataType = FZ_CustomControl.DATATYPE.Long;
            this.lblStabValue.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblStabValue.Location = new System.Drawing.Point(69, 140);
            this.lblStabValue.Name = "lblStabValue";
            this.lblStabValue.PasswordChar = '\0';
            this.lblStabValue.RefreshWindow = null;
            this.lblStabValue.Size = new System.Drawing.Size(20, 18);
            this.lblStabValue.StopChangeEvent = true;
            this.lblStabValue.TabIndex = 36;
            this.lblStabValue.Text = "00";
            this.lblStabValue.TextAlign = System.Drawing.ContentAlignment.TopRight;
            this.lblStabValue.TextIdent = "";
            this.lblStabValue.TransparentBackground = true;
            this.lblStabValue.UnitNo = -1;
            // 
            // trkStab
            // 
            this.trkStab.DataIdent = "accuracy";
            this.trkStab.DataType = FZ_CustomControl.DATATYPE.Long;
            this.trkStab.DecimalDigits = 0;
            this.trkStab.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.trkStab.Interval = 100;
            this.trkStab.LargeChange = 1D;
            this.trkStab.Location = new System.Drawing.Point(134, 177);
            this.trkStab.MaxValue = 3D;
            this.trkStab.Measurement = 2D;
            this.trkStab.MinValue = 1D;
            this.trkStab.Name = "trkStab";
            this.trkStab.PushMargin = 500;
            this.trkStab.RefreshWindow = null;
            this.trkStab.Size = new System.Drawing.Size(131, 45);
            this.trkStab.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Vertical;
            this.trkStab.SmallChange = 1D;
            this.trkStab.StopChangeEvent = true;
            this.trkStab.TabIndex = 33;
            this.trkStab.TabStop = false;
            this.trkStab.TextIdent = "";
            this.trkStab.TickFrequency = 1D;
            this.trkStab.TickStyle = System.Windows.Forms.TickStyle.BottomRight;
            this.trkStab.Title = "label";
            this.trkStab.TrackBarOnly = true;
            this.trkStab.TransparentBackground = true;
            this.trkStab.UnitNo = -1;
            // 
            // trkSeido1
            // 
            this.trkSeido1.DataIdent = "stability";
            this.trkSeido1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.trkSeido1.DecimalDigits = 0;
            this.trkSeido1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.trkSeido1.Interval = 100;
            this.trkSeido1.LargeChange = 1D;
            this.trkSeido1.Location = new System.Drawing.Point(134, 135);
            this.trkSeido1.MaxValue = 15D;
            this.trkSeido1.Measurement = 13D;
            this.trkSeido1.MinValue = 1D;
            this.trkSeido1.Name = "trkSeido1";
            this.trkSeido1.PushMargin = 500;
            this.trkSeido1.RefreshWindow = null;
            this.trkSeido1.Size = new System.Drawing.Size(131, 45);
            this.trkSeido1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Vertical;
            this.trkSeido1.SmallChange = 1D;
            this.trkSeido1.StopChangeEvent = true;
            this.trkSeido1.TabIndex = 10;
            this.trkSeido1.TabStop = false;
            this.trkSeido1.TextIdent = "";
            this.trkSeido1.TickFrequency = 1D;
            this.trkSeido1.TickStyle = System.Windows.Forms.TickStyle.BottomRight;
            this.trkSeido1.Title = "label";
            this.trkSeido1.TrackBarOnly = true;
            this.trkSeido1.TransparentBackground = true;
            this.trkSeido1.UnitNo = -1;
            // 
            // lblStab
            // 
            this.lblStab.DataIdent = "";
            this.lblStab.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblStab.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblStab.Location = new System.Drawing.Point(286, 142);
            this.lblStab.Name = "lblStab";
            this.lblStab.PasswordChar = '\0';
            this.lblStab.RefreshWindow = null;
            this.lblStab.Size = new System.Drawing.Size(52, 18);
            this.lblStab.StopChangeEvent = true;
            this.lblStab.TabIndex = 30;
            this.lblStab.Text = "安定";
            this.lblStab.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblStab.TextIdent = "";
            this.lblStab.TransparentBackground = true;
            this.lblStab.UnitNo = -1;
            // 
            // lblHighSpeed1A
            // 
            this.lblHighSpeed1A.DataIdent = "";
            this.lblHighSpeed1A.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblHighSpeed1A.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblHighSpeed1A.Location = new System.Drawing.Point(93, 140);
            this.lblHighSpeed1A.Name = "lblHighSpeed1A";
            this.lblHighSpeed1A.PasswordChar = '\0';
            this.lblHighSpeed1A.RefreshWindow = null;
            this.lblHighSpeed1A.Size = new System.Drawing.Size(42, 18);
            this.lblHighSpeed1A.StopChangeEvent = true;
            this.lblHighSpeed1A.TabIndex = 29;
            this.lblHighSpeed1A.Text = "高速";
            this.lblHighSpeed1A.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblHighSpeed1A.TextIdent = "";
            this.lblHighSpeed1A.TransparentBackground = true;
            this.lblHighSpeed1A.UnitNo = -1;
            // 
            // lblHighSeido1
            // 
            this.lblHighSeido1.DataIdent = "";
            this.lblHighSeido1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblHighSeido1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblHighSeido1.Location = new System.Drawing.Point(286, 184);
            this.lblHighSeido1.Name = "lblHighSeido1";
            this.lblHighSeido1.PasswordChar = '\0';
            this.lblHighSeido1.RefreshWindow = null;
            this.lblHighSeido1.Size = new System.Drawing.Size(49, 18);
            this.lblHighSeido1.StopChangeEvent = true;
            this.lblHighSeido1.TabIndex = 28;
            this.lblHighSeido1.Text = "高精度";
            this.lblHighSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblHighSeido1.TextIdent = "";
            this.lblHighSeido1.TransparentBackground = true;
            this.lblHighSeido1.UnitNo = -1;
            // 
            // lblHighSpeed1
            // 
            this.lblHighSpeed1.DataIdent = "";
            this.lblHighSpeed1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblHighSpeed1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblHighSpeed1.Location = new System.Drawing.Point(93, 183);
            this.lblHighSpeed1.Name = "lblHighSpeed1";
            this.lblHighSpeed1.PasswordChar = '\0';
            this.lblHighSpeed1.RefreshWindow = null;
            this.lblHighSpeed1.Size = new System.Drawing.Size(42, 18);
            this.lblHighSpeed1.StopChangeEvent = true;
            this.lblHighSpeed1.TabIndex = 27;
            this.lblHighSpeed1.Text = "高速";
            this.lblHighSpeed1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblHighSpeed1.TextIdent = "";
            this.lblHighSpeed1.TransparentBackground = true;
            this.lblHighSpeed1.UnitNo = -1;
            // 
            // lblAntei1
            // 
            this.lblAntei1.DataIdent = "";
            this.lblAntei1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblAntei1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblAntei1.Location = new System.Drawing.Point(9, 142);
            this.lblAntei1.Name = "lblAntei1";
            this.lblAntei1.PasswordChar = '\0';
            this.lblAntei1.RefreshWindow = null;
            this.lblAntei1.Size = new System.Drawing.Size(58, 18);
            this.lblAntei1.StopChangeEvent = true;
            this.lblAntei1.TabIndex = 24;
            this.lblAntei1.Text = "安定度 : ";
            this.lblAntei1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblAntei1.TextIdent = "";
            this.lblAntei1.TransparentBackground = true;
            this.lblAntei1.UnitNo = -1;
            // 
            // lblSeido1
            // 
            this.lblSeido1.DataIdent = "";
            this.lblSeido1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSeido1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSeido1.Location = new System.Drawing.Point(9, 184);
            this.lblSeido1.Name = "lblSeido1";
            this.lblSeido1.PasswordChar = '\0';
            this.lblSeido1.RefreshWindow = null;
            this.lblSeido1.Size = new System.Drawing.Size(58, 18);
            this.lblSeido1.StopChangeEvent = true;
            this.lblSeido1.TabIndex = 23;
            this.lblSeido1.Text = "精度 : ";
            this.lblSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSeido1.TextIdent = "";
            this.lblSeido1.TransparentBackground = true;
            this.lblSeido1.UnitNo = -1;
            // 
            // chkTurn1
            // 
            this.chkTurn1.DataIdent = "rotation";
            this.chkTurn1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.chkTurn1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkTurn1.Location = new System.Drawing.Point(25, 44);
            this.chkTurn1.Name = "chkTurn1";
            this.chkTurn1.RefreshWindow = null;
            this.chkTurn1.Size = new System.Drawing.Size(18, 18);
            this.chkTurn1.TabIndex = 22;
            this.chkTurn1.TextIdent = "";
            this.chkTurn1.UnitNo = -1;
            this.chkTurn1.ValueOff = 0;
            this.chkTurn1.ValueOn = 1;
            // 
            // grpTurn1
            // 
            this.grpTurn1.Controls.Add(this.lblChopAngle);
            this.grpTurn1.Controls.Add(this.valRotdeg);
            this.grpTurn1.Controls.Add(this.lblTurnRange1);
            this.grpTurn1.Controls.Add(this.limTurnRange1);
            this.grpTurn1.Controls.Add(this.chkSerch1);
            this.grpTurn1.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpTurn1.FrameWidth = 2;
            this.grpTurn1.Location = new System.Drawing.Point(17, 42);
            this.grpTurn1.Name = "grpTurn1";
            this.grpTurn1.Size = new System.Drawing.Size(296, 90);
            this.grpTurn1.TabIndex = 38;
            this.grpTurn1.TextIdent = "";
            this.grpTurn1.TitleColor = System.Drawing.Color.Black;
            this.grpTurn1.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpTurn1.TitleText = "　　回転";
            this.grpTurn1.TransparentBackground = true;
            // 
            // lblChopAngle
            // 
            this.lblChopAngle.DataIdent = "";
            this.lblChopAngle.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblChopAngle.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblChopAngle.Location = new System.Drawing.Point(12, 44);
            this.lblChopAngle.Name = "lblChopAngle";
            this.lblChopAngle.PasswordChar = '\0';
            this.lblChopAngle.RefreshWindow = null;
            this.lblChopAngle.Size = new System.Drawing.Size(143, 16);
            this.lblChopAngle.StopChangeEvent = true;
            this.lblChopAngle.TabIndex = 28;
            this.lblChopAngle.Text = "刻み角度 : ";
            this.lblChopAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblChopAngle.TextIdent = "";
            this.lblChopAngle.TransparentBackground = true;
            this.lblChopAngle.UnitNo = -1;
            // 
            // valRotdeg
            // 
            this.valRotdeg.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.valRotdeg.DataIdent = "angleSkip";
            this.valRotdeg.DataType = FZ_CustomControl.DATATYPE.Long;
            this.valRotdeg.DecimalDigits = 0;
            this.valRotdeg.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.valRotdeg.Interval = 100;
            this.valRotdeg.Location = new System.Drawing.Point(162, 39);
            this.valRotdeg.MaxValue = 30D;
            this.valRotdeg.MinValue = 1D;
            this.valRotdeg.Name = "valRotdeg";
            this.valRotdeg.PushChange = 1;
            this.valRotdeg.PushMargin = 500;
            this.valRotdeg.RefreshWindow = null;
            this.valRotdeg.Size = new System.Drawing.Size(122, 25);
            this.valRotdeg.StopChangeEvent = true;
            this.valRotdeg.TabIndex = 27;
            this.valRotdeg.Text = "ValueSetControl1";
            this.valRotdeg.TextIdent = "";
            this.valRotdeg.TransparentBackground = true;
            this.valRotdeg.UnitNo = -1;
            this.valRotdeg.Value = 1;
            // 
            // lblTurnRange1
            // 
            this.lblTurnRange1.DataIdent = "";
            this.lblTurnRange1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblTurnRange1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblTurnRange1.Location = new System.Drawing.Point(12, 20);
            this.lblTurnRange1.Name = "lblTurnRange1";
            this.lblTurnRange1.PasswordChar = '\0';
            this.lblTurnRange1.RefreshWindow = null;
            this.lblTurnRange1.Size = new System.Drawing.Size(95, 18);
            this.lblTurnRange1.StopChangeEvent = true;
            this.lblTurnRange1.TabIndex = 24;
            this.lblTurnRange1.Text = "回転範囲 : ";
            this.lblTurnRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblTurnRange1.TextIdent = "";
            this.lblTurnRange1.TransparentBackground = true;
            this.lblTurnRange1.UnitNo = -1;
            // 
            // limTurnRange1
            // 
            this.limTurnRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limTurnRange1.DataIdent = "";
            this.limTurnRange1.DataIdentLow = "startAngle";
            this.limTurnRange1.DataIdentUpp = "endAngle";
            this.limTurnRange1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limTurnRange1.DecimalDigits = 0;
            this.limTurnRange1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limTurnRange1.Location = new System.Drawing.Point(109, 18);
            this.limTurnRange1.LowValue = -180D;
            this.limTurnRange1.MaxValue = 180D;
            this.limTurnRange1.MinValue = -180D;
            this.limTurnRange1.Name = "limTurnRange1";
            this.limTurnRange1.RefreshWindow = null;
            this.limTurnRange1.Size = new System.Drawing.Size(174, 20);
            this.limTurnRange1.StopChangeEvent = true;
            this.limTurnRange1.TabIndex = 5;
            this.limTurnRange1.TextIdent = "";
            this.limTurnRange1.TransparentBackground = true;
            this.limTurnRange1.UnitNo = -1;
            this.limTurnRange1.UppValue = 180D;
            // 
            // chkSerch1
            // 
            this.chkSerch1.DataIdent = "smartMode";
            this.chkSerch1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.chkSerch1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkSerch1.Location = new System.Drawing.Point(162, 65);
            this.chkSerch1.Name = "chkSerch1";
            this.chkSerch1.RefreshWindow = null;
            this.chkSerch1.Size = new System.Drawing.Size(125, 22);
            this.chkSerch1.TabIndex = 21;
            this.chkSerch1.Text = "スマートモード";
            this.chkSerch1.TextIdent = "";
            this.chkSerch1.UnitNo = -1;
            this.chkSerch1.ValueOff = 0;
            this.chkSerch1.ValueOn = 1;
            // 
            // GroupPanel2
            // 
            this.GroupPanel2.Controls.Add(this.lblSearchMode1);
            this.GroupPanel2.Controls.Add(this.rdoSou1);
            this.GroupPanel2.Controls.Add(this.rdoKei1);
            this.GroupPanel2.FrameColor = System.Drawing.SystemColors.Control;
            this.GroupPanel2.FrameWidth = 0;
            this.GroupPanel2.Location = new System.Drawing.Point(11, 19);
            this.GroupPanel2.Name = "GroupPanel2";
            this.GroupPanel2.Size = new System.Drawing.Size(281, 23);
            this.GroupPanel2.TabIndex = 39;
            this.GroupPanel2.TextIdent = "";
            this.GroupPanel2.TitleColor = System.Drawing.SystemColors.Control;
            this.GroupPanel2.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.GroupPanel2.TitleText = "";
            this.GroupPanel2.TransparentBackground = true;
            // 
            // lblSearchMode1
            // 
            this.lblSearchMode1.DataIdent = "";
            this.lblSearchMode1.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSearchMode1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSearchMode1.Location = new System.Drawing.Point(3, 3);
            this.lblSearchMode1.Name = "lblSearchMode1";
            this.lblSearchMode1.PasswordChar = '\0';
            this.lblSearchMode1.RefreshWindow = null;
            this.lblSearchMode1.Size = new System.Drawing.Size(120, 16);
            this.lblSearchMode1.StopChangeEvent = true;
            this.lblSearchMode1.TabIndex = 3;
            this.lblSearchMode1.Text = "サーチモード :  ";
            this.lblSearchMode1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSearchMode1.TextIdent = "";
            this.lblSearchMode1.TransparentBackground = true;
            this.lblSearchMode1.UnitNo = -1;
            // 
            // rdoSou1
            // 
            this.rdoSou1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoSou1.Checked = true;
            this.rdoSou1.DataIdent = "searchMode";
            this.rdoSou1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoSou1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoSou1.Location = new System.Drawing.Point(123, 2);
            this.rdoSou1.Name = "rdoSou1";
            this.rdoSou1.RefreshWindow = null;
            this.rdoSou1.Size = new System.Drawing.Size(70, 20);
            this.rdoSou1.TabIndex = 2;
            this.rdoSou1.TabStop = true;
            this.rdoSou1.Text = "相関";
            this.rdoSou1.TextIdent = "";
            this.rdoSou1.TransparentBackground = true;
            this.rdoSou1.UnitNo = -1;
            this.rdoSou1.UseVisualStyleBackColor = false;
            this.rdoSou1.Value = 0;
            // 
            // rdoKei1
            // 
            this.rdoKei1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoKei1.Checked = true;
            this.rdoKei1.DataIdent = "searchMode";
            this.rdoKei1.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoKei1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoKei1.Location = new System.Drawing.Point(193, 2);
            this.rdoKei1.Name = "rdoKei1";
            this.rdoKei1.RefreshWindow = null;
            this.rdoKei1.Size = new System.Drawing.Size(81, 20);
            this.rdoKei1.TabIndex = 1;
            this.rdoKei1.Text = "形状";
            this.rdoKei1.TextIdent = "";
            this.rdoKei1.TransparentBackground = true;
            this.rdoKei1.UnitNo = -1;
            this.rdoKei1.UseVisualStyleBackColor = false;
            this.rdoKei1.Value = 1;
            // 
            // grpModelEntry
            // 
            this.grpModelEntry.Controls.Add(this.lstModeList);
            this.grpModelEntry.Controls.Add(this.btnDelete);
            this.grpModelEntry.Controls.Add(this.btnEdit);
            this.grpModelEntry.Controls.Add(this.btnEntry);
            this.grpModelEntry.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpModelEntry.FrameWidth = 2;
            this.grpModelEntry.Location = new System.Drawing.Point(13, 244);
            this.grpModelEntry.Name = "grpModelEntry";
            this.grpModelEntry.Size = new System.Drawing.Size(341, 192);
            this.grpModelEntry.TabIndex = 2;
            this.grpModelEntry.TextIdent = "";
            this.grpModelEntry.TitleColor = System.Drawing.SystemColors.WindowText;
            this.grpModelEntry.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpModelEntry.TitleText = "設定モデル";
            this.grpModelEntry.TransparentBackground = false;
            // 
            // lstModeList
            // 
            this.lstModeList.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lstModeList.Location = new System.Drawing.Point(22, 29);
            this.lstModeList.Name = "lstModeList";
            this.lstModeList.Size = new System.Drawing.Size(298, 100);
            this.lstModeList.TabIndex = 0;
            this.lstModeList.UseCompatibleStateImageBehavior = false;
            // 
            // btnDelete
            // 
            this.btnDelete.BorderColor = System.Drawing.Color.Empty;
            this.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnDelete.DataIdent = "ModelRegistAct";
            this.btnDelete.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.btnDelete.DropDownMenu = null;
            this.btnDelete.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnDelete.Icon = null;
            this.btnDelete.IconDisabled = null;
            this.btnDelete.ImageDisabled = null;
            this.btnDelete.ImageEnabledOFF = null;
            this.btnDelete.ImageEnabledON = null;
            this.btnDelete.Location = new System.Drawing.Point(240, 135);
            this.btnDelete.Name = "btnDelete";
            this.btnDelete.RefreshWindow = null;
            this.btnDelete.Size = new System.Drawing.Size(80, 40);
            this.btnDelete.StopChangeEvent = true;
            this.btnDelete.TabIndex = 2;
            this.btnDelete.Text = "削除";
            this.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnDelete.TextIdent = "";
            this.btnDelete.TransparentBackground = false;
            this.btnDelete.UnitNo = -1;
            // 
            // btnEdit
            // 
            this.btnEdit.BorderColor = System.Drawing.Color.Empty;
            this.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnEdit.DataIdent = "ModelRegistAct";
            this.btnEdit.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.btnEdit.DropDownMenu = null;
            this.btnEdit.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnEdit.Icon = null;
            this.btnEdit.IconDisabled = null;
            this.btnEdit.ImageDisabled = null;
            this.btnEdit.ImageEnabledOFF = null;
            this.btnEdit.ImageEnabledON = null;
            this.btnEdit.Location = new System.Drawing.Point(154, 135);
            this.btnEdit.Name = "btnEdit";
            this.btnEdit.RefreshWindow = null;
            this.btnEdit.Size = new System.Drawing.Size(80, 40);
            this.btnEdit.StopChangeEvent = true;
            this.btnEdit.TabIndex = 3;
            this.btnEdit.Text = "編集";
            this.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnEdit.TextIdent = "";
            this.btnEdit.TransparentBackground = false;
            this.btnEdit.UnitNo = -1;
            // 
            // btnEntry
            // 
            this.btnEntry.BorderColor = System.Drawing.Color.Empty;
            this.btnEntry.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnEntry.DataIdent = "ModelRegistAct";
            this.btnEntry.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.btnEntry.DropDownMenu = null;
            this.btnEntry.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnEntry.Icon = null;
            this.btnEntry.IconDisabled = null;
            this.btnEntry.ImageDisabled = null;
            this.btnEntry.ImageEnabledOFF = null;
            this.btnEntry.ImageEnabledON = null;
            this.btnEntry.Location = new System.Drawing.Point(68, 135);
            this.btnEntry.Name = "btnEntry";
            this.btnEntry.RefreshWindow = null;
            this.btnEntry.Size = new System.Drawing.Size(80, 40);
            this.btnEntry.StopChangeEvent = true;
            this.btnEntry.TabIndex = 1;
            this.btnEntry.Text = "登録";
            this.btnEntry.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnEntry.TextIdent = "";
            this.btnEntry.TransparentBackground = false;
            this.btnEntry.UnitNo = -1;
            // 
            // lblMessage2
            // 
            this.lblMessage2.DataIdent = "";
            this.lblMessage2.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblMessage2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblMessage2.Location = new System.Drawing.Point(13, 469);
            this.lblMessage2.Name = "lblMessage2";
            this.lblMessage2.PasswordChar = '\0';
            this.lblMessage2.RefreshWindow = null;
            this.lblMessage2.Size = new System.Drawing.Size(341, 16);
            this.lblMessage2.StopChangeEvent = true;
            this.lblMessage2.TabIndex = 4;
            this.lblMessage2.Text = "a model parameter is changed.";
            this.lblMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblMessage2.TextIdent = "";
            this.lblMessage2.TransparentBackground = true;
            this.lblMessage2.UnitNo = -1;
            // 
            // lblMessage
            // 
            this.lblMessage.DataIdent = "";
            this.lblMessage.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblMessage.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblMessage.Location = new System.Drawing.Point(13, 450);
            this.lblMessage.Name = "lblMessage";
            this.lblMessage.PasswordChar = '\0';
            this.lblMessage.RefreshWindow = null;
            this.lblMessage.Size = new System.Drawing.Size(341, 16);
            this.lblMessage.StopChangeEvent = true;
            this.lblMessage.TabIndex = 3;
            this.lblMessage.Text = "All figures have to be registered again when";
            this.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblMessage.TextIdent = "";
            this.lblMessage.TransparentBackground = true;
            this.lblMessage.UnitNo = -1;
            // 
            // btnCancel
            // 
            this.btnCancel.BorderColor = System.Drawing.Color.Empty;
            this.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnCancel.DataIdent = "";
            this.btnCancel.DataType = FZ_CustomControl.DATATYPE.String;
            this.btnCancel.DropDownMenu = null;
            this.btnCancel.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnCancel.Icon = null;
            this.btnCancel.IconDisabled = null;
            this.btnCancel.ImageDisabled = null;
            this.btnCancel.ImageEnabledOFF = null;
            this.btnCancel.ImageEnabledON = null;
            this.btnCancel.Location = new System.Drawing.Point(287, 659);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.RefreshWindow = null;
            this.btnCancel.Size = new System.Drawing.Size(80, 40);
            this.btnCancel.StopChangeEvent = true;
            this.btnCancel.TabIndex = 3;
            this.btnCancel.Text = "キャンセル";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnCancel.TextIdent = "";
            this.btnCancel.TransparentBackground = false;
            this.btnCancel.UnitNo = -1;
            // 
            // btnOK
            // 
            this.btnOK.BorderColor = System.Drawing.Color.Empty;
            this.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnOK.DataIdent = "";
            this.btnOK.DataType = FZ_CustomControl.DATATYPE.String;
            this.btnOK.DropDownMenu = null;
            this.btnOK.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnOK.Icon = null;
            this.btnOK.IconDisabled = null;
            this.btnOK.ImageDisabled = null;
            this.btnOK.ImageEnabledOFF = null;
            this.btnOK.ImageEnabledON = null;
            this.btnOK.Location = new System.Drawing.Point(201, 659);
            this.btnOK.Name = "btnOK";
            this.btnOK.RefreshWindow = null;
            this.btnOK.Size = new System.Drawing.Size(80, 40);
            this.btnOK.StopChangeEvent = true;
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "OK";
            this.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnOK.TextIdent = "";
            this.btnOK.TransparentBackground = false;
            this.btnOK.UnitNo = -1;
            // 
            // imgMain
            // 
            this.imgMain.BackColor = System.Drawing.Color.Black;
            this.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Move;
            this.imgMain.DrawColor = System.Drawing.Color.Green;
            this.imgMain.DrawWidth = 2;
            this.imgMain.FrameColor = System.Drawing.Color.LightBlue;
            this.imgMain.FrameVisible = false;
            this.imgMain.FrameWidth = ((uint)(2u));
            this.imgMain.HandMode = false;
            this.imgMain.IgnoreHandMode = false;
            this.imgMain.Image = null;
            this.imgMain.ImageGraphic = null;
            this.imgMain.Location = new System.Drawing.Point(373, 15);
            this.imgMain.magnification = 1;
            this.imgMain.Name = "imgMain";
            this.imgMain.origin = new System.Drawing.Point(0, 0);
            this.imgMain.Size = new System.Drawing.Size(640, 480);
            this.imgMain.subNo = 0;
            this.imgMain.TabIndex = 0;
            this.imgMain.throughDisp = false;
            this.imgMain.TransparentBackground = true;
            this.imgMain.unitNo = -1;
            this.imgMain.ZoomPosX = 0;
            this.imgMain.ZoomPosY = 0;
            this.imgMain.ZoomRate = 100;
            // 
            // grppnlRegister
            // 
            this.grppnlRegister.Controls.Add(this.figsetModel);
            this.grppnlRegister.FrameColor = System.Drawing.SystemColors.Control;
            this.grppnlRegister.FrameWidth = 0;
            this.grppnlRegister.Location = new System.Drawing.Point(0, 0);
            this.grppnlRegister.Name = "grppnlRegister";
            this.grppnlRegister.Size = new System.Drawing.Size(364, 645);
            this.grppnlRegister.TabIndex = 9;
            this.grppnlRegister.TextIdent = "";
            this.grppnlRegister.TitleColor = System.Drawing.Color.Black;
            this.grppnlRegister.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grppnlRegister.TitleText = "";
            this.grppnlRegister.TransparentBackground = true;
            // 
            // figsetModel
            // 
            this.figsetModel.CautionMessage = "図形登録してください";
            this.figsetModel.CautionMessageFont = new System.Drawing.Font("ＭＳ ゴシック", 10F, System.Drawing.FontStyle.Bold);
            FZ_CustomControl.FigureSetControl.CircleMode = 0;
            this.figsetModel.DataIdent = "ModelRegist";
            this.figsetModel.DataIdentNum_Figure = 0;
            this.figsetModel.DataType = FZ_CustomControl.DATATYPE.Long;
            this.figsetModel.DeleteDisable = false;
            this.figsetModel.ExclusionMode = true;
            this.figsetModel.FigureKind = 0;
            this.figsetModel.FigureMax = 1;
            this.figsetModel.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.figsetModel.ImageWindow = null;
            this.figsetModel.LineArrowMode = false;
            this.figsetModel.Location = new System.Drawing.Point(13, 15);
            this.figsetModel.Name = "figsetModel";
            this.figsetModel.NotOnlyFigureEnabled = false;
            this.figsetModel.OrNotEnabled = true;
            this.figsetModel.RefreshWindow = null;
            this.figsetModel.SelectedIndex = 0;
            this.figsetModel.Size = new System.Drawing.Size(320, 420);
            this.figsetModel.StopChangeEvent = true;
            this.figsetModel.TabIndex = 21;
            this.figsetModel.TextIdent = "";
            this.figsetModel.TransparentBackground = true;
            this.figsetModel.UnitNo = -1;
            // 
            // tabMenu2
            // 
            this.tabMenu2.Location = new System.Drawing.Point(4, 23);
            this.tabMenu2.Name = "tabMenu2";
            this.tabMenu2.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu2.TabIndex = 1;
            this.tabMenu2.Text = "領域設定";
            // 
            // tabMenu3
            // 
            this.tabMenu3.Controls.Add(this.GroupPanel3);
            this.tabMenu3.Controls.Add(this.btnMeassure);
            this.tabMenu3.Controls.Add(this.lblMeassurement);
            this.tabMenu3.Controls.Add(this.grpCondition);
            this.tabMenu3.Location = new System.Drawing.Point(4, 23);
            this.tabMenu3.Name = "tabMenu3";
            this.tabMenu3.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu3.TabIndex = 2;
            this.tabMenu3.Text = "計測パラメータ";
            // 
            // GroupPanel3
            // 
            this.GroupPanel3.Controls.Add(this.lblCandidateLv);
            this.GroupPanel3.Controls.Add(this.valCandidateLv);
            this.GroupPanel3.Controls.Add(this.chkSubPix);
            this.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue;
            this.GroupPanel3.FrameWidth = 2;
            this.GroupPanel3.Location = new System.Drawing.Point(13, 15);
            this.GroupPanel3.Name = "GroupPanel3";
            this.GroupPanel3.Size = new System.Drawing.Size(341, 94);
            this.GroupPanel3.TabIndex = 0;
            this.GroupPanel3.TextIdent = "";
            this.GroupPanel3.TitleColor = System.Drawing.Color.Black;
            this.GroupPanel3.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.GroupPanel3.TitleText = "計測条件";
            this.GroupPanel3.TransparentBackground = true;
            // 
            // lblCandidateLv
            // 
            this.lblCandidateLv.DataIdent = "";
            this.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblCandidateLv.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblCandidateLv.Location = new System.Drawing.Point(9, 55);
            this.lblCandidateLv.Name = "lblCandidateLv";
            this.lblCandidateLv.PasswordChar = '\0';
            this.lblCandidateLv.RefreshWindow = null;
            this.lblCandidateLv.Size = new System.Drawing.Size(117, 16);
            this.lblCandidateLv.StopChangeEvent = true;
            this.lblCandidateLv.TabIndex = 58;
            this.lblCandidateLv.Text = "候補点レベル : ";
            this.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblCandidateLv.TextIdent = "";
            this.lblCandidateLv.TransparentBackground = true;
            this.lblCandidateLv.UnitNo = -1;
            // 
            // valCandidateLv
            // 
            this.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.valCandidateLv.DataIdent = "candidateLevel";
            this.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.Long;
            this.valCandidateLv.DecimalDigits = 0;
            this.valCandidateLv.Interval = 100;
            this.valCandidateLv.Location = new System.Drawing.Point(188, 50);
            this.valCandidateLv.MaxValue = 100D;
            this.valCandidateLv.MinValue = 0D;
            this.valCandidateLv.Name = "valCandidateLv";
            this.valCandidateLv.PushChange = 1;
            this.valCandidateLv.PushMargin = 500;
            this.valCandidateLv.RefreshWindow = null;
            this.valCandidateLv.Size = new System.Drawing.Size(141, 25);
            this.valCandidateLv.StopChangeEvent = true;
            this.valCandidateLv.TabIndex = 57;
            this.valCandidateLv.Text = "ValueSetControl1";
            this.valCandidateLv.TextIdent = "";
            this.valCandidateLv.TransparentBackground = true;
            this.valCandidateLv.UnitNo = -1;
            this.valCandidateLv.Value = 60;
            // 
            // chkSubPix
            // 
            this.chkSubPix.DataIdent = "subPixel";
            this.chkSubPix.DataType = FZ_CustomControl.DATATYPE.Long;
            this.chkSubPix.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkSubPix.Location = new System.Drawing.Point(9, 27);
            this.chkSubPix.Name = "chkSubPix";
            this.chkSubPix.RefreshWindow = null;
            this.chkSubPix.Size = new System.Drawing.Size(145, 22);
            this.chkSubPix.TabIndex = 56;
            this.chkSubPix.Text = "サブピクセル処理　　　　　";
            this.chkSubPix.TextIdent = "";
            this.chkSubPix.UnitNo = -1;
            this.chkSubPix.ValueOff = 0;
            this.chkSubPix.ValueOn = 1;
            // 
            // btnMeassure
            // 
            this.btnMeassure.BorderColor = System.Drawing.Color.Empty;
            this.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnMeassure.DataIdent = "autoMeasure";
            this.btnMeassure.DataType = FZ_CustomControl.DATATYPE.Bool;
            this.btnMeassure.DropDownMenu = null;
            this.btnMeassure.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnMeassure.Icon = null;
            this.btnMeassure.IconDisabled = null;
            this.btnMeassure.ImageDisabled = null;
            this.btnMeassure.ImageEnabledOFF = null;
            this.btnMeassure.ImageEnabledON = null;
            this.btnMeassure.Location = new System.Drawing.Point(248, 353);
            this.btnMeassure.Name = "btnMeassure";
            this.btnMeassure.RefreshWindow = null;
            this.btnMeassure.Size = new System.Drawing.Size(94, 24);
            this.btnMeassure.StopChangeEvent = true;
            this.btnMeassure.TabIndex = 52;
            this.btnMeassure.Text = "計測";
            this.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnMeassure.TextIdent = "";
            this.btnMeassure.TransparentBackground = false;
            this.btnMeassure.UnitNo = -1;
            // 
            // lblMeassurement
            // 
            this.lblMeassurement.DataIdent = "";
            this.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblMeassurement.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblMeassurement.Location = new System.Drawing.Point(22, 360);
            this.lblMeassurement.Name = "lblMeassurement";
            this.lblMeassurement.PasswordChar = '\0';
            this.lblMeassurement.RefreshWindow = null;
            this.lblMeassurement.Size = new System.Drawing.Size(241, 18);
            this.lblMeassurement.StopChangeEvent = true;
            this.lblMeassurement.TabIndex = 51;
            this.lblMeassurement.Text = "この処理項目をテスト計測する";
            this.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblMeassurement.TextIdent = "";
            this.lblMeassurement.TransparentBackground = true;
            this.lblMeassurement.UnitNo = -1;
            // 
            // grpCondition
            // 
            this.grpCondition.Controls.Add(this.limSoukanVal);
            this.grpCondition.Controls.Add(this.lblSoukanTitle);
            this.grpCondition.Controls.Add(this.lblSoukanVal);
            this.grpCondition.Controls.Add(this.limSerchAngle);
            this.grpCondition.Controls.Add(this.lblAngle);
            this.grpCondition.Controls.Add(this.lblY);
            this.grpCondition.Controls.Add(this.lblX);
            this.grpCondition.Controls.Add(this.lblSerchAngle);
            this.grpCondition.Controls.Add(this.limSerchY);
            this.grpCondition.Controls.Add(this.limSerchX);
            this.grpCondition.Controls.Add(this.lblSerchY);
            this.grpCondition.Controls.Add(this.lblSerchX);
            this.grpCondition.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpCondition.FrameWidth = 2;
            this.grpCondition.Location = new System.Drawing.Point(13, 384);
            this.grpCondition.Name = "grpCondition";
            this.grpCondition.Size = new System.Drawing.Size(341, 239);
            this.grpCondition.TabIndex = 53;
            this.grpCondition.TextIdent = "";
            this.grpCondition.TitleColor = System.Drawing.SystemColors.WindowText;
            this.grpCondition.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpCondition.TitleText = "判定条件";
            this.grpCondition.TransparentBackground = false;
            // 
            // limSoukanVal
            // 
            this.limSoukanVal.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limSoukanVal.DataIdent = "";
            this.limSoukanVal.DataIdentLow = "lowerCorrelation";
            this.limSoukanVal.DataIdentUpp = "upperCorrelation";
            this.limSoukanVal.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limSoukanVal.DecimalDigits = 0;
            this.limSoukanVal.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limSoukanVal.Location = new System.Drawing.Point(58, 198);
            this.limSoukanVal.LowValue = 0D;
            this.limSoukanVal.MaxValue = 100D;
            this.limSoukanVal.MinValue = 0D;
            this.limSoukanVal.Name = "limSoukanVal";
            this.limSoukanVal.RefreshWindow = null;
            this.limSoukanVal.Size = new System.Drawing.Size(270, 20);
            this.limSoukanVal.StopChangeEvent = true;
            this.limSoukanVal.TabIndex = 21;
            this.limSoukanVal.Text = "LimitBox3";
            this.limSoukanVal.TextIdent = "";
            this.limSoukanVal.TransparentBackground = true;
            this.limSoukanVal.UnitNo = -1;
            this.limSoukanVal.UppValue = 100D;
            // 
            // lblSoukanTitle
            // 
            this.lblSoukanTitle.DataIdent = "";
            this.lblSoukanTitle.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSoukanTitle.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSoukanTitle.Location = new System.Drawing.Point(9, 176);
            this.lblSoukanTitle.Name = "lblSoukanTitle";
            this.lblSoukanTitle.PasswordChar = '\0';
            this.lblSoukanTitle.RefreshWindow = null;
            this.lblSoukanTitle.Size = new System.Drawing.Size(103, 16);
            this.lblSoukanTitle.StopChangeEvent = true;
            this.lblSoukanTitle.TabIndex = 19;
            this.lblSoukanTitle.Text = "相関値 : ";
            this.lblSoukanTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSoukanTitle.TextIdent = "";
            this.lblSoukanTitle.TransparentBackground = true;
            this.lblSoukanTitle.UnitNo = -1;
            // 
            // lblSoukanVal
            // 
            this.lblSoukanVal.DataIdent = "correlation";
            this.lblSoukanVal.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSoukanVal.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSoukanVal.Location = new System.Drawing.Point(129, 176);
            this.lblSoukanVal.Name = "lblSoukanVal";
            this.lblSoukanVal.PasswordChar = '\0';
            this.lblSoukanVal.RefreshWindow = null;
            this.lblSoukanVal.Size = new System.Drawing.Size(142, 16);
            this.lblSoukanVal.StopChangeEvent = true;
            this.lblSoukanVal.TabIndex = 18;
            this.lblSoukanVal.Text = "-0.000";
            this.lblSoukanVal.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSoukanVal.TextIdent = "";
            this.lblSoukanVal.TransparentBackground = true;
            this.lblSoukanVal.UnitNo = -1;
            // 
            // limSerchAngle
            // 
            this.limSerchAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limSerchAngle.DataIdent = "";
            this.limSerchAngle.DataIdentLow = "lowerAngle";
            this.limSerchAngle.DataIdentUpp = "upperAngle";
            this.limSerchAngle.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limSerchAngle.DecimalDigits = 0;
            this.limSerchAngle.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limSerchAngle.Location = new System.Drawing.Point(58, 147);
            this.limSerchAngle.LowValue = -180D;
            this.limSerchAngle.MaxValue = 180D;
            this.limSerchAngle.MinValue = -180D;
            this.limSerchAngle.Name = "limSerchAngle";
            this.limSerchAngle.RefreshWindow = null;
            this.limSerchAngle.Size = new System.Drawing.Size(270, 20);
            this.limSerchAngle.StopChangeEvent = true;
            this.limSerchAngle.TabIndex = 16;
            this.limSerchAngle.Text = "LimitBox3";
            this.limSerchAngle.TextIdent = "";
            this.limSerchAngle.TransparentBackground = true;
            this.limSerchAngle.UnitNo = -1;
            this.limSerchAngle.UppValue = 180D;
            // 
            // lblAngle
            // 
            this.lblAngle.DataIdent = "angle";
            this.lblAngle.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblAngle.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblAngle.Location = new System.Drawing.Point(129, 127);
            this.lblAngle.Name = "lblAngle";
            this.lblAngle.PasswordChar = '\0';
            this.lblAngle.RefreshWindow = null;
            this.lblAngle.Size = new System.Drawing.Size(142, 16);
            this.lblAngle.StopChangeEvent = true;
            this.lblAngle.TabIndex = 15;
            this.lblAngle.Text = "-999.999";
            this.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblAngle.TextIdent = "";
            this.lblAngle.TransparentBackground = true;
            this.lblAngle.UnitNo = -1;
            // 
            // lblY
            // 
            this.lblY.DataIdent = "y";
            this.lblY.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblY.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblY.Location = new System.Drawing.Point(129, 74);
            this.lblY.Name = "lblY";
            this.lblY.PasswordChar = '\0';
            this.lblY.RefreshWindow = null;
            this.lblY.Size = new System.Drawing.Size(142, 16);
            this.lblY.StopChangeEvent = true;
            this.lblY.TabIndex = 14;
            this.lblY.Text = "-0.000";
            this.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblY.TextIdent = "";
            this.lblY.TransparentBackground = true;
            this.lblY.UnitNo = -1;
            // 
            // lblX
            // 
            this.lblX.DataIdent = "x";
            this.lblX.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblX.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblX.Location = new System.Drawing.Point(129, 26);
            this.lblX.Name = "lblX";
            this.lblX.PasswordChar = '\0';
            this.lblX.RefreshWindow = null;
            this.lblX.Size = new System.Drawing.Size(154, 16);
            this.lblX.StopChangeEvent = true;
            this.lblX.TabIndex = 13;
            this.lblX.Text = "-0.000";
            this.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblX.TextIdent = "";
            this.lblX.TransparentBackground = true;
            this.lblX.UnitNo = -1;
            // 
            // lblSerchAngle
            // 
            this.lblSerchAngle.DataIdent = "";
            this.lblSerchAngle.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSerchAngle.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSerchAngle.Location = new System.Drawing.Point(9, 126);
            this.lblSerchAngle.Name = "lblSerchAngle";
            this.lblSerchAngle.PasswordChar = '\0';
            this.lblSerchAngle.RefreshWindow = null;
            this.lblSerchAngle.Size = new System.Drawing.Size(117, 16);
            this.lblSerchAngle.StopChangeEvent = true;
            this.lblSerchAngle.TabIndex = 9;
            this.lblSerchAngle.Text = "検出角度 : ";
            this.lblSerchAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSerchAngle.TextIdent = "";
            this.lblSerchAngle.TransparentBackground = true;
            this.lblSerchAngle.UnitNo = -1;
            // 
            // limSerchY
            // 
            this.limSerchY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limSerchY.DataIdent = "";
            this.limSerchY.DataIdentLow = "lowerY";
            this.limSerchY.DataIdentUpp = "upperY";
            this.limSerchY.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limSerchY.DecimalDigits = 4;
            this.limSerchY.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limSerchY.Location = new System.Drawing.Point(58, 96);
            this.limSerchY.LowValue = -99999.9999D;
            this.limSerchY.MaxValue = 99999.9999D;
            this.limSerchY.MinValue = -99999.9999D;
            this.limSerchY.Name = "limSerchY";
            this.limSerchY.RefreshWindow = null;
            this.limSerchY.Size = new System.Drawing.Size(270, 20);
            this.limSerchY.StopChangeEvent = true;
            this.limSerchY.TabIndex = 7;
            this.limSerchY.Text = "LimitBox2";
            this.limSerchY.TextIdent = "";
            this.limSerchY.TransparentBackground = true;
            this.limSerchY.UnitNo = -1;
            this.limSerchY.UppValue = 99999.9999D;
            // 
            // limSerchX
            // 
            this.limSerchX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limSerchX.DataIdent = "";
            this.limSerchX.DataIdentLow = "lowerX";
            this.limSerchX.DataIdentUpp = "upperX";
            this.limSerchX.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limSerchX.DecimalDigits = 4;
            this.limSerchX.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limSerchX.Location = new System.Drawing.Point(58, 48);
            this.limSerchX.LowValue = -99999.9999D;
            this.limSerchX.MaxValue = 99999.9999D;
            this.limSerchX.MinValue = -99999.9999D;
            this.limSerchX.Name = "limSerchX";
            this.limSerchX.RefreshWindow = null;
            this.limSerchX.Size = new System.Drawing.Size(270, 20);
            this.limSerchX.StopChangeEvent = true;
            this.limSerchX.TabIndex = 4;
            this.limSerchX.Text = "LimitBox1";
            this.limSerchX.TextIdent = "";
            this.limSerchX.TransparentBackground = true;
            this.limSerchX.UnitNo = -1;
            this.limSerchX.UppValue = 99999.9999D;
            // 
            // lblSerchY
            // 
            this.lblSerchY.DataIdent = "";
            this.lblSerchY.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSerchY.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSerchY.Location = new System.Drawing.Point(9, 74);
            this.lblSerchY.Name = "lblSerchY";
            this.lblSerchY.PasswordChar = '\0';
            this.lblSerchY.RefreshWindow = null;
            this.lblSerchY.Size = new System.Drawing.Size(98, 16);
            this.lblSerchY.StopChangeEvent = true;
            this.lblSerchY.TabIndex = 2;
            this.lblSerchY.Text = "検出点座標Y : ";
            this.lblSerchY.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSerchY.TextIdent = "";
            this.lblSerchY.TransparentBackground = true;
            this.lblSerchY.UnitNo = -1;
            // 
            // lblSerchX
            // 
            this.lblSerchX.DataIdent = "";
            this.lblSerchX.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSerchX.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSerchX.Location = new System.Drawing.Point(9, 26);
            this.lblSerchX.Name = "lblSerchX";
            this.lblSerchX.PasswordChar = '\0';
            this.lblSerchX.RefreshWindow = null;
            this.lblSerchX.Size = new System.Drawing.Size(98, 16);
            this.lblSerchX.StopChangeEvent = true;
            this.lblSerchX.TabIndex = 1;
            this.lblSerchX.Text = "検出点座標X : ";
            this.lblSerchX.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSerchX.TextIdent = "";
            this.lblSerchX.TransparentBackground = true;
            this.lblSerchX.UnitNo = -1;
            // 
            // TabPage1
            // 
            this.TabPage1.Controls.Add(this.coorsetParam);
            this.TabPage1.Controls.Add(this.grpTotalJudge);
            this.TabPage1.Location = new System.Drawing.Point(4, 23);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Size = new System.Drawing.Size(1016, 701);
            this.TabPage1.TabIndex = 3;
            this.TabPage1.Text = "出力パラメータ";
            // 
            // coorsetParam
            // 
            this.coorsetParam.CalibrationMode = 0;
            this.coorsetParam.CalibrationModeSupport = false;
            this.coorsetParam.CoordinateData = 0;
            this.coorsetParam.DataIdent = "";
            this.coorsetParam.DataIdentCalibrationMode = "calibration";
            this.coorsetParam.DataIdentPositionMode = "outputCoordinate";
            this.coorsetParam.DataType = FZ_CustomControl.DATATYPE.Long;
            this.coorsetParam.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.coorsetParam.Location = new System.Drawing.Point(13, 15);
            this.coorsetParam.Name = "coorsetParam";
            this.coorsetParam.RefreshWindow = null;
            this.coorsetParam.ScrollMode = 0;
            this.coorsetParam.ScrollModeSupport = false;
            this.coorsetParam.Size = new System.Drawing.Size(341, 145);
            this.coorsetParam.StopChangeEvent = true;
            this.coorsetParam.TabIndex = 5;
            this.coorsetParam.TextIdent = "";
            this.coorsetParam.TransparentBackground = true;
            this.coorsetParam.UnitNo = -1;
            // 
            // grpTotalJudge
            // 
            this.grpTotalJudge.Controls.Add(this.rdoUndo);
            this.grpTotalJudge.Controls.Add(this.rdoDo);
            this.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpTotalJudge.FrameWidth = 2;
            this.grpTotalJudge.Location = new System.Drawing.Point(13, 166);
            this.grpTotalJudge.Name = "grpTotalJudge";
            this.grpTotalJudge.Size = new System.Drawing.Size(341, 74);
            this.grpTotalJudge.TabIndex = 6;
            this.grpTotalJudge.TextIdent = "";
            this.grpTotalJudge.TitleColor = System.Drawing.SystemColors.WindowText;
            this.grpTotalJudge.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.grpTotalJudge.TitleText = "総合判定反映";
            this.grpTotalJudge.TransparentBackground = false;
            // 
            // rdoUndo
            // 
            this.rdoUndo.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoUndo.Checked = true;
            this.rdoUndo.DataIdent = "overallJudge";
            this.rdoUndo.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoUndo.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoUndo.Location = new System.Drawing.Point(198, 34);
            this.rdoUndo.Name = "rdoUndo";
            this.rdoUndo.RefreshWindow = null;
            this.rdoUndo.Size = new System.Drawing.Size(76, 22);
            this.rdoUndo.TabIndex = 3;
            this.rdoUndo.Text = "しない";
            this.rdoUndo.TextIdent = "";
            this.rdoUndo.TransparentBackground = true;
            this.rdoUndo.UnitNo = -1;
            this.rdoUndo.UseVisualStyleBackColor = false;
            this.rdoUndo.Value = 1;
            // 
            // rdoDo
            // 
            this.rdoDo.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoDo.Checked = true;
            this.rdoDo.DataIdent = "overallJudge";
            this.rdoDo.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoDo.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoDo.Location = new System.Drawing.Point(15, 34);
            this.rdoDo.Name = "rdoDo";
            this.rdoDo.RefreshWindow = null;
            this.rdoDo.Size = new System.Drawing.Size(52, 22);
            this.rdoDo.TabIndex = 2;
            this.rdoDo.Text = "する";
            this.rdoDo.TextIdent = "";
            this.rdoDo.TransparentBackground = true;
            this.rdoDo.UnitNo = -1;
            this.rdoDo.UseVisualStyleBackColor = false;
            this.rdoDo.Value = 0;
            // 
            // btnPage1_2
            // 
            this.btnPage1_2.BorderColor = System.Drawing.Color.Empty;
            this.btnPage1_2.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnPage1_2.DataIdent = "";
            this.btnPage1_2.DataType = FZ_CustomControl.DATATYPE.String;
            this.btnPage1_2.DropDownMenu = null;
            this.btnPage1_2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnPage1_2.Icon = null;
            this.btnPage1_2.IconDisabled = null;
            this.btnPage1_2.ImageDisabled = null;
            this.btnPage1_2.ImageEnabledOFF = null;
            this.btnPage1_2.ImageEnabledON = null;
            this.btnPage1_2.Location = new System.Drawing.Point(9, 128);
            this.btnPage1_2.Name = "btnPage1_2";
            this.btnPage1_2.RefreshWindow = null;
            this.btnPage1_2.Size = new System.Drawing.Size(80, 25);
            this.btnPage1_2.StopChangeEvent = true;
            this.btnPage1_2.TabIndex = 8;
            this.btnPage1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnPage1_2.TextIdent = "";
            this.btnPage1_2.TransparentBackground = false;
            this.btnPage1_2.UnitNo = -1;
            // 
            // LabelEx11
            // 
            this.LabelEx11.DataIdent = "";
            this.LabelEx11.DataType = FZ_CustomControl.DATATYPE.String;
            this.LabelEx11.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.LabelEx11.Location = new System.Drawing.Point(23, 52);
            this.LabelEx11.Name = "LabelEx11";
            this.LabelEx11.PasswordChar = '\0';
            this.LabelEx11.RefreshWindow = null;
            this.LabelEx11.Size = new System.Drawing.Size(58, 18);
            this.LabelEx11.StopChangeEvent = true;
            this.LabelEx11.TabIndex = 12;
            this.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx11.TextIdent = "";
            this.LabelEx11.TransparentBackground = true;
            this.LabelEx11.UnitNo = -1;
            // 
            // LabelEx14
            // 
            this.LabelEx14.DataIdent = "";
            this.LabelEx14.DataType = FZ_CustomControl.DATATYPE.String;
            this.LabelEx14.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.LabelEx14.Location = new System.Drawing.Point(23, 106);
            this.LabelEx14.Name = "LabelEx14";
            this.LabelEx14.PasswordChar = '\0';
            this.LabelEx14.RefreshWindow = null;
            this.LabelEx14.Size = new System.Drawing.Size(157, 16);
            this.LabelEx14.StopChangeEvent = true;
            this.LabelEx14.TabIndex = 15;
            this.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx14.TextIdent = "";
            this.LabelEx14.TransparentBackground = true;
            this.LabelEx14.UnitNo = -1;
            // 
            // LabelEx12
            // 
            this.LabelEx12.DataIdent = "";
            this.LabelEx12.DataType = FZ_CustomControl.DATATYPE.String;
            this.LabelEx12.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.LabelEx12.Location = new System.Drawing.Point(79, 52);
            this.LabelEx12.Name = "LabelEx12";
            this.LabelEx12.PasswordChar = '\0';
            this.LabelEx12.RefreshWindow = null;
            this.LabelEx12.Size = new System.Drawing.Size(46, 16);
            this.LabelEx12.StopChangeEvent = true;
            this.LabelEx12.TabIndex = 13;
            this.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx12.TextIdent = "";
            this.LabelEx12.TransparentBackground = true;
            this.LabelEx12.UnitNo = -1;
            // 
            // LabelEx13
            // 
            this.LabelEx13.DataIdent = "";
            this.LabelEx13.DataType = FZ_CustomControl.DATATYPE.String;
            this.LabelEx13.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.LabelEx13.Location = new System.Drawing.Point(23, 82);
            this.LabelEx13.Name = "LabelEx13";
            this.LabelEx13.PasswordChar = '\0';
            this.LabelEx13.RefreshWindow = null;
            this.LabelEx13.Size = new System.Drawing.Size(157, 16);
            this.LabelEx13.StopChangeEvent = true;
            this.LabelEx13.TabIndex = 14;
            this.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx13.TextIdent = "";
            this.LabelEx13.TransparentBackground = true;
            this.LabelEx13.UnitNo = -1;
            // 
            // btnPage1
            // 
            this.btnPage1.BorderColor = System.Drawing.Color.Empty;
            this.btnPage1.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnPage1.DataIdent = "";
            this.btnPage1.DataType = FZ_CustomControl.DATATYPE.String;
            this.btnPage1.DropDownMenu = null;
            this.btnPage1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnPage1.Icon = null;
            this.btnPage1.IconDisabled = null;
            this.btnPage1.ImageDisabled = null;
            this.btnPage1.ImageEnabledOFF = null;
            this.btnPage1.ImageEnabledON = null;
            this.btnPage1.Location = new System.Drawing.Point(9, 128);
            this.btnPage1.Name = "btnPage1";
            this.btnPage1.RefreshWindow = null;
            this.btnPage1.Size = new System.Drawing.Size(80, 25);
            this.btnPage1.StopChangeEvent = true;
            this.btnPage1.TabIndex = 9;
            this.btnPage1.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnPage1.TextIdent = "";
            this.btnPage1.TransparentBackground = false;
            this.btnPage1.UnitNo = -1;
            // 
            // lblSerchSpeed
            // 
            this.lblSerchSpeed.DataIdent = "";
            this.lblSerchSpeed.DataType = FZ_CustomControl.DATATYPE.String;
            this.lblSerchSpeed.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.lblSerchSpeed.Location = new System.Drawing.Point(23, 54);
            this.lblSerchSpeed.Name = "lblSerchSpeed";
            this.lblSerchSpeed.PasswordChar = '\0';
            this.lblSerchSpeed.RefreshWindow = null;
            this.lblSerchSpeed.Size = new System.Drawing.Size(113, 16);
            this.lblSerchSpeed.StopChangeEvent = true;
            this.lblSerchSpeed.TabIndex = 18;
            this.lblSerchSpeed.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSerchSpeed.TextIdent = "";
            this.lblSerchSpeed.TransparentBackground = true;
            this.lblSerchSpeed.UnitNo = -1;
            // 
            // trbarSerchSpeed
            // 
            this.trbarSerchSpeed.DataIdent = "searchSpeed";
            this.trbarSerchSpeed.DataType = FZ_CustomControl.DATATYPE.Long;
            this.trbarSerchSpeed.DecimalDigits = 0;
            this.trbarSerchSpeed.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.trbarSerchSpeed.Interval = 100;
            this.trbarSerchSpeed.LargeChange = 1D;
            this.trbarSerchSpeed.Location = new System.Drawing.Point(68, 48);
            this.trbarSerchSpeed.MaxValue = 10D;
            this.trbarSerchSpeed.Measurement = 5D;
            this.trbarSerchSpeed.MinValue = 1D;
            this.trbarSerchSpeed.Name = "trbarSerchSpeed";
            this.trbarSerchSpeed.PushMargin = 500;
            this.trbarSerchSpeed.RefreshWindow = null;
            this.trbarSerchSpeed.Size = new System.Drawing.Size(252, 45);
            this.trbarSerchSpeed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.trbarSerchSpeed.SmallChange = 1D;
            this.trbarSerchSpeed.StopChangeEvent = true;
            this.trbarSerchSpeed.TabIndex = 19;
            this.trbarSerchSpeed.TabStop = false;
            this.trbarSerchSpeed.TextIdent = "";
            this.trbarSerchSpeed.TickFrequency = 1D;
            this.trbarSerchSpeed.TickStyle = System.Windows.Forms.TickStyle.BottomRight;
            this.trbarSerchSpeed.Title = "";
            this.trbarSerchSpeed.TrackBarOnly = false;
            this.trbarSerchSpeed.TransparentBackground = true;
            this.trbarSerchSpeed.UnitNo = -1;
            // 
            // btnPage2
            // 
            this.btnPage2.BorderColor = System.Drawing.Color.Empty;
            this.btnPage2.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
            this.btnPage2.DataIdent = "";
            this.btnPage2.DataType = FZ_CustomControl.DATATYPE.String;
            this.btnPage2.DropDownMenu = null;
            this.btnPage2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.btnPage2.Icon = null;
            this.btnPage2.IconDisabled = null;
            this.btnPage2.ImageDisabled = null;
            this.btnPage2.ImageEnabledOFF = null;
            this.btnPage2.ImageEnabledON = null;
            this.btnPage2.Location = new System.Drawing.Point(9, 126);
            this.btnPage2.Name = "btnPage2";
            this.btnPage2.RefreshWindow = null;
            this.btnPage2.Size = new System.Drawing.Size(80, 25);
            this.btnPage2.StopChangeEvent = true;
            this.btnPage2.TabIndex = 22;
            this.btnPage2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnPage2.TextIdent = "";
            this.btnPage2.TransparentBackground = false;
            this.btnPage2.UnitNo = -1;
            // 
            // chkSerch
            // 
            this.chkSerch.DataIdent = "robustMode";
            this.chkSerch.DataType = FZ_CustomControl.DATATYPE.Long;
            this.chkSerch.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkSerch.Location = new System.Drawing.Point(9, 102);
            this.chkSerch.Name = "chkSerch";
            this.chkSerch.RefreshWindow = null;
            this.chkSerch.Size = new System.Drawing.Size(139, 22);
            this.chkSerch.TabIndex = 21;
            this.chkSerch.Text = "高精度サーチ";
            this.chkSerch.TextIdent = "";
            this.chkSerch.UnitNo = -1;
            this.chkSerch.ValueOff = 0;
            this.chkSerch.ValueOn = 1;
            // 
            // GroupPanel1
            // 
            this.GroupPanel1.Controls.Add(this.LabelEx1);
            this.GroupPanel1.Controls.Add(this.rdoSou);
            this.GroupPanel1.Controls.Add(this.rdoKei);
            this.GroupPanel1.FrameColor = System.Drawing.SystemColors.Control;
            this.GroupPanel1.FrameWidth = 0;
            this.GroupPanel1.Location = new System.Drawing.Point(6, 18);
            this.GroupPanel1.Name = "GroupPanel1";
            this.GroupPanel1.Size = new System.Drawing.Size(314, 25);
            this.GroupPanel1.TabIndex = 0;
            this.GroupPanel1.TextIdent = "";
            this.GroupPanel1.TitleColor = System.Drawing.SystemColors.Control;
            this.GroupPanel1.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.GroupPanel1.TitleText = "";
            this.GroupPanel1.TransparentBackground = true;
            // 
            // LabelEx1
            // 
            this.LabelEx1.DataIdent = "";
            this.LabelEx1.DataType = FZ_CustomControl.DATATYPE.String;
            this.LabelEx1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.LabelEx1.Location = new System.Drawing.Point(3, 8);
            this.LabelEx1.Name = "LabelEx1";
            this.LabelEx1.PasswordChar = '\0';
            this.LabelEx1.RefreshWindow = null;
            this.LabelEx1.Size = new System.Drawing.Size(119, 16);
            this.LabelEx1.StopChangeEvent = true;
            this.LabelEx1.TabIndex = 3;
            this.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx1.TextIdent = "";
            this.LabelEx1.TransparentBackground = true;
            this.LabelEx1.UnitNo = -1;
            // 
            // rdoSou
            // 
            this.rdoSou.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoSou.Checked = true;
            this.rdoSou.DataIdent = "searchMode";
            this.rdoSou.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoSou.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoSou.Location = new System.Drawing.Point(123, 5);
            this.rdoSou.Name = "rdoSou";
            this.rdoSou.RefreshWindow = null;
            this.rdoSou.Size = new System.Drawing.Size(70, 21);
            this.rdoSou.TabIndex = 2;
            this.rdoSou.TabStop = true;
            this.rdoSou.Text = "相関";
            this.rdoSou.TextIdent = "";
            this.rdoSou.TransparentBackground = true;
            this.rdoSou.UnitNo = -1;
            this.rdoSou.UseVisualStyleBackColor = false;
            this.rdoSou.Value = 0;
            // 
            // rdoKei
            // 
            this.rdoKei.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            this.rdoKei.Checked = true;
            this.rdoKei.DataIdent = "searchMode";
            this.rdoKei.DataType = FZ_CustomControl.DATATYPE.Long;
            this.rdoKei.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.rdoKei.Location = new System.Drawing.Point(212, 5);
            this.rdoKei.Name = "rdoKei";
            this.rdoKei.RefreshWindow = null;
            this.rdoKei.Size = new System.Drawing.Size(81, 21);
            this.rdoKei.TabIndex = 1;
            this.rdoKei.Text = "形状";
            this.rdoKei.TextIdent = "";
            this.rdoKei.TransparentBackground = true;
            this.rdoKei.UnitNo = -1;
            this.rdoKei.UseVisualStyleBackColor = false;
            this.rdoKei.Value = 1;
            // 
            // chkSubPic
            // 
            this.chkSubPic.DataIdent = "subPixel";
            this.chkSubPic.DataType = FZ_CustomControl.DATATYPE.Long;
            this.chkSubPic.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.chkSubPic.Location = new System.Drawing.Point(193, 102);
            this.chkSubPic.Name = "chkSubPic";
            this.chkSubPic.RefreshWindow = null;
            this.chkSubPic.Size = new System.Drawing.Size(127, 22);
            this.chkSubPic.TabIndex = 17;
            this.chkSubPic.Text = "サブピクセル　　　　　";
            this.chkSubPic.TextIdent = "";
            this.chkSubPic.UnitNo = -1;
            this.chkSubPic.ValueOff = 0;
            this.chkSubPic.ValueOn = 1;
            // 
            // limTurnRange
            // 
            this.limTurnRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizontal;
            this.limTurnRange.DataIdent = "";
            this.limTurnRange.DataIdentLow = "startAngle";
            this.limTurnRange.DataIdentUpp = "endAngle";
            this.limTurnRange.DataType = FZ_CustomControl.DATATYPE.Long;
            this.limTurnRange.DecimalDigits = 0;
            this.limTurnRange.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F);
            this.limTurnRange.Location = new System.Drawing.Point(146, 73);
            this.limTurnRange.LowValue = -180D;
            this.limTurnRange.MaxValue = 180D;
            this.limTurnRange.MinValue = -180D;
            this.limTurnRange.Name = "limTurnRange";
            this.limTurnRange.RefreshWindow = null;
            this.limTurnRange.Size = new System.Drawing.Size(174, 20);
            this.limTurnRange.StopChangeEvent = true;
            this.limTurnRange.TabIndex = 5;
            this.limTurnRange.TextIdent = "";
            this.limTurnRange.TransparentBackground = true;
            this.limTurnRange.UnitNo = -1;
            this.limTurnRange.UppValue = 180D;
            // 
            // imgMainToolStrip
            // 
            this.imgMainToolStrip.DataIdent = "";
            this.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.String;
            this.imgMainToolStrip.HandMode = false;
            this.imgMainToolStrip.ImageWindow = this.imgMain;
            this.imgMainToolStrip.Location = new System.Drawing.Point(373, 495);
            this.imgMainToolStrip.Margin = new System.Windows.Forms.Padding(48, 24, 48, 24);
            this.imgMainToolStrip.MoveLength = 20;
            this.imgMainToolStrip.MoveMode = false;
            this.imgMainToolStrip.Name = "imgMainToolStrip";
            this.imgMainToolStrip.RefreshWindow = null;
            this.imgMainToolStrip.Size = new System.Drawing.Size(640, 31);
            this.imgMainToolStrip.StopChangeEvent = true;
            this.imgMainToolStrip.TabIndex = 10;
            this.imgMainToolStrip.TextIdent = "";
            this.imgMainToolStrip.ThumbnailVisible = false;
            this.imgMainToolStrip.TransparentBackground = true;
            this.imgMainToolStrip.UnitNo = -1;
            this.imgMainToolStrip.ZoomMax = 16;
            this.imgMainToolStrip.ZoomMin = 0.01;
            this.imgMainToolStrip.ZoomRatio = 0.1;
            // 
            // NormalForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.ClientSize = new System.Drawing.Size(1022, 743);
            this.ControlBox = false;
            this.Controls.Add(this.tcNormal);
            this.Controls.Add(this.tsbNormal);
            this.Name = "NormalForm";
            this.tcNormal.ResumeLayout(false);
            this.tabMenu1.ResumeLayout(false);
            this.grppnlIndex.ResumeLayout(false);
            this.grpPanelPage2.ResumeLayout(false);
            this.grpTurn2.ResumeLayout(false);
            this.GroupPanel6.ResumeLayout(false);
            this.grpPanelPage1.ResumeLayout(false);
            this.grpTurn1.ResumeLayout(false);
            this.GroupPanel2.ResumeLayout(false);
            this.grpModelEntry.ResumeLayout(false);
            this.grppnlRegister.ResumeLayout(false);
            this.tabMenu3.ResumeLayout(false);
            this.GroupPanel3.ResumeLayout(false);
            this.grpCondition.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.grpTotalJudge.ResumeLayout(false);
            this.GroupPanel1.ResumeLayout(false);
            this.ResumeLayout(false);

		}
	}
}
