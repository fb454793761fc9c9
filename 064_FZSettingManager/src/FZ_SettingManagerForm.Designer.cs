namespace FZ_SettingManager
{
  partial class FZ_SettingManagerForm
  {
    private void InitializeComponent()
    {
      this.grpSave = new System.Windows.Forms.GroupBox();
      this.lblSaveFolder = new System.Windows.Forms.Label();
      this.fldSaveFileName = new FZ_CustomControl.FolderBrowser();
      this.skbPrcjectName = new FZ_CustomControl.SoftKeyboard();
      this.skbComment = new FZ_CustomControl.SoftKeyboard();
      this.lblTemplate = new System.Windows.Forms.Label();
      this.cmbTemplate = new System.Windows.Forms.ComboBox();
      this.btnTemplateInit = new System.Windows.Forms.Button();
      this.btnTemplateDelete = new System.Windows.Forms.Button();
      this.tvSaveSetting = new System.Windows.Forms.TreeView();
      this.btnSave = new System.Windows.Forms.Button();
      this.grpLoad = new System.Windows.Forms.GroupBox();
      this.lblReadFolder = new System.Windows.Forms.Label();
      this.fldReadFileName = new FZ_CustomControl.FolderBrowser();
      this.tvReadSetting = new System.Windows.Forms.TreeView();
      this.btnLoad = new System.Windows.Forms.Button();
      this.btnClose = new System.Windows.Forms.Button();
      this.grpSave.SuspendLayout();
      this.grpLoad.SuspendLayout();
      this.SuspendLayout();
      //
      // grpSave
      //
      this.grpSave.Controls.Add(this.lblSaveFolder);
      this.grpSave.Controls.Add(this.fldSaveFileName);
      this.grpSave.Controls.Add(this.skbPrcjectName);
      this.grpSave.Controls.Add(this.skbComment);
      this.grpSave.Controls.Add(this.lblTemplate);
      this.grpSave.Controls.Add(this.cmbTemplate);
      this.grpSave.Controls.Add(this.btnTemplateInit);
      this.grpSave.Controls.Add(this.btnTemplateDelete);
      this.grpSave.Controls.Add(this.tvSaveSetting);
      this.grpSave.Controls.Add(this.btnSave);
      this.grpSave.Location = new System.Drawing.Point(8, 8);
      this.grpSave.Name = "grpSave";
      this.grpSave.Size = new System.Drawing.Size(390, 470);
      this.grpSave.Text = "Save";
      //
      // lblSaveFolder
      //
      this.lblSaveFolder.Location = new System.Drawing.Point(10, 22);
      this.lblSaveFolder.Name = "lblSaveFolder";
      this.lblSaveFolder.Size = new System.Drawing.Size(370, 18);
      this.lblSaveFolder.Text = "Save folder";
      //
      // fldSaveFileName
      //
      this.fldSaveFileName.Location = new System.Drawing.Point(10, 42);
      this.fldSaveFileName.Name = "fldSaveFileName";
      this.fldSaveFileName.Size = new System.Drawing.Size(370, 24);
      //
      // skbPrcjectName
      //
      this.skbPrcjectName.Caption = "Project name ";
      this.skbPrcjectName.Location = new System.Drawing.Point(10, 74);
      this.skbPrcjectName.Name = "skbPrcjectName";
      this.skbPrcjectName.Size = new System.Drawing.Size(370, 24);
      //
      // skbComment
      //
      this.skbComment.Caption = "Comment ";
      this.skbComment.MultiLine = true;
      this.skbComment.Location = new System.Drawing.Point(10, 104);
      this.skbComment.Name = "skbComment";
      this.skbComment.Size = new System.Drawing.Size(370, 48);
      //
      // lblTemplate
      //
      this.lblTemplate.Location = new System.Drawing.Point(10, 162);
      this.lblTemplate.Name = "lblTemplate";
      this.lblTemplate.Size = new System.Drawing.Size(370, 18);
      this.lblTemplate.Text = "Template";
      //
      // cmbTemplate
      //
      this.cmbTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
      this.cmbTemplate.Location = new System.Drawing.Point(10, 182);
      this.cmbTemplate.Name = "cmbTemplate";
      this.cmbTemplate.Size = new System.Drawing.Size(170, 24);
      this.cmbTemplate.SelectedIndexChanged += new System.EventHandler(this.cmbTemplate_SelectedIndexChanged);
      //
      // btnTemplateInit
      //
      this.btnTemplateInit.Location = new System.Drawing.Point(186, 180);
      this.btnTemplateInit.Name = "btnTemplateInit";
      this.btnTemplateInit.Size = new System.Drawing.Size(94, 28);
      this.btnTemplateInit.Text = "Initialize";
      this.btnTemplateInit.Click += new System.EventHandler(this.btnTemplateInit_Click);
      //
      // btnTemplateDelete
      //
      this.btnTemplateDelete.Location = new System.Drawing.Point(286, 180);
      this.btnTemplateDelete.Name = "btnTemplateDelete";
      this.btnTemplateDelete.Size = new System.Drawing.Size(94, 28);
      this.btnTemplateDelete.Text = "Delete";
      this.btnTemplateDelete.Click += new System.EventHandler(this.btnTemplateDelete_Click);
      //
      // tvSaveSetting
      //
      this.tvSaveSetting.CheckBoxes = true;
      this.tvSaveSetting.Location = new System.Drawing.Point(10, 216);
      this.tvSaveSetting.Name = "tvSaveSetting";
      this.tvSaveSetting.Size = new System.Drawing.Size(370, 206);
      this.tvSaveSetting.AfterCheck += new System.Windows.Forms.TreeViewEventHandler(this.tvSaveSetting_AfterCheck);
      //
      // btnSave
      //
      this.btnSave.Location = new System.Drawing.Point(286, 430);
      this.btnSave.Name = "btnSave";
      this.btnSave.Size = new System.Drawing.Size(94, 30);
      this.btnSave.Text = "Save";
      this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
      //
      // grpLoad
      //
      this.grpLoad.Controls.Add(this.lblReadFolder);
      this.grpLoad.Controls.Add(this.fldReadFileName);
      this.grpLoad.Controls.Add(this.tvReadSetting);
      this.grpLoad.Controls.Add(this.btnLoad);
      this.grpLoad.Location = new System.Drawing.Point(406, 8);
      this.grpLoad.Name = "grpLoad";
      this.grpLoad.Size = new System.Drawing.Size(390, 470);
      this.grpLoad.Text = "Load";
      //
      // lblReadFolder
      //
      this.lblReadFolder.Location = new System.Drawing.Point(10, 22);
      this.lblReadFolder.Name = "lblReadFolder";
      this.lblReadFolder.Size = new System.Drawing.Size(370, 18);
      this.lblReadFolder.Text = "Project folder";
      //
      // fldReadFileName
      //
      this.fldReadFileName.Location = new System.Drawing.Point(10, 42);
      this.fldReadFileName.Name = "fldReadFileName";
      this.fldReadFileName.Size = new System.Drawing.Size(370, 24);
      this.fldReadFileName.ValueChanged += new System.EventHandler(this.fldReadFileName_ValueChanged);
      //
      // tvReadSetting
      //
      this.tvReadSetting.Location = new System.Drawing.Point(10, 74);
      this.tvReadSetting.Name = "tvReadSetting";
      this.tvReadSetting.Size = new System.Drawing.Size(370, 348);
      //
      // btnLoad
      //
      this.btnLoad.Location = new System.Drawing.Point(286, 430);
      this.btnLoad.Name = "btnLoad";
      this.btnLoad.Size = new System.Drawing.Size(94, 30);
      this.btnLoad.Text = "Load";
      this.btnLoad.Click += new System.EventHandler(this.btnLoad_Click);
      //
      // btnClose
      //
      this.btnClose.Location = new System.Drawing.Point(702, 486);
      this.btnClose.Name = "btnClose";
      this.btnClose.Size = new System.Drawing.Size(94, 30);
      this.btnClose.Text = "Close";
      this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
      //
      // FZ_SettingManagerForm
      //
      this.ClientSize = new System.Drawing.Size(804, 524);
      this.Controls.Add(this.grpSave);
      this.Controls.Add(this.grpLoad);
      this.Controls.Add(this.btnClose);
      this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
      this.MaximizeBox = false;
      this.Name = "FZ_SettingManagerForm";
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.Text = "Setting Manager";
      this.grpSave.ResumeLayout(false);
      this.grpLoad.ResumeLayout(false);
      this.ResumeLayout(false);
    }

    private System.Windows.Forms.GroupBox grpSave;
    private System.Windows.Forms.Label lblSaveFolder;
    private FZ_CustomControl.FolderBrowser fldSaveFileName;
    private FZ_CustomControl.SoftKeyboard skbPrcjectName;
    private FZ_CustomControl.SoftKeyboard skbComment;
    private System.Windows.Forms.Label lblTemplate;
    private System.Windows.Forms.ComboBox cmbTemplate;
    private System.Windows.Forms.Button btnTemplateInit;
    private System.Windows.Forms.Button btnTemplateDelete;
    private System.Windows.Forms.TreeView tvSaveSetting;
    private System.Windows.Forms.Button btnSave;
    private System.Windows.Forms.GroupBox grpLoad;
    private System.Windows.Forms.Label lblReadFolder;
    private FZ_CustomControl.FolderBrowser fldReadFileName;
    private System.Windows.Forms.TreeView tvReadSetting;
    private System.Windows.Forms.Button btnLoad;
    private System.Windows.Forms.Button btnClose;
  }
}
