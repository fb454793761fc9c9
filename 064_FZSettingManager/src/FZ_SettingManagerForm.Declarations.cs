using System;
using System.Collections;
using System.IO;
using System.Windows.Forms;
using FZ_CustomControl;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace FZ_SettingManager
{
  /// <summary>One data set that can be saved: an element of the data definition file (FZ_SettingManager.xml) or a QuickAccess entry.</summary>
  public struct DATAINFO
  {
    public string NameIdent;
    public string DestinationDirectory;
    public string CopyMode;
    public string DeleteFiles;
    public string HideFlag;
    public int isCheck;
    public bool isNotDisp;
  }

  /// <summary>A template ([Template&lt;n&gt;] of the template file): its name and the identifiers of the data sets it checks.</summary>
  public struct TEMPLATEINFO
  {
    public string Name;
    public string NameIdent;
    public string[] DataIdent;
  }

  public partial class FZ_SettingManagerForm : FZ_PanDAForm.FZ_PanDAForm
  {
    //================= 定数 =================
    public const string ROOT = "DATAINFO";
    public const string BASEDATA = "BASEDATA";
    public const string PRARAMETER = "Parameter";
    public const string PROJECTINFO = "ProjectInfo.ini";
    public const string PROINFO_NAME = "Name";
    public const string PROINFO_COMMENT = "Comment";
    public const string PROINFO_VER = "Version";
    public const string DATASET_DATATYPE = "DataType";
    public const string DATASET_NAMEIDENT = "NameIdent";
    public const string DEST_DIR = "DestinationDirectory";
    public const string CPY_MODE = "CopyMode";
    public const string DEL_FILE = "DeleteFiles";
    public const string HIDE_FLAG = "HideFlag";
    public const string FLD_DATA = "\\Data";
    // DestinationDirectory values other than an FzPathKind name
    public const string TYPE_QUICKACCESS = "QuickAccess";
    public const string TYPE_SETTINGDATA = "SettingData";
    public const string ID_REGIMG = "RegisteredImage";
    public const string ID_SPLASH = "Splash";
    public const string ID_CUSTOMBLOCK = "CustomBlock";
    public const string ID_CONFIG = "Configuration";
    public const string ID_SCENEGROUP = "SceneGroup";
    public const int ERR_PROFOLDER = -7;
    public const int DATAIDENTS_MAX = 10;
    private const string TEXT_IDENT = "FZ_SettingManager";
    private const string XML_FILE = "FZ_SettingManager.xml";
    private const string XML_ROOT = "SettingManager";
    private const string TEMPLATE_FILE = "FZ_SettingManagerTemplate.ini";

    //================= メンバ =================
    private static bool m_isRemote = false;
    private DATAINFO[] xmlInfo = new DATAINFO[128];
    private TEMPLATEINFO[] DataIdents = new TEMPLATEINFO[DATAIDENTS_MAX];
    private int dataIndex;
    private int nodeCount;
    private string tplDfIniFile;
    private string tplIniFile;
    private string tplTmpFile;
    private string nameIdentForErr = "";
    private string driverNameForErr = "";
    private LoadSceneData loadSceneData;

    public FZ_SettingManagerForm()
    {
      InitializeComponent();
      OpenTextData(TEXT_IDENT);
      loadSceneData = new LoadSceneData(this);

      // The default templates ship in the program folder; the working copy is the user's.
      string commonData = Path.Combine(GetFzPath(FzPathKind.FZ_COMMONDATA), "CommonData");
      CreateDirectory(commonData);
      tplDfIniFile = Path.Combine(GetCoreRAPath(), TEMPLATE_FILE);
      tplIniFile = Path.Combine(commonData, TEMPLATE_FILE);
      tplTmpFile = tplIniFile + ".tmp";

      if (LoadTmpDataIni() != 0)
      {
        MessageDialog.Show(GetText("ReadXmlError"), GetText("MsgboxErrorTitle"), MessageBoxButtons.OK);
        return;
      }
      Serializer serializer = new Serializer(Path.Combine(GetCoreRAPath(), XML_FILE), XML_ROOT);
      nodeCount = 0;
      LoadXmlDataInfo(ref serializer, ROOT);
      cmbTemplate.SelectedIndex = 0;
    }

    //================= 画面イベント =================
    private void cmbTemplate_SelectedIndexChanged(object sender, EventArgs e)
    {
      if (cmbTemplate.SelectedItem == null)
      {
        return;
      }
      dataIndex = int.Parse(cmbTemplate.SelectedItem.ToString().Split('.')[0]);
      RefreshXmlDataInfo();
      CreateDataTree();
    }

    private void tvSaveSetting_AfterCheck(object sender, TreeViewEventArgs e)
    {
      // A checked branch checks every set beneath it.
      string nameIdent = GetNodeIdent(e.Node);
      for (int i = 0; i <= 127; i++)
      {
        if (xmlInfo[i].NameIdent != null && (xmlInfo[i].NameIdent == nameIdent || xmlInfo[i].NameIdent.StartsWith(nameIdent + Serializer.Delimiter)))
        {
          xmlInfo[i].isCheck = e.Node.Checked ? 1 : 0;
        }
      }
      foreach (TreeNode child in e.Node.Nodes)
      {
        child.Checked = e.Node.Checked;
      }
    }

    private void fldReadFileName_ValueChanged(object sender, EventArgs e)
    {
      UpdateReadDataTree();
    }

    private void btnTemplateInit_Click(object sender, EventArgs e)
    {
      TemplateInit();
    }

    private void btnTemplateDelete_Click(object sender, EventArgs e)
    {
      TemplateDelete();
    }

    private void btnSave_Click(object sender, EventArgs e)
    {
      nameIdentForErr = "";
      int ret = SaveProjectFile();
      if (ret == 0)
      {
        MessageDialog.Show(GetText("SaveComplete"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
      }
      else if (ret < 0)
      {
        MessageDialog.Show(GetText("SaveError" + (-ret).ToString()) + "\r\n" + nameIdentForErr, GetText("MsgboxErrorTitle"), MessageBoxButtons.OK);
      }
    }

    private void btnLoad_Click(object sender, EventArgs e)
    {
      if (LoadProjectFile() == 0)
      {
        MessageDialog.Show(GetText("LoadComplete"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
      }
    }

    private void btnClose_Click(object sender, EventArgs e)
    {
      Close();
    }

    //================= 補助 =================
    /// <summary>The saved sets' tree: every data set of xmlInfo, checked as xmlInfo says.</summary>
    public void CreateDataTree()
    {
      tvSaveSetting.AfterCheck -= tvSaveSetting_AfterCheck;
      tvSaveSetting.BeginUpdate();
      tvSaveSetting.Nodes.Clear();
      TreeNode rootNode = new TreeNode();
      rootNode.Text = GetText(ROOT);
      rootNode.Tag = ROOT;
      for (int i = 0; i <= 127; i++)
      {
        if (xmlInfo[i].NameIdent != null && xmlInfo[i].NameIdent.StartsWith(ROOT))
        {
          RefreshNode(ref rootNode, xmlInfo[i].NameIdent, ref xmlInfo[i]);
        }
      }
      tvSaveSetting.Nodes.Add(rootNode);
      tvSaveSetting.ExpandAll();
      tvSaveSetting.EndUpdate();
      tvSaveSetting.AfterCheck += tvSaveSetting_AfterCheck;
    }

    /// <summary>The identifier of a node of the saved sets' tree: the Tags from the root down.</summary>
    private static string GetNodeIdent(TreeNode node)
    {
      string nameIdent = Conversions.ToString(node.Tag);
      for (TreeNode parent = node.Parent; parent != null; parent = parent.Parent)
      {
        nameIdent = Conversions.ToString(parent.Tag) + Serializer.Delimiter + nameIdent;
      }
      return nameIdent;
    }

    /// <summary>The number of sets to be saved.</summary>
    private int GetDataNum()
    {
      int count = 0;
      for (int i = 0; i <= 127; i++)
      {
        if (xmlInfo[i].CopyMode != null && xmlInfo[i].isCheck != 0)
        {
          count += 1;
        }
      }
      return count;
    }

    /// <summary>A set's name for a message: its identifier's fields after the first, translated.</summary>
    private string GetErrIdent(DATAINFO info)
    {
      string text = "";
      string[] idents = info.NameIdent.Split(Conversions.ToChar(Serializer.Delimiter));
      for (int i = 1; i < idents.Length; i++)
      {
        text += (idents[i].StartsWith("<") ? idents[i].TrimStart('<').TrimEnd('>') : GetText(idents[i])) + " ";
      }
      return text.TrimEnd();
    }

    private static string GetIniValue(string fileName, string section, string key)
    {
      ArrayList keys = new ArrayList();
      ArrayList values = new ArrayList();
      int count = 0;
      Program.GetProfileDataEx(fileName, section, ref keys, ref values, ref count, m_isRemote);
      int at = keys.IndexOf(key);
      return at < 0 ? "" : Conversions.ToString(values[at]);
    }

    private bool IsWINCE()
    {
      return Environment.OSVersion.Platform == PlatformID.WinCE;
    }

    /// <summary>The configuration is left as it stands where the controller has no storage for scene group data.</summary>
    private bool IsSkipSceneGroupStorage()
    {
      return GetSystemInfo(SystemInfoKind.StorageId) != 0;
    }

    /// <summary>The line a set belongs to: n for a field "Line&lt;n&gt;" of its identifier, else 0; -1 where n is no number.</summary>
    private static int GetLineNo(string nameIdent)
    {
      foreach (string field in nameIdent.Split(Conversions.ToChar(Serializer.Delimiter)))
      {
        if (field.StartsWith("Line"))
        {
          int lineNo;
          return int.TryParse(field.Substring(4), out lineNo) ? lineNo : -1;
        }
      }
      return 0;
    }

    /// <summary>
    /// The controller's folder of a set: DestinationDirectory names an FzPathKind, QuickAccess (the CommonData folder) or
    /// SettingData (the set's line's setting folder). 1 where the set names none, -4 where it names no known folder.
    /// </summary>
    private int GetFilePath(DATAINFO info, ref string path, ref string pathSCG)
    {
      string dest = info.DestinationDirectory;
      pathSCG = "";
      if (string.IsNullOrEmpty(dest))
      {
        return 1;
      }
      if (dest == TYPE_QUICKACCESS)
      {
        path = Path.Combine(GetFzPath(FzPathKind.FZ_COMMONDATA), "CommonData");
      }
      else if (dest == TYPE_SETTINGDATA)
      {
        int lineNo = GetLineNo(info.NameIdent);
        if (lineNo < 0)
        {
          return -4;
        }
        path = GetDefaultSettingPath(lineNo);
      }
      else if (Enum.IsDefined(typeof(FzPathKind), dest))
      {
        path = GetFzPath((FzPathKind)Enum.Parse(typeof(FzPathKind), dest));
      }
      else
      {
        return -4;
      }
      path = path.TrimEnd('\\', '/');
      return 0;
    }

    /// <summary>Copies one entry of a loaded set's file list from the data folder's Root to the controller's folder.</summary>
    private static int CopySettingDataMain(string copyFile, string destPath, string nameIdent, string loadPath)
    {
      string rootPath = loadPath + "\\Root";

      if (Strings.InStr(nameIdent, ID_REGIMG, CompareMethod.Binary) > 0)
      {
        return LoadDataRegImg2(rootPath, IsExistDirectory(Path.Combine(rootPath, ID_REGIMG + "0")) == 0);
      }
      if (Strings.InStr(nameIdent, "QuickAccess.<", CompareMethod.Binary) > 0)
      {
        return LoadDataCommonData(rootPath, nameIdent.Substring(nameIdent.LastIndexOf('<')).TrimStart('<').TrimEnd('>'));
      }
      if (CreateDirectory(destPath) != 0)
      {
        return -3;
      }
      if (Strings.InStr(nameIdent, ID_SPLASH, CompareMethod.Binary) > 0)
      {
        return LoadDataSplashImg(rootPath, destPath);
      }
      if (Strings.InStr(nameIdent, ID_CUSTOMBLOCK, CompareMethod.Binary) > 0)
      {
        return _CopyDirectory(rootPath, destPath);
      }

      // The entry forms are those SaveDataFile saves: a folder, a wildcard pattern or a file name.
      if (Strings.InStr(copyFile, "\\", CompareMethod.Binary) > 0)
      {
        string folderName = copyFile.Split('\\')[0];
        string[] folderList = new string[] { folderName };
        if (Strings.InStr(folderName, "*", CompareMethod.Binary) > 0)
        {
          GetFileList(rootPath + "\\" + folderName, 2, ref folderList);
        }
        foreach (string folder in folderList)
        {
          if (SaveFolderFiles(rootPath, destPath, folder.Split('\\')[0]) != 0)
          {
            return -1;
          }
        }
        return 0;
      }
      if (Strings.InStr(copyFile, "*", CompareMethod.Binary) > 0)
      {
        return CommonFilesCopy(rootPath, "", destPath, copyFile);
      }
      // A file the project does not hold leaves the controller's file as it is.
      if (IsExistFile(rootPath + "\\" + copyFile) == 0)
      {
        return 0;
      }
      return CopyFile(rootPath + "\\" + copyFile, destPath + "\\" + copyFile) == 0 ? 0 : -1;
    }
  }
}
