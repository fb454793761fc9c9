using System;
using System.Collections;
using System.IO;
using System.Windows.Forms;

namespace FZ_SettingManager
{
  static class Program
  {
    [STAThread]
    static void Main()
    {
      Application.EnableVisualStyles();
      Application.SetCompatibleTextRenderingDefault(false);
      Application.Run(new FZ_SettingManagerForm());
    }

    /// <summary>Writes one key of a profile (INI) file; 0 on success. A remote file is edited in a local copy and put back.</summary>
    public static int SetProfileDataEx(string fileName, string section, string key, string data, bool isRemote)
    {
      string filePath = isRemote ? Path.GetTempFileName() : fileName;
      try
      {
        int ret = 0;
        if (isRemote && FZ_FormBase.FZ_FormBase.IsExistFile(fileName) != 0)
        {
          ret = FZ_FormBase.FZ_FormBase.GetFile(fileName, filePath);
        }
        if (ret == 0)
        {
          ret = FZ_FormBase.FZ_FormBase.SetProfileData(filePath, section, key, data);
        }
        if (isRemote && ret == 0)
        {
          ret = FZ_FormBase.FZ_FormBase.PutFile(filePath, fileName);
        }
        return ret;
      }
      catch (Exception)
      {
        return -1;
      }
      finally
      {
        if (isRemote && File.Exists(filePath))
        {
          File.Delete(filePath);
        }
      }
    }

    /// <summary>Adds the keys and values of a section of a profile (INI) file to the lists; count is their number.</summary>
    public static int GetProfileDataEx(string fileName, string section, ref ArrayList keyList, ref ArrayList dataList, ref int count, bool isRemote)
    {
      string filePath = isRemote ? Path.GetTempFileName() : fileName;
      try
      {
        int ret = 0;
        if (isRemote && FZ_FormBase.FZ_FormBase.IsExistFile(fileName) != 0)
        {
          ret = FZ_FormBase.FZ_FormBase.GetFile(fileName, filePath);
        }
        if (ret == 0)
        {
          ret = FZ_FormBase.FZ_FormBase.GetProfileData(filePath, section, keyList, dataList, ref count);
        }
        return ret;
      }
      catch (Exception)
      {
        return -1;
      }
      finally
      {
        if (isRemote && File.Exists(filePath))
        {
          File.Delete(filePath);
        }
      }
    }
  }
}
