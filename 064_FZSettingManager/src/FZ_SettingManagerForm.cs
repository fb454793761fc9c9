/*
 * Builds and maintains the settings-selection trees and template data for a settings manager form.
 * UpdateReadDataTree scans numbered data folders under a read folder and passes each stored
 * identifier path to RefreshNode, which walks it one segment at a time and grows a TreeNode
 * hierarchy. LoadXmlDataInfo walks a serializer's element tree depth-first into the shared xmlInfo
 * array, advancing the shared nodeCount, and marks entries listed by the template chosen in
 * dataIndex. RefreshXmlDataInfo recomputes those marks after a template change. LoadTmpDataIni and
 * UpdateTemplateFile read and rewrite the Template sections of the template ini that fill
 * DataIdents, and SaveProjectFile validates a project name and writes a project folder with its
 * info ini.
 */
using System;
using System.Collections;
using System.IO;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using FZ_CustomControl;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace FZ_SettingManager
{
  /// <summary>設定情報の管理</summary>
  public partial class FZ_SettingManagerForm : FZ_PanDAForm.FZ_PanDAForm
  {
    //================= ツリー操作 =================
    #region ツリー操作

    public void RefreshNode(ref TreeNode parent, string dataIdent, ref DATAINFO xmlInfo)
    {
      // Consumes dataIdent one segment per call. A single remaining segment becomes a leaf under
      // parent. A longer path reuses or creates the child whose Tag matches the first segment and
      // recurses with the rest. ROOT and BASEDATA segments add no node and recurse on the same
      // parent, so their contents hang directly under the tree's top nodes.
      string[] aryDataIdent;
      TreeNode node = new TreeNode();
      string ptBuf = dataIdent;
      int i, j;
      string dataIdentWk;
      string slashStr;
      string IniPath;
      IniFile Setting;
      string getValue;
      string dataString;
      string[] splStr;

      // Conversions.ToChar takes the first character of the delimiter string, so only that
      // character splits the path here.
      aryDataIdent = ptBuf.Split(Conversions.ToChar(Serializer.Delimiter));

      //この Node にすでに Node が存在するか
      if (aryDataIdent.Length == 1)
      {
        //データルートではない
        if (aryDataIdent[0] != ROOT)
        {
          //基本データではない
          if (aryDataIdent[0] != BASEDATA)
          {
            //名前が等しい Node が無いか
            for (i = 0; i <= parent.GetNodeCount(false) - 1; i++)
            {
              // Tags hold raw segments rather than display text, so duplicates are found by Tag;
              // an existing leaf means this identifier was already added, and nothing changes.
              if (object.Equals(parent.Nodes[i].Tag, aryDataIdent[0]))
              {
                return;
              }
            }

            //表示フラグ(非表示フラグ, DISP,HIDE)チェック
            if (CheckDispFlag(xmlInfo) == false)
            {
              // A hidden entry is reported back through the ref xmlInfo: it is unchecked and
              // flagged so later check passes skip it, and no node is added.
              xmlInfo.isCheck = 0;
              xmlInfo.isNotDisp = true;
              return;
            }
            xmlInfo.isNotDisp = false;

            //クイックアクセスデータ対応
            if (dataIdent.StartsWith("<"))
            {
              // A leaf written as <key> is a quick-access entry. Its label comes from the
              // QuickAccess section of CommonSetting.Ini, where the value's first comma-separated
              // column is dropped and the rest rejoined. For key qa1 with value "x,Label", the
              // node text is the language string for Label followed by "(qa1)".
              IniPath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.FZ_COMMONDATA), "CommonData"), "CommonSetting.Ini");
              slashStr = dataIdent.TrimStart('<').TrimEnd('>');
              Setting = new IniFile(IniPath, Encoding.Unicode, m_isRemote);
              getValue = Setting.ReadString("QuickAccess", slashStr, ",");
              splStr = getValue.Split(',');
              dataString = string.Join(",", splStr, 1, splStr.Length - 1); //QuickAccessの中が複数カラムに対応する場合を考えてここで結合しておく
              node.Tag = dataIdent;
              node.Text = string.Format("{0}({1})", GetLanguageString(dataString), slashStr);

              if (xmlInfo.isCheck == 1)
              {
                node.Checked = true;
              }

              parent.Nodes.Add(node);
              return;
            }

            //<xxxx>データ型は入口を除いて残してないので、ここにはこない

            node.Tag = aryDataIdent[0];
            node.Text = GetText(aryDataIdent[0]);

            // Only the leaf takes the check state; intermediate nodes created further down are
            // never checked here.
            if (xmlInfo.isCheck == 1)
            {
              node.Checked = true;
            }

            parent.Nodes.Add(node);
          }
        }

        // Reached after a normal leaf is added, or when the lone segment is ROOT or BASEDATA,
        // which add no node.
        return;
      }

      // dataIdentWk is everything after the first delimiter; for a path of segments A, B, C it
      // becomes the B, C path for the next call.
      j = dataIdent.IndexOf(Serializer.Delimiter);
      dataIdentWk = dataIdent.Substring(j + 1, dataIdent.Length - j - 1);

      //ノードの中に同名のノードがあったら制御を渡す
      for (i = 0; i <= parent.GetNodeCount(false) - 1; i++)
      {
        if (object.Equals(parent.Nodes[i].Tag, aryDataIdent[0]))
        {
          // The child is copied into a local so it can be passed by ref, then stored back into the
          // collection.
          TreeNode childNode = parent.Nodes[i];
          RefreshNode(ref childNode, dataIdentWk, ref xmlInfo);
          parent.Nodes[i] = childNode;
          return;
        }
      }

      //(ROOT)処理
      if (aryDataIdent[0] == ROOT)
      {
        // ROOT is a transparent level: the same parent receives the rest of the path.
        RefreshNode(ref parent, dataIdentWk, ref xmlInfo);
      }
      //(BASEDATA)処理
      else if (aryDataIdent[0] == BASEDATA)
      {
        RefreshNode(ref parent, dataIdentWk, ref xmlInfo);
      }
      else
      {
        //<xxxx>データ型は入口を除いて残してないので、ここにはこない

        node.Tag = aryDataIdent[0];
        node.Text = GetText(aryDataIdent[0]);
        parent.Nodes.Add(node);
        // The new node is added before recursing so the rest of the path builds beneath it. This
        // branch runs no duplicate or display check, so intermediate nodes stay even when the leaf
        // turns out hidden.
        RefreshNode(ref node, dataIdentWk, ref xmlInfo);
      }
    }

    public void UpdateReadDataTree()
    {
      // Rebuilds the read-side tree from a project folder. ProjectInfo.ini marks a usable project,
      // and each existing data folder numbered 0 to 127 contributes the NameIdent stored in its
      // DataSetting.ini.
      int i;
      string path;
      string nameidenttmp;

      tvReadSetting.Nodes.Clear();

      // IsExistFile returns 0 when the file is absent; in that case the tree stays cleared.
      if (IsExistFile(fldReadFileName.FolderName + "\\ProjectInfo.ini") == 0)
      {
        return;
      }

      // BeginUpdate and EndUpdate suspend redrawing while nodes are built, so the only early exit
      // comes before this line.
      tvReadSetting.BeginUpdate();

      //基本データ用のルートノードを作る
      TreeNode rootTreeListNode = new TreeNode();
      rootTreeListNode.Text = GetText(ROOT);

      TreeNode baseTreeListNode = new TreeNode();
      baseTreeListNode.Text = GetText(BASEDATA);

      //全データを読み込んで設定
      path = "";
      // Folder numbers that are missing, or whose NameIdent is empty, are skipped, so gaps in the
      // numbering are allowed.
      for (i = 0; i <= 127; i++)
      {
        path = fldReadFileName.FolderName + FLD_DATA + i.ToString();
        if (IsExistDirectory(path) != 0)
        {
          nameidenttmp = GetIniValue(path + "\\DataSetting.ini", PRARAMETER, DATASET_NAMEIDENT);
          if (string.IsNullOrEmpty(nameidenttmp))
          {
            continue;
          }

          if (nameidenttmp.StartsWith(ROOT))
          {
            // Each identifier gets its own fresh DATAINFO, so hide and check results from one
            // entry don't carry into the next.
            DATAINFO xmlInfo = new DATAINFO();
            RefreshNode(ref rootTreeListNode, nameidenttmp, ref xmlInfo);
          }
          else if (nameidenttmp.StartsWith(BASEDATA))
          {
            DATAINFO xmlInfo = new DATAINFO();
            RefreshNode(ref baseTreeListNode, nameidenttmp, ref xmlInfo);
          }
        }
      }

      //得られたRootノードのリストをツリー形式にして表示
      tvReadSetting.Nodes.Add(rootTreeListNode);
      // The root node is always shown, but the base-data node only when some identifier placed a
      // child under it.
      if (baseTreeListNode.Nodes.Count > 0)
      {
        tvReadSetting.Nodes.Add(baseTreeListNode);
      }

      tvReadSetting.ExpandAll();
      // Scrolls to the first top-level node, which is always the root node added above.
      tvReadSetting.Nodes[0].EnsureVisible();

      tvReadSetting.EndUpdate();
    }
    #endregion //ツリー操作

    //================= XMLデータ情報操作 =================
    #region XMLデータ情報操作

    public void LoadXmlDataInfo(ref Serializer serializer, string dataIdent)
    {
      // Records dataIdent at slot nodeCount of xmlInfo and advances nodeCount. It then expands a
      // QuickAccess element into its own entries, copies a leaf element's attributes onto that
      // slot, or recurses into each child. Entries therefore appear in depth-first order, with
      // parents before children. A slot is checked when its identifier equals one of the
      // identifiers of template dataIndex.
      string[] items;
      string def;
      string rpath;
      string[] qaitems;
      int i;
      ArrayList alstr;
      ArrayList alval;
      int recnum;

      // A missing element only shows an error; the identifier is still recorded and processing
      // continues.
      if (serializer.ElementExist(dataIdent) == false)
      {
        MessageDialog.Show(GetText("ReadXmlError"), GetText("MsgboxErrorTitle"), MessageBoxButtons.OK);
      }
      xmlInfo[nodeCount].NameIdent = dataIdent;
      xmlInfo[nodeCount].isNotDisp = false;

      //ひな型情報と一致するものを検索する
      foreach (string prefix in DataIdents[dataIndex].DataIdent)
      {
        if (xmlInfo[nodeCount].NameIdent == prefix)
        {
          xmlInfo[nodeCount].isCheck = 1;
        }
      }
      nodeCount += 1;

      // The QuickAccess element's children are not read from the serializer. It gets a fixed
      // QuickAccessSetting entry plus one entry per key in the QuickAccess section of
      // CommonSetting.Ini, and the method returns without visiting children.
      if (dataIdent.Equals("DATAINFO.QuickAccess"))
      {
        xmlInfo[nodeCount].NameIdent = string.Format("{0}.{1}", dataIdent, "QuickAccessSetting");
        xmlInfo[nodeCount].isNotDisp = false;
        xmlInfo[nodeCount].DestinationDirectory = TYPE_QUICKACCESS;
        xmlInfo[nodeCount].CopyMode = "1";
        xmlInfo[nodeCount].DeleteFiles = "CommonSetting.ini";
        xmlInfo[nodeCount].HideFlag = "OFF";

        //ひな型情報と一致するものを検索する
        foreach (string prefix in DataIdents[dataIndex].DataIdent)
        {
          if (xmlInfo[nodeCount].NameIdent == prefix)
          {
            xmlInfo[nodeCount].isCheck = 1;
          }
        }
        nodeCount += 1;

        //QuikAccessの中身を抜いて、QuickAccessの横に直す
        rpath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.FZ_COMMONDATA), "CommonData"), "CommonSetting.Ini");

        alstr = new ArrayList();
        alval = new ArrayList();

        recnum = 0;
        def = "";
        // alstr and alval are read below as parallel key and value lists of recnum entries.
        Program.GetProfileDataEx(rpath, "QuickAccess", ref alstr, ref alval, ref recnum, m_isRemote);

        for (i = 0; i <= recnum - 1; i++)
        {
          qaitems = alval[i].ToString().Split(',');
          // Keys whose value has an empty first column get no entry.
          if (string.IsNullOrEmpty(qaitems[0]))
          {
            continue;
          }
          // For example, key qa1 becomes DATAINFO.QuickAccess.<qa1>, and the same key is stored in
          // DeleteFiles.
          xmlInfo[nodeCount].NameIdent = string.Format("{0}.<{1}>", dataIdent, alstr[i]); //"DATAINFO.QuickAccess.<qka1,qal1>"
          xmlInfo[nodeCount].isNotDisp = false;
          xmlInfo[nodeCount].DestinationDirectory = TYPE_QUICKACCESS;
          xmlInfo[nodeCount].CopyMode = "1";
          xmlInfo[nodeCount].DeleteFiles = Conversions.ToString(alstr[i]); //保存時はesNamesの位置に名称を使用している "qa1"
          xmlInfo[nodeCount].HideFlag = "OFF";

          //ひな型情報と一致するものを検索する
          foreach (string prefix in DataIdents[dataIndex].DataIdent)
          {
            if (xmlInfo[nodeCount].NameIdent == prefix)
            {
              xmlInfo[nodeCount].isCheck = 1;
            }
          }
          nodeCount += 1;
        }

        return;
      }

      items = serializer.GetChildName(dataIdent);

      // A leaf's attributes belong to the slot just recorded, hence nodeCount - 1; attributes with
      // other names are ignored.
      if (items.Length == 0)
      {
        XmlElement element = serializer.GetElementByName(dataIdent, false);

        foreach (XmlAttribute attrs in element.Attributes)
        {
          if (attrs.Name == DEST_DIR)
          {
            xmlInfo[nodeCount - 1].DestinationDirectory = attrs.Value;
          }
          else if (attrs.Name == CPY_MODE)
          {
            xmlInfo[nodeCount - 1].CopyMode = attrs.Value;
          }
          else if (attrs.Name == DEL_FILE)
          {
            xmlInfo[nodeCount - 1].DeleteFiles = attrs.Value;
          }
          else if (attrs.Name == HIDE_FLAG)
          {
            xmlInfo[nodeCount - 1].HideFlag = attrs.Value;
          }
        }
      }
      else
      {
        def = "";
        foreach (string item in items)
        {
          // Child identifiers append "." and the child name to the parent, so DATAINFO with child
          // X gives DATAINFO.X.
          def = dataIdent + "." + item;
          LoadXmlDataInfo(ref serializer, def);
        }
      }
    }

    private void RefreshXmlDataInfo()
    {
      // Recomputes check marks for all 128 slots against the template in dataIndex without
      // reloading identifiers. i and nodeCount advance together, so slot i is the one examined.
      int i;

      nodeCount = 0;
      //情報更新
      for (i = 0; i <= 127; i++)
      {
        xmlInfo[i].isCheck = 0;
        //非表示フラグの場合は checkしない
        foreach (string prefix in DataIdents[dataIndex].DataIdent)
        {
          // Hidden slots stay unchecked even when the template lists them; the first match is
          // enough, hence the break.
          if ((xmlInfo[nodeCount].NameIdent ?? "") == prefix && xmlInfo[nodeCount].isNotDisp == false)
          {
            xmlInfo[nodeCount].isCheck = 1;
            break;
          }
        }
        nodeCount += 1;
      }
    }

    private bool CheckDispFlag(DATAINFO xmlInfo)
    {
      // Only entries whose HideFlag is exactly "ON" can be hidden; any other value, including
      // null, shows the entry.
      string diPath;
      string fPath;
      string[] filemojis;
      int ret;
      bool fgoodflg;

      if (xmlInfo.HideFlag == "ON")
      {
        diPath = "";
        fPath = "";
        // For an "ON" entry, a nonzero result from GetFilePath hides it. Otherwise the entry is
        // shown only if a file named in DeleteFiles exists in diPath.
        ret = GetFilePath(xmlInfo, ref diPath, ref fPath);
        if (ret != 0)
        {
          return false;
        }
        fgoodflg = false;
        //注意事項：ここ、xmlInfo.DeleteFilesの構成がわかっていないと動かない
        //         後、ワイルドカード使ってるとめんどいので完全一致で動かす

        filemojis = xmlInfo.DeleteFiles.Split(':');
        // DeleteFiles is a colon-separated list of plain names matched exactly. For "a.ini:b.ini"
        // the entry shows if diPath\a.ini or diPath\b.ini exists.
        foreach (string mojis in filemojis)
        {
          if (IsExistFile(diPath + "\\" + mojis) != 0)
          {
            fgoodflg = true;
            break;
          }
        }
        if (fgoodflg == false)
        {
          return false;
        }
      }
      else
      {
        return true;
      }

      return true;
    }

    public int LoadTmpDataIni()
    {
      // Fills DataIdents and the template combo from the Template0, Template1, ... sections of the
      // template ini, then takes the first listed template's number as dataIndex. Returns 0 on
      // success. Returns -1 when neither the template ini nor its default copy exists, or when any
      // step throws.
      int DataIdentNo;
      IniFile iniFile;
      string str;
      string iniSec;
      int i, j;

      try
      {
        iniSec = "";
        str = "";
        // A missing working template ini is recreated from the default copy, so the default is
        // read only through that copy.
        if (IsExistFile(tplIniFile) == 0)
        {
          if (IsExistFile(tplDfIniFile) == 0)
          {
            return -1;
          }
          //初回の起動時にCopyFileを実行する、使い方ページのファイルが存在する場合コピーが失敗する。
          CopyFile(tplDfIniFile, tplIniFile);
        }
        cmbTemplate.Items.Clear();
        iniFile = new IniFile(tplIniFile, Encoding.Unicode, m_isRemote);

        for (i = 0; i <= DATAIDENTS_MAX - 1; i++)
        {
          DataIdents[i].Name = null;
          DataIdents[i].NameIdent = null;

          iniSec = "Template" + i.ToString(); //[Template0]
          str = iniFile.ReadString(iniSec, "Name", "");

          // A section without Name falls back to its NameIdent, translated through GetText. A
          // section with neither is skipped, and its slot keeps null names.
          if (string.IsNullOrEmpty(str))
          {
            //既存のデータでひな形がいないとき
            str = iniFile.ReadString(iniSec, DATASET_NAMEIDENT, "");
            if (string.IsNullOrEmpty(str))
            {
              continue;
            }
            str = GetText(str);
          }

          DataIdents[i].Name = str;
          // Combo items carry the template number as a prefix, such as "3.Name", which is how the
          // number is recovered later.
          cmbTemplate.Items.Add(i.ToString() + "." + GetLanguageString(str)); //番号付きで表示する

          str = iniFile.ReadString(iniSec, DATASET_NAMEIDENT, "");
          DataIdents[i].NameIdent = str;
          // Slots 0 to 127 are reset to empty strings before reading, so a missing or non-numeric
          // DataCount leaves the template with no identifiers.
          DataIdents[i].DataIdent = new string[129];
          for (j = 0; j <= 127; j++)
          {
            DataIdents[i].DataIdent[j] = "";
          }

          str = iniFile.ReadString(iniSec, "DataCount", "");
          if (!string.IsNullOrEmpty(str))
          {
            if (!Information.IsNumeric(str))
            {
              continue;
            }
            // DataIdent0 up to DataIdent(DataCount-1) are read in order. A count above 129 indexes
            // past the array and ends in the catch, returning -1.
            DataIdentNo = int.Parse(str);
            for (j = 0; j <= DataIdentNo - 1; j++)
            {
              str = iniFile.ReadString(iniSec, "DataIdent" + j.ToString(), "");
              DataIdents[i].DataIdent[j] = str;
            }
          }
        }

        // Split('.')[0] on "3.Name" yields "3". An empty combo makes Items[0] throw, which also
        // returns -1.
        dataIndex = Conversions.ToInteger(cmbTemplate.Items[0].ToString().Split('.')[0]);
      }
      catch (Exception)
      {
        return -1;
      }

      return 0;
    }

    public int LoadTmpDataIniForTemplate()
    {
      // Reads the template sections into DataIdents the same way as LoadTmpDataIni, but leaves the
      // combo and dataIndex untouched.
      int DataIdentNo;
      IniFile iniFile;
      string str;
      string iniSec;
      int i, j;

      try
      {
        iniSec = "";
        str = "";
        if (IsExistFile(tplIniFile) == 0)
        {
          if (IsExistFile(tplDfIniFile) == 0)
          {
            return -1;
          }
          //初回の起動時にCopyFileを実行する、使い方ページのファイルが存在する場合コピーが失敗する。
          CopyFile(tplDfIniFile, tplIniFile);
        }
        iniFile = new IniFile(tplIniFile, Encoding.Unicode, m_isRemote);

        for (i = 0; i <= DATAIDENTS_MAX - 1; i++)
        {
          DataIdents[i].Name = null;
          DataIdents[i].NameIdent = null;

          iniSec = "Template" + i.ToString(); //[Template0]
          str = iniFile.ReadString(iniSec, "Name", "");

          if (string.IsNullOrEmpty(str))
          {
            //既存のデータでひな形がいないとき
            str = iniFile.ReadString(iniSec, DATASET_NAMEIDENT, "");
            if (string.IsNullOrEmpty(str))
            {
              continue;
            }
            str = GetText(str);
          }

          DataIdents[i].Name = str;
          str = iniFile.ReadString(iniSec, DATASET_NAMEIDENT, "");
          DataIdents[i].NameIdent = str;
          DataIdents[i].DataIdent = new string[129];
          for (j = 0; j <= 127; j++)
          {
            DataIdents[i].DataIdent[j] = "";
          }

          str = iniFile.ReadString(iniSec, "DataCount", "");
          if (!string.IsNullOrEmpty(str))
          {
            if (!Information.IsNumeric(str))
            {
              continue;
            }
            DataIdentNo = int.Parse(str);
            for (j = 0; j <= DataIdentNo - 1; j++)
            {
              str = iniFile.ReadString(iniSec, "DataIdent" + j.ToString(), "");
              DataIdents[i].DataIdent[j] = str;
            }
          }
        }
      }
      catch (Exception)
      {
        return -1;
      }

      return 0;
    }

    //各ひな形番号のテンプレートデータファイルを更新して一時ファイルにする
    private void UpdateTemplateFile(int tmplateNo)
    {
      // Edits a temporary copy of the template ini, then copies it back over the working file
      // after Flush. A template with a null Name is not written. An empty Name, as set by
      // TemplateDelete, is still written.
      IniFile iniFile;
      string iniSec;
      int i;
      int recCnt;

      iniSec = "Template" + tmplateNo.ToString(); //[Template0]
      if (DataIdents[tmplateNo].Name == null)
      {
        return;
      }

      CopyFile(tplIniFile, tplTmpFile);
      iniFile = new IniFile(tplTmpFile, Encoding.Unicode, m_isRemote);

      iniFile.WriteString(iniSec, "Name", DataIdents[tmplateNo].Name);
      iniFile.WriteString(iniSec, DATASET_NAMEIDENT, DataIdents[tmplateNo].NameIdent);

      recCnt = 0;
      // Non-empty identifiers are compacted into consecutive keys. Slots a, empty, b become
      // DataIdent0=a and DataIdent1=b, with DataCount 2.
      for (i = 0; i <= 127; i++)
      {
        if (!string.IsNullOrEmpty(DataIdents[tmplateNo].DataIdent[i]))
        {
          iniFile.WriteString(iniSec, "DataIdent" + recCnt.ToString(), DataIdents[tmplateNo].DataIdent[i]);
          recCnt = recCnt + 1;
        }
      }

      //既存のデータがあるかもしれないのでその分は空白文字で上書きを行う
      for (i = recCnt; i <= 127; i++)
      {
        // Keys from recCnt upward that still hold values from an earlier save are blanked, so the
        // section holds only the current list.
        if (!string.IsNullOrEmpty(iniFile.ReadString(iniSec, "DataIdent" + i.ToString(), "")))
        {
          iniFile.WriteString(iniSec, "DataIdent" + i.ToString(), "");
        }
      }

      iniFile.WriteString(iniSec, "DataCount", recCnt.ToString());
      iniFile.Flush();

      //更新したファイルを本来のファイルに戻す
      CopyFile(tplTmpFile, tplIniFile);
      RemoveFile(tplTmpFile);
    }

    //========= 以下は画面からのイベント処理 =============
    public void TemplateInit()
    {
      //本来のひな形ファイルを削除
      if (IsExistFile(tplIniFile) != 0)
      {
        // Deleting the working template ini forces LoadTmpDataIni to copy the default file back.
        RemoveFile(tplIniFile);
      }

      //00:標準テンプレートの読み込み
      LoadTmpDataIni();
      // After reloading, the first template is selected, and the check marks and data tree are
      // rebuilt for it.
      cmbTemplate.SelectedIndex = 0;
      dataIndex = int.Parse(cmbTemplate.SelectedItem.ToString().Split('.')[0]);
      RefreshXmlDataInfo();
      CreateDataTree();
    }

    public void TemplateDelete()
    {
      int i;

      // Deletion is refused when only one template is listed. Otherwise the selected slot is
      // blanked and written out. With an empty Name and NameIdent, the next LoadTmpDataIni skips
      // that section, so it disappears from the combo.
      if (cmbTemplate.Items.Count > 1)
      {
        //標準テンプレートではなければ削除、空白に更新する
        DataIdents[dataIndex].Name = "";
        DataIdents[dataIndex].NameIdent = "";

        for (i = 0; i <= 127; i++)
        {
          DataIdents[dataIndex].DataIdent[i] = "";
        }

        UpdateTemplateFile(dataIndex);
        //00:標準テンプレートに戻す
        LoadTmpDataIni();
        cmbTemplate.SelectedIndex = 0;
        dataIndex = int.Parse(cmbTemplate.SelectedItem.ToString().Split('.')[0]);
        RefreshXmlDataInfo();
        CreateDataTree();
      }
      else
      {
        //標準テンプレートなので削除不可
        MessageDialog.Show(GetText("Template0"), GetText("MsgboxErrorTitle"), MessageBoxButtons.OK);
      }
    }

    private int SaveProjectFile()
    {
      // Returns -1 for no save folder or an exception, -2 for an empty project name, and -9 for a
      // name containing any listed character. It returns 2 when the user declines to overwrite, -3
      // when the folder can't be created, and -5 when ProjectInfo.ini fails. Otherwise it returns
      // the result of SaveProjectData.
      string saveFolderPath;

      try
      {
        if (string.IsNullOrEmpty(fldSaveFileName.FolderName))
        {
          return -1;
        }
        if (string.IsNullOrEmpty(skbPrcjectName.TextString))
        {
          return -2;
        }

        // InStr returns 0 when the character is absent, so any nonzero result rejects the name.
        if (Strings.InStr(skbPrcjectName.TextString, "\\", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "/", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, ":", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, ",", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, ";", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "*", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "?", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "\"", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "<", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, ">", CompareMethod.Binary) != 0 ||
            Strings.InStr(skbPrcjectName.TextString, "|", CompareMethod.Binary) != 0)
        {
          return -9;
        }

        saveFolderPath = Path.Combine(fldSaveFileName.FolderName, skbPrcjectName.TextString);

        //同じプロジェクト名の場合はメッセージを出す
        if (IsExistDirectory(saveFolderPath) != 0)
        {
          if (MessageDialog.Show(GetText("OverwriteConfirm1") + "\r\n" + GetText("OverwriteConfirm2"), GetText("MsgboxTitle"), MessageBoxButtons.OKCancel) == DialogResult.OK)
          {
            // On confirmation, the existing folder path is removed before it is created again.
            RemoveFile(saveFolderPath);
          }
          else
          {
            return 2;
          }
        }

        //フォルダ作成（プロジェクト名）
        if (CreateDirectory(saveFolderPath) != 0)
        {
          return -3;
        }

        //iniファイル作成(プロジェクト情報)
        if (SaveProjectInfo(saveFolderPath) != 0)
        {
          // nameIdentForErr names the failing item for the caller's error message.
          nameIdentForErr = GetText("ProjectXml");
          return -5;
        }

        //構成情報をXML化
        return SaveProjectData(saveFolderPath);
      }
      catch (Exception)
      {
        return -1;
      }
    }

    private int SaveProjectInfo(string saveFolderPath)
    {
      // Writes the name, comment and version to ProjectInfo.ini, stopping at the first write that
      // returns nonzero.
      string xmlFile = saveFolderPath + "\\ProjectInfo.ini";

      if (Program.SetProfileDataEx(xmlFile, PRARAMETER, PROINFO_NAME, skbPrcjectName.TextString, m_isRemote) != 0) //プロジェクト名
      {
        return -1;
      }

      string comment;
      comment = skbComment.TextString;
      // Line breaks are stored as the two characters /n, so the comment fits on one ini line.
      comment = Strings.Replace(skbComment.TextString, "\r\n", "/n", 1, -1, CompareMethod.Binary); //コメント

      if (Program.SetProfileDataEx(xmlFile, PRARAMETER, PROINFO_COMMENT, comment, m_isRemote) != 0)
      {
        return -1;
      }

      string ver;
      ver = string.Empty;
      // The version text joins three GetApplicationVersion parts with spaces; remote mode asks for
      // parts 100 to 102 instead of 0 to 2.
      if (m_isRemote == false)
      {
        ver = string.Format("{0} {1} {2}",
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(0),
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(1),
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(2)); //バージョン
      }
      else
      {
        ver = string.Format("{0} {1} {2}",
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(100),
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(101),
          FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(102)); //バージョン
      }

      if (Program.SetProfileDataEx(xmlFile, PRARAMETER, PROINFO_VER, ver, m_isRemote) != 0)
      {
        return -1;
      }

      return 0;
    }

    private int SaveDataSettingIni(string saveFolderPath, DATAINFO xmlInfo)
    {
      string destPath;
      string[] qaitems;

      // Writes one entry's DataSetting.ini, the file UpdateReadDataTree later reads NameIdent back
      // from; the first failing write returns -1.
      destPath = saveFolderPath + "\\DataSetting.ini";

      if (Program.SetProfileDataEx(destPath, PRARAMETER, DATASET_DATATYPE, "File", m_isRemote) != 0) //データ種別
      {
        return -1;
      }
      if (Program.SetProfileDataEx(destPath, PRARAMETER, DATASET_NAMEIDENT, xmlInfo.NameIdent, m_isRemote) != 0) //子孫を表示する名前
      {
        return -1;
      }

      if (Program.SetProfileDataEx(destPath, PRARAMETER, DEST_DIR, xmlInfo.DestinationDirectory, m_isRemote) != 0) //コピー先
      {
        return -1;
      }

      if (Program.SetProfileDataEx(destPath, PRARAMETER, CPY_MODE, xmlInfo.CopyMode, m_isRemote) != 0) //コピーモード
      {
        return -1;
      }

      // Quick-access key entries store the fixed text QuickAccess as DeleteFiles instead of their
      // key. "DATAINFO.QuickAccess.<qa1>" splits into DATAINFO, QuickAccess and <qa1>, so the test
      // passes, while the QuickAccessSetting entry keeps CommonSetting.ini.
      qaitems = xmlInfo.NameIdent.Split('.');
      if (qaitems[1] == "QuickAccess" && qaitems[2] != "QuickAccessSetting")
      {
        xmlInfo.DeleteFiles = "QuickAccess";
      }

      if (Program.SetProfileDataEx(destPath, PRARAMETER, DEL_FILE, xmlInfo.DeleteFiles, m_isRemote) != 0) //削除ファイル
      {
        return -1;
      }

      return 0;
    }
    #endregion //XMLデータ情報操作
  }
}
