using System.Collections;
using System.IO;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using FZ_CustomControl;
using Microsoft.VisualBasic.CompilerServices;

namespace FZ_SettingManager
{
  public partial class FZ_SettingManagerForm
  {
    /// <summary>
    /// Where a loaded line's scene group files (SceneGroup&lt;n&gt;.scg) go: the controller's data storage folder, or from
    /// group borderScgNo on the folder its configuration names ([SceneGroup] dataPath1 "&lt;first group&gt;,&lt;folder&gt;", or
    /// dataPath0 "0,&lt;folder&gt;", as 063 writes them).
    /// </summary>
    private class LoadSceneData
    {
      private readonly FZ_SettingManagerForm owner;
      public int currentLineNo = -1;
      /// <summary>The line's configuration has been taken.</summary>
      public bool isSelect;
      /// <summary>The line's scene group files are not copied.</summary>
      public bool isDataSkip;
      /// <summary>3 where the user stopped the load.</summary>
      public int dlgResult;
      private int borderScgNo;
      private string redirectDestination = "";

      public LoadSceneData(FZ_SettingManagerForm owner)
      {
        this.owner = owner;
      }

      public void initalSceneSetting()
      {
        isSelect = false;
        isDataSkip = false;
        dlgResult = 0;
        borderScgNo = 0;
        redirectDestination = "";
      }

      /// <summary>Every group in the data storage folder.</summary>
      public void GetDefaultConfigData(bool noConfiguration)
      {
        isSelect = true;
        dlgResult = 0;
        borderScgNo = 0;
        redirectDestination = "";
      }

      public void GetConfigData(string configuration)
      {
        GetDefaultConfigData(false);
        ArrayList keys = new ArrayList();
        ArrayList values = new ArrayList();
        int count = 0;
        Program.GetProfileDataEx(configuration, "SceneGroup", ref keys, ref values, ref count, m_isRemote);
        string separate = keys.IndexOf("dataPath1") < 0 ? "" : Conversions.ToString(values[keys.IndexOf("dataPath1")]);
        string single = keys.IndexOf("dataPath0") < 0 ? "" : Conversions.ToString(values[keys.IndexOf("dataPath0")]);
        if (separate.Contains(",") && int.TryParse(separate.Split(',')[0], out borderScgNo))
        {
          redirectDestination = separate.Substring(separate.IndexOf(',') + 1);
        }
        else if (single.Contains(",") && single.Substring(single.IndexOf(',') + 1).TrimEnd('\\', '/') != GetFzPath(FzPathKind.DataStoragePath).TrimEnd('\\', '/'))
        {
          redirectDestination = single.Substring(single.IndexOf(',') + 1);
        }

        // Without the folder the user skips the line's scene group files or stops the load.
        if (redirectDestination != "" && IsExistDirectory(redirectDestination) == 0)
        {
          if (MessageDialog.Show(owner.GetText("ScgDestinationNotFound") + "\r\n" + redirectDestination, owner.GetText("MsgboxTitle"), MessageBoxButtons.OKCancel) == DialogResult.OK)
          {
            isDataSkip = true;
          }
          else
          {
            dlgResult = 3;
          }
        }
      }

      public int CopySceneGropData(string copyFile, string loadPath, string nameIdent)
      {
        string rootPath = loadPath + "\\Root";
        string[] files = null;
        GetFileList(rootPath + "\\" + copyFile, 1, ref files);
        foreach (string entry in files)
        {
          string name = entry.Split('\\')[0];
          string dest = GetFzPath(FzPathKind.DataStoragePath);
          Match groupNo = Regex.Match(name, "^SceneGroup(\\d+)");
          if (redirectDestination != "" && groupNo.Success && int.Parse(groupNo.Groups[1].Value) >= borderScgNo)
          {
            dest = redirectDestination;
          }
          if (CreateDirectory(dest) != 0 || CopyFile(rootPath + "\\" + name, Path.Combine(dest, name)) != 0)
          {
            return -1;
          }
        }
        return 0;
      }
    }
  }
}
