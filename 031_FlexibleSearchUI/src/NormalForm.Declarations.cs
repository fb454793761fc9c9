// What NormalForm's designer and code use and no file of the part holds: the constructor (it joins
// the handlers that no property setter joins, each to the control its name gives), the control
// fields, the backing fields of the property-wrapped controls, and the form's state.
using System.Drawing;

namespace FlexibleSearch_UI
{
	public partial class NormalForm
	{
		public NormalForm()
		{
			InitializeComponent();
			Load += NormalForm_Load;
			btnOK.Click += btnOK_Click;
			btnCancel.Click += btnCancel_Click;
			btnEntry.Click += btnEnt_Click;
			btnEdit.Click += btnEdi_Click;
			btnDelete.Click += btnDel_Click;
			btnMeassure.Click += btnMeassure_Click;
			tcNormal.SelectedIndexChanged += tcNormal_SelectedIndexChanged;
			lstModeList.SelectedIndexChanged += lstModeList_SelectedIndexChanged;
			figsetModel.FigureChanged += figsetModel_FigureChanged;
			figsetModel.FigureCanceled += figsetModel_FigureCanceled;
			figsetModel.ModeChanged += figsetModel_ModeChanged;
			limTurnRange.ValueChanged += limTurnRange_ValueChanged;
			limTurnRange2.ValueChanged += limTurnRange2_ValueChanged;
			chkSubPic.CheckStateChanged += chkSubPic1_CheckStateChanged;
			chkSerch1.CheckStateChanged += chkSerch1_CheckStateChanged;
			rdoKei2.CheckedChanged += rdoKei2_CheckedChanged;
			chkTurn1.CheckStateChanged += chkTurn1_CheckStateChanged;
			chkTurn2.CheckStateChanged += chkTurn2_CheckStateChanged;
			trkSeido1.ValueChanged += trkSeido1_ValueChanged;
			trkSeido2.ValueChanged += trkSeido2_ValueChanged;
			trkStab.ValueChanged += trkStab_ValueChanged;
		}

		// UnitDataN is ProcItemForm's default property, which C# sees as the indexer and whose
		// accessors it will not call by name; these give the code's calls their accessor names.
		private double get_UnitDataN(string dataIdent) { return this[dataIdent]; }
		private void set_UnitDataN(string dataIdent, double value) { this[dataIdent] = value; }

		internal FZ_CustomControl.TabSwitchButtons tsbNormal;
		internal System.Windows.Forms.TabControl tcNormal;
		internal System.Windows.Forms.TabPage tabMenu1, tabMenu2, tabMenu3, TabPage1;
		internal FZ_CustomControl.GroupPanel grppnlIndex, grpPanelPage2, grpTurn2, GroupPanel6, grpPanelPage1,
			grpTurn1, GroupPanel2, grpModelEntry, grppnlRegister, grpCondition, grpTotalJudge, GroupPanel1;
		internal FZ_CustomControl.SliderSet trkSeido2, trkStab, trkSeido1, trbarSerchSpeed;
		internal FZ_CustomControl.LabelEx lblStab2, lblHighSpeed2, lblAntei2, lblTurnRange2, lblSearchMode2, lblStab,
			lblHighSpeed1A, lblHighSeido1, lblHighSpeed1, lblAntei1, lblSeido1, lblTurnRange1, lblSearchMode1,
			lblMessage2, lblMessage, lblMeassurement, lblSoukanTitle, lblSoukanVal, lblAngle, lblY, lblX, lblSerchAngle,
			lblSerchY, lblSerchX, LabelEx11, LabelEx14, LabelEx12, LabelEx13, lblSerchSpeed, LabelEx1;
		internal FZ_CustomControl.CheckBoxEx chkTurn2, chkTurn1, chkSerch1, chkSerch, chkSubPic;
		internal FZ_CustomControl.LimitBox limTurnRange2, limTurnRange1, limSoukanVal, limSerchAngle, limSerchY,
			limSerchX, limTurnRange;
		internal FZ_CustomControl.RadioButtonEx rdoSou2, rdoKei2, rdoUndo, rdoDo, rdoSou, rdoKei;
		internal System.Windows.Forms.ListView lstModeList;
		internal FZ_CustomControl.ImageButton btnDelete, btnEdit, btnEntry, btnCancel, btnOK, btnMeassure,
			btnPage1_2, btnPage1, btnPage2;
		internal FZ_CustomControl.SetupImageWindow imgMain;
		internal FZ_CustomControl.FigureSetControl figsetModel;
		internal FZ_CustomControl.CoordinateSetControl coorsetParam;
		private FZ_CustomControl.SetupImageWindow _imgModel;
		private FZ_CustomControl.LabelEx _lblStabValue2, _lblSeidoValue, _lblStabValue, _lblChopAngle,
			_lblCandidateLv;
		private FZ_CustomControl.ValueSetControl _valRotdeg, _valCandidateLv;
		private FZ_CustomControl.RadioButtonEx _rdoSou1, _rdoKei1;
		private FZ_CustomControl.GroupPanel _GroupPanel3;
		private FZ_CustomControl.CheckBoxEx _chkSubPix;
		private FZ_CustomControl.SetupImageWindowToolStrip _imgMainToolStrip;

		private bool bInit = false;
		private bool bColorVGA = false;
		private bool bRegist = false;
		private int _updateFlag = 0;
		// The model in use, one of the five thumbnail slots (0 to 4).
		private int modelNo = 0;
		private int NumModel = 5;
		// One index of models: the search region takes the figure slot NumIndex * NumModel, just past the models.
		private int NumIndex = 1;
		// Model states are unit data numbers from here on, as in the classification screen (087).
		private int modelStateNo = 11000;
		private bool[] bFigureCheck = new bool[5];
		private bool[] bModelCheck = new bool[5];
		private Font fontRegular = new Font("ＭＳ ゴシック", 10, FontStyle.Regular);
		private Font fontBold = new Font("ＭＳ ゴシック", 10, FontStyle.Bold);
		// Image sub numbers as the classification screen (087) numbers them: whole image, measure tab, model images.
		private int SUBNO_COMMON = 10000;
		private int SUBNO_MEASUREPARAM = 10032;
		private int SUBNO_ORIGINAL = 100000;
	}
}
