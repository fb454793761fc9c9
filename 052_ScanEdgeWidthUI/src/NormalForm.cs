// What NormalForm's code uses and no file of the part holds: the constructor, the control fields, the form's state and
// InitializeComponent. The designed layout is not in the checkout: InitializeComponent places the controls plainly (each
// captioned with its name) on the pages tcNormal_SelectedIndexChanged serves (0 area, 1 edge colour, 2 colour
// parameters, 3 mono parameters, 4 measurement), binds the settings as the handlers and the screens of 049 and 096 read
// them, and joins each handler to its control's event.
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;

namespace ScanEdgeWidth_UI
{
	public partial class NormalForm
	{
		public NormalForm()
		{
			InitializeComponent();
			Load += NormalForm_Load;
		}

		// As 049's Load: the camera's image format picks the page the edge level is bound on, and a unit whose colour is
		// specified opens laid out for it, so CheckSpecColor doesn't reset its levels when the screen shows the data.
		private void NormalForm_Load(object sender, System.EventArgs e)
		{
			MonoColor = GetImageFormat(0) == 1 ? 1 : 0;
			if (get_UnitDataN("colorSpecification") == 1)
			{
				isCheckState = true;
				limEdgeLevel.Visible = lblLower.Visible = lblUpper.Visible = false;
				sldEdgeLevel.Visible = true;
			}
		}

		// UnitDataN is ProcItemForm's default property, which C# sees as the indexer and whose
		// accessors it will not call by name; these give the code's calls their accessor names.
		private double get_UnitDataN(string dataIdent) { return this[dataIdent]; }
		private void set_UnitDataN(string dataIdent, double value) { this[dataIdent] = value; }

		internal TabControl tcNormal;
		internal SetupImageWindow imgMain;
		internal SetupImageWindowToolStrip imgMainToolStrip;
		internal ImageButton btnOK, btnCancel, btnMeasure;
		internal FigureSetControl figsetArea;
		internal ValueSetControl valsetScanLine, valRegionCol, valRegionMono;
		internal CheckBoxEx chkFixScanWidth, chkTransImage, chkSpec, chkAreaEnabledC, chkAreaEnabledM;
		internal GroupPanel grpAreaSet, grpDisplay, grpDetection, grpParameter, grpNoise, grpParameterM, grpNoiseM, grpProj, grpDiff;
		internal ColorSetControl colsetEdge;
		internal RadioButtonEx rdoSou, rdoZet, rdoSouMono, rdoZetMono, rdoProj, rdoDiff;
		internal SliderSet sldEdgeLevel, sldEdgeLevelMono, sldColorLevel;
		internal LimitSlider limEdgeLevel, limEdgeLevelMono;
		internal LabelEx lblLower, lblUpper, lblLowerMono, lblUpperMono, LabelEx10, lblEdgeWithMax, lblEdgeWithMin, lblEdgeWithAve, lblLostPoint;
		internal ContextMenu ContextAreaEnabled;
		internal MenuItem MenuItemTitle, MenuItemOff, MenuItemOn;

		// 1 while UpdateTargetData shows the unit data: the change handlers then leave the data alone.
		private int _updateFlag = 0;
		// The camera the edge level is bound for: 0 colour (the colour page's controls), else mono (the mono page's).
		private int MonoColor = 0;
		// True while an area's enabled state is read or written, so the check boxes' handlers don't write it back.
		private bool now_edit = false;
		// The fixed scan width box's state when a figure edit began, put back when the edit is cancelled.
		private bool isFixScanLine = true;
		// chkSpec's state last laid out by CheckSpecColor (the view starts with the specification off).
		private bool isCheckState = false;

		private const int SUBNO_COMMON = 10000;
		private const int SUBNO_MASKIMAGE = 30001;
		// The image of each page: region (10001), common, original on both parameter pages (100001), judgement (10032).
		private int[] SubNo = { 10001, SUBNO_COMMON, 100001, 100001, 10032 };

		/// <summary>Creates a control named and captioned name, at the bounds given in parent.</summary>
		private static T Put<T>(Control parent, string name, int x, int y, int width, int height) where T : Control, new()
		{
			T c = new T();
			c.Name = name;
			c.Text = name;
			if (c is GroupPanel) (c as GroupPanel).TitleText = name;
			c.SetBounds(x, y, width, height);
			parent.Controls.Add(c);
			return c;
		}

		private void InitializeComponent()
		{
			SuspendLayout();
			tcNormal = Put<TabControl>(this, "tcNormal", 0, 0, 1010, 724);
			TabPage[] pages = new TabPage[5];
			string[] pageNames = { "tabMenuArea", "tabMenuColor", "tabMenuParaC", "tabMenuParaM", "tabMenuJudge" };
			for (int i = 0; i < pages.Length; i++)
				pages[i] = Put<TabPage>(tcNormal, pageNames[i], 0, 0, 1002, 698);

			imgMain = Put<SetupImageWindow>(pages[0], "imgMain", 400, 15, 600, 480);
			imgMain.subNo = SubNo[0];
			imgMainToolStrip = Put<SetupImageWindowToolStrip>(pages[0], "imgMainToolStrip", 400, 500, 600, 28);
			imgMainToolStrip.ImageWindow = imgMain;
			btnOK = Put<ImageButton>(pages[0], "btnOK", 620, 640, 80, 28);
			btnOK.Text = "OK";
			btnCancel = Put<ImageButton>(pages[0], "btnCancel", 710, 640, 80, 28);
			btnCancel.Text = "Cancel";

			// Area
			figsetArea = Put<FigureSetControl>(pages[0], "figsetArea", 13, 13, 370, 170);
			figsetArea.DataIdent = "areaFigure";
			figsetArea.DataIdentNum_Figure = 0;
			figsetArea.FigureMax = 1;
			figsetArea.ImageWindow = imgMain;
			chkFixScanWidth = Put<CheckBoxEx>(pages[0], "chkFixScanWidth", 13, 190, 370, 22);
			chkFixScanWidth.DataIdent = "separateType";
			chkFixScanWidth.Visible = false;
			grpAreaSet = Put<GroupPanel>(pages[0], "grpAreaSet", 13, 220, 370, 60);
			valsetScanLine = Put<ValueSetControl>(grpAreaSet, "valsetScanLine", 10, 25, 160, 25);
			valsetScanLine.DataIdent = "scanLines";
			valsetScanLine.MinValue = 1;
			valsetScanLine.MaxValue = 4000;
			grpDisplay = Put<GroupPanel>(pages[0], "grpDisplay", 13, 290, 370, 55);
			chkTransImage = Put<CheckBoxEx>(grpDisplay, "chkTransImage", 10, 25, 340, 22);
			chkTransImage.DataIdent = "transImage";

			// Edge colour
			chkSpec = Put<CheckBoxEx>(pages[1], "chkSpec", 13, 13, 370, 22);
			chkSpec.DataIdent = "colorSpecification";
			colsetEdge = Put<ColorSetControl>(pages[1], "colsetEdge", 13, 45, 370, 150);
			colsetEdge.DataIdent_R = "colorR";
			colsetEdge.DataIdent_G = "colorG";
			colsetEdge.DataIdent_B = "colorB";
			colsetEdge.DataIdent_GR = "colorDevR";
			colsetEdge.DataIdent_GG = "colorDevG";
			colsetEdge.DataIdent_GB = "colorDevB";
			grpDetection = Put<GroupPanel>(pages[1], "grpDetection", 13, 205, 370, 60);

			// Colour parameters: the area shown, then the edge level (a limit pair; one level with the edge colour
			// specified) and the colour level, at the places CheckSpecColor moves them between.
			valRegionCol = Put<ValueSetControl>(pages[2], "valRegionCol", 13, 13, 160, 25);
			valRegionCol.DataIdent = "displayRegion";
			valRegionCol.MaxValue = 3999;
			chkAreaEnabledC = Put<CheckBoxEx>(pages[2], "chkAreaEnabledC", 190, 15, 190, 22);
			grpParameter = Put<GroupPanel>(pages[2], "grpParameter", 13, 125, 370, 267);
			rdoSou = Put<RadioButtonEx>(grpParameter, "rdoSou", 20, 25, 330, 22);
			rdoSou.DataIdent = "edgeLevelKind";
			rdoSou.Value = 0;
			rdoZet = Put<RadioButtonEx>(grpParameter, "rdoZet", 20, 50, 330, 22);
			rdoZet.DataIdent = "edgeLevelKind";
			rdoZet.Value = 1;
			sldEdgeLevel = Put<SliderSet>(grpParameter, "sldEdgeLevel", 16, 105, 340, 45);
			sldEdgeLevel.DataIdent = "edgeLevel";
			sldEdgeLevel.TickFrequency = 20;
			sldEdgeLevel.Visible = false;
			lblLower = Put<LabelEx>(grpParameter, "lblLower", 17, 110, 88, 20);
			limEdgeLevel = Put<LimitSlider>(grpParameter, "limEdgeLevel", 107, 108, 220, 25);
			limEdgeLevel.DataIdentLow = "edgeLevel";
			limEdgeLevel.DataIdentUpp = "edgeLevelUpper";
			lblUpper = Put<LabelEx>(grpParameter, "lblUpper", 17, 140, 88, 20);
			LabelEx10 = Put<LabelEx>(grpParameter, "LabelEx10", 9, 197, 148, 16);
			sldColorLevel = Put<SliderSet>(grpParameter, "sldColorLevel", 16, 212, 340, 45);
			sldColorLevel.DataIdent = "colorLevel";
			sldColorLevel.MaxValue = 442;
			sldColorLevel.TickFrequency = 50;
			grpNoise = Put<GroupPanel>(pages[2], "grpNoise", 13, 398, 370, 60);

			// Mono parameters: the area shown and the measure type, then the edge level (one level by projection,
			// a limit pair by derivation), at the places rdoProj/rdoDiff move them between.
			valRegionMono = Put<ValueSetControl>(pages[3], "valRegionMono", 13, 13, 160, 25);
			valRegionMono.DataIdent = "displayRegion";
			valRegionMono.MaxValue = 3999;
			chkAreaEnabledM = Put<CheckBoxEx>(pages[3], "chkAreaEnabledM", 190, 15, 190, 22);
			rdoProj = Put<RadioButtonEx>(pages[3], "rdoProj", 13, 50, 170, 22);
			rdoProj.DataIdent = "measureType";
			rdoProj.Value = 0;
			rdoDiff = Put<RadioButtonEx>(pages[3], "rdoDiff", 190, 50, 170, 22);
			rdoDiff.DataIdent = "measureType";
			rdoDiff.Value = 1;
			grpParameterM = Put<GroupPanel>(pages[3], "grpParameterM", 13, 105, 370, 265);
			grpProj = Put<GroupPanel>(grpParameterM, "grpProj", 10, 20, 350, 45);
			grpDiff = Put<GroupPanel>(grpParameterM, "grpDiff", 10, 20, 350, 45);
			grpDiff.Visible = false;
			rdoSouMono = Put<RadioButtonEx>(grpParameterM, "rdoSouMono", 20, 75, 330, 22);
			rdoSouMono.DataIdent = "edgeLevelKind";
			rdoSouMono.Value = 0;
			rdoZetMono = Put<RadioButtonEx>(grpParameterM, "rdoZetMono", 20, 100, 330, 22);
			rdoZetMono.DataIdent = "edgeLevelKind";
			rdoZetMono.Value = 1;
			sldEdgeLevelMono = Put<SliderSet>(grpParameterM, "sldEdgeLevelMono", 16, 135, 340, 45);
			sldEdgeLevelMono.TickFrequency = 20;
			lblLowerMono = Put<LabelEx>(grpParameterM, "lblLowerMono", 17, 140, 88, 20);
			limEdgeLevelMono = Put<LimitSlider>(grpParameterM, "limEdgeLevelMono", 107, 138, 220, 25);
			lblUpperMono = Put<LabelEx>(grpParameterM, "lblUpperMono", 17, 170, 88, 20);
			lblLowerMono.Visible = limEdgeLevelMono.Visible = lblUpperMono.Visible = false;
			grpNoiseM = Put<GroupPanel>(pages[3], "grpNoiseM", 13, 376, 370, 60);

			// Measurement
			btnMeasure = Put<ImageButton>(pages[4], "btnMeasure", 13, 13, 120, 28);
			lblEdgeWithMax = Put<LabelEx>(pages[4], "lblEdgeWithMax", 13, 50, 200, 20);
			lblEdgeWithMin = Put<LabelEx>(pages[4], "lblEdgeWithMin", 13, 75, 200, 20);
			lblEdgeWithAve = Put<LabelEx>(pages[4], "lblEdgeWithAve", 13, 100, 200, 20);
			lblLostPoint = Put<LabelEx>(pages[4], "lblLostPoint", 13, 125, 200, 20);

			MenuItemTitle = new MenuItem("MenuItemTitle");
			MenuItemOff = new MenuItem("MenuItemOff");
			MenuItemOn = new MenuItem("MenuItemOn");
			ContextAreaEnabled = new ContextMenu(new MenuItem[] { MenuItemTitle, MenuItemOff, MenuItemOn });

			btnOK.Click += btnOK_Click;
			btnCancel.Click += btnCancel_Click;
			btnMeasure.Click += btnMeasure_Click;
			tcNormal.SelectedIndexChanged += tcNormal_SelectedIndexChanged;
			figsetArea.FigureChanged += figsetArea_FigureChanged;
			figsetArea.FigureCanceled += figsetArea_FigureCanceled;
			figsetArea.ModeChanged += figsetArea_ModeChanged;
			imgMain.MouseUp += imgMain_MouseUp;
			MenuItemOff.Click += MenuItemOff_Click;
			MenuItemOn.Click += MenuItemOn_Click;
			colsetEdge.ColorExtracted += colsetEdge_ColorExtracted;
			chkSpec.CheckStateChanged += chkSpec_CheckStateChanged;
			valsetScanLine.ValueChanged += valsetScanLine_ValueChanged;
			chkTransImage.CheckStateChanged += chkTransImage_CheckStateChanged;
			rdoSou.CheckedChanged += rdoSou_CheckedChanged;
			rdoZet.CheckedChanged += rdoSou_CheckedChanged;
			rdoSouMono.CheckedChanged += EdgeLevelMode_CheckedChanged_Mono;
			rdoZetMono.CheckedChanged += EdgeLevelMode_CheckedChanged_Mono;
			rdoProj.CheckedChanged += rdoProj_CheckedChanged;
			rdoDiff.CheckedChanged += rdoDiff_CheckedChanged;
			valRegionCol.ValueChanged += valAreaNoC_ValueChanged;
			valRegionMono.ValueChanged += valAreaNoM_ValueChanged;
			chkAreaEnabledC.CheckStateChanged += chkAreaEnabled_CheckStateChanged;
			chkAreaEnabledM.CheckStateChanged += chkAreaEnabledM_CheckStateChanged;
			limEdgeLevel.ValueChangedUpp += LimitSlider2_ValueChangedUpp;
			limEdgeLevel.ValueChangedLow += LimitSlider2_ValueChangedLow;
			limEdgeLevelMono.ValueChangedUpp += limEdgeLevelMono_ValueChangedUpp;
			limEdgeLevelMono.ValueChangedLow += limEdgeLevelMono_ValueChangedLow;

			ClientSize = new Size(1010, 724);
			ResumeLayout(false);
		}
	}
}
