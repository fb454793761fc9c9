/*
 * Saves a project of settings files to numbered data folders and restores them from those folders.
 * Saving walks the 128 xmlInfo entries. Each checked entry that has a copy mode gets a DataN
 * folder holding a DataSetting.ini and a Root subfolder, filled by a copy routine chosen from the
 * entry's NameIdent. Loading counts the Data* folders under the chosen project folder and reads
 * each DataSetting.ini. It then sends the listed files either to the scene-group copy on
 * loadSceneData or to CopySettingData, and loadSceneData keeps the line number and Configuration
 * state from one folder to the next. Both directions show a ProgressForm and report failure as
 * negative integer codes.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using System.Xml.Linq;
using FZ_CustomControl;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace FZ_SettingManager
{
    public partial class FZ_SettingManagerForm : FZ_PanDAForm.FZ_PanDAForm
    {
        #region プロジェクトの保存メソッド
        /// <summary>
        /// Returns 0 on success or the first error code: -3 when a folder cannot be created, -5
        /// when the settings ini or a copy fails, and -4 or -6 passed through from SaveDataFile. On
        /// any error, nameIdentForErr identifies the entry that failed. saveDataNo numbers folders
        /// only for entries that were actually saved, so the folders stay consecutive from Data0,
        /// which LoadProjectFile relies on.
        /// </summary>
        private int SaveProjectData(string saveFolderPath)
        {
            // プロジェクトフォルダの作成
            int dataNum;
            int saveDataNo = 0;
            string outDir = "";
            // dataNum only sets the progress bar maximum; the loop below decides on its own which
            // entries are saved.
            dataNum = GetDataNum();   // Root + Area for Preset
            var progress = new ProgressForm();
            string dataFldName = "";
            progress.prgProgress.Value = 0;
            progress.prgProgress.Maximum = dataNum;
            progress.mode = 1;
            progress.Owner = this;
            progress.Show();
            // The bound is fixed at 128 entries, so xmlInfo must have at least that many elements.
            for (int i = 0; i <= 127; i++)
            {
                // An entry is skipped unless it has a CopyMode and is checked.
                if (xmlInfo[i].CopyMode != null && xmlInfo[i].isCheck != 0)
                {
                    // The path is joined by plain concatenation, so saveFolderPath and FLD_DATA
                    // must supply the separators between them.
                    outDir = saveFolderPath + FLD_DATA + saveDataNo;   // 処理対象のデータフォルダ
                    // This keeps the data folder path before "\Root" is appended, so case 1 below
                    // can remove the whole data folder and not just Root.
                    dataFldName = outDir;

                    // saveDataNo 書き込みファイル単位でデータフォルダを分ける
                    saveDataNo += 1;

                    // Dataフォルダ作成
                    if (CreateDirectory(outDir) != 0)
                    {
                        // The progress form was opened with Show, not ShowDialog, so each early
                        // return disposes it before leaving.
                        progress.Dispose();
                        nameIdentForErr = GetErrIdent(xmlInfo[i]);
                        return -3;
                    }

                    // Saving Setting File
                    if (SaveDataSettingIni(outDir, xmlInfo[i]) != 0)
                    {
                        progress.Dispose();
                        nameIdentForErr = GetErrIdent(xmlInfo[i]);
                        return -5;
                    }

                    // データフォルダ配下作成
                    outDir = outDir + @"\Root";
                    if (CreateDirectory(outDir) != 0)
                    {
                        progress.Dispose();
                        nameIdentForErr = GetErrIdent(xmlInfo[i]);
                        return -3;
                    }

                    // 指定ファイルコピー
                    switch (SaveDataFile(outDir, xmlInfo[i]))
                    {
                        case -4:
                            {
                                progress.Dispose();
                                nameIdentForErr = GetErrIdent(xmlInfo[i]);
                                return -4;
                            }

                        case -6:
                            {
                                progress.Dispose();
                                nameIdentForErr = GetErrIdent(xmlInfo[i]);
                                return -6;
                            }

                        case 1: // 保存対象ファイルが不在の場合
                            {
                                // The entry has nothing to save, so its folder is deleted and the
                                // number is reused. Example: entries 3, 7 and 9 are checked and 7
                                // returns 1; entry 3 goes to Data0, Data1 is created for 7 and
                                // then removed, and entry 9 goes to Data1.
                                RemoveFile(dataFldName);
                                saveDataNo -= 1;
                                break;
                            }

                        // Any other nonzero result, such as -1 from a copy routine, is reported as
                        // -5. The constant cases above are tested first.
                        case var @case when @case != 0:
                            {
                                progress.Dispose();
                                nameIdentForErr = GetErrIdent(xmlInfo[i]);
                                return -5;
                            }
                    }
                    // The bar also advances for an entry skipped through case 1.
                    progress.prgProgress.Value = progress.prgProgress.Value + 1;
                    progress.Refresh();
                    progress.ProgressMove();
                }
            }

            progress.Dispose();
            return 0; // 正常終了
        }

        #endregion

        // ファイルデータ保存
        #region  各ファイル個別保存処理
        private int SaveDataFile(string saveFolderPath, DATAINFO xmlInfo)
        {
            // GetFilePath fills in the source folder and the scene-group folder. Its nonzero
            // results, including 1 for missing data, go back unchanged to SaveProjectData.
            string srcFolderPath = "", srcFolderPathSCG = "";
            int pathResult = GetFilePath(xmlInfo, ref srcFolderPath, ref srcFolderPathSCG);
            if (pathResult != 0)
            {
                return pathResult;
            }

            {
                // When the source folder is absent the entry counts as saved and Root stays empty.
                // On WinCE, a source path of exactly "CFDisk" (ignoring backslashes at either end)
                // skips the existence check.
                if (!IsWINCE())
                {
                    if (IsExistDirectory(srcFolderPath) == 0)
                    {
                        return 0;
                    }
                }
                else if (Operators.CompareString(srcFolderPath.Trim('\\'), "CFDisk", false) != 0 && IsExistDirectory(srcFolderPath) == 0)
                {
                    return 0;
                }

                // 登録画像保存
                if (Strings.InStr(xmlInfo.NameIdent, ID_REGIMG, CompareMethod.Binary) > 0)
                {
                    return SaveDataRegImg2(saveFolderPath);
                }

                // TreeMenu QuickAccess 
                if (Strings.InStr(xmlInfo.NameIdent, "QuickAccess.<", CompareMethod.Binary) > 0)
                {
                    // For quick-access entries, DeleteFiles holds the key looked up in
                    // CommonSetting.Ini, not a file list.
                    return SaveDataCommonData(saveFolderPath, xmlInfo.DeleteFiles);
                }

                // スプラッシュ
                if (Strings.InStr(xmlInfo.NameIdent, ID_SPLASH, CompareMethod.Binary) > 0)
                {
                    return SaveDataSplashImg(saveFolderPath, srcFolderPath);
                }

                // カスタムブロック
                if (Strings.InStr(xmlInfo.NameIdent, ID_CUSTOMBLOCK, CompareMethod.Binary) > 0)
                {
                    // A custom block copies the whole source tree, subfolders included, into Root.
                    return _CopyDirectory(srcFolderPath, saveFolderPath);
                }

                // ここから下　新規に追加した　ファイルのコピー　DevInfoによるファイル指定形式に対応
                string destFileName;
                string srcFile;

                // DeleteFiles is a colon-separated list. An item with a backslash names a folder
                // (wildcards allowed), an item with "*" is a file pattern, and anything else is a
                // single file. Example: "Sub\*.ini" copies every file directly inside Sub, because
                // only the part before the first backslash is used.
                foreach (var fileInfo in xmlInfo.DeleteFiles.Split(':'))
                {
                    destFileName = fileInfo;
                    if (Strings.InStr(destFileName, @"\", CompareMethod.Binary) > 0)
                    {
                        string folderName = destFileName.Split('\\')[0];
                        if (Strings.InStr(folderName, "*", CompareMethod.Binary) > 0)
                        {
                            string[] folderList = null;
                            // Each matching folder is copied in turn, and the first failure stops
                            // the save with -1.
                            GetFileList(srcFolderPath + @"\" + folderName, 15, ref folderList);
                            foreach (var folder in folderList)
                            {
                                if (SaveFolderFiles(srcFolderPath, saveFolderPath, folder.Split('\\')[0]) != 0)
                                {
                                    return -1;
                                }
                            }
                        }
                        else if (SaveFolderFiles(srcFolderPath, saveFolderPath, folderName) != 0)
                        {
                            return -1;
                        }
                    }
                    else if (Strings.InStr(destFileName, "*", CompareMethod.Binary) > 0)
                    {
                        // 指定フォルダのコモンファイル一覧作成

                        if (CommonFilesCopy(srcFolderPath, srcFolderPathSCG, saveFolderPath, destFileName) != 0)
                        {
                            return -1;
                        }
                    }
                    else
                    {
                        // ファイルの場合

                        srcFile = srcFolderPath + @"\" + destFileName;
                        string dstFile = saveFolderPath + @"\" + destFileName;
                        // The return value of CopyFile is ignored. CheckSaveDataSize then compares
                        // only whether the two files exist, so a missing source that leaves no
                        // destination still passes.
                        CopyFile(srcFile, dstFile);
                        if (CheckSaveDataSize(srcFile, dstFile) != 0)
                        {
                            return -1;
                        }
                    }
                }
            }

            return 0;
        }

        /// <summary>
        /// Restores registered images saved by SaveDataRegImg2. The current setting file is removed
        /// first, so when the saved copy is absent, no setting file remains afterwards. In oldmode
        /// the whole savePath replaces the root returned for -1. Otherwise the RegImg subfolder for
        /// index 0 replaces the root for index 0.
        /// </summary>
        private static int LoadDataRegImg2(string savePath, bool oldmode)
        {
            int i;
            string dstFile = SharedClass.GetRegisteredImageSettingFile();
            string srcFile = Path.Combine(savePath, Path.GetFileName(dstFile));
            RemoveFile(dstFile);
            if (IsExistFile(srcFile) == 1)
            {
                if (CopyFile(srcFile, dstFile) != 0)
                {
                    return -1;
                }
            }

            if (oldmode)
            {
                string regPath = SharedClass.GetRegisteredImagePathRoot(-1);
                RemoveFile(regPath);
                if (_CopyDirectory(savePath, regPath) != 0)
                {
                    return -1;
                }
            }
            else
            {
                // Only index 0 is restored. This matches SaveDataRegImg2, which
                // saves only index 0.
                for (i = 0; i <= 0; i++)
                {
                    string regPath = SharedClass.GetRegisteredImagePathRoot(i);
                    RemoveFile(regPath);
                    if (_CopyDirectory(Path.Combine(savePath, ID_REGIMG + i.ToString()), regPath) != 0)
                    {
                        return -1;
                    }
                }
            }

            return 0;
        }

        /// <summary>
        /// Restores quick-access data. The target folder is the text before the first comma of the
        /// key's value in the installed CommonSetting.Ini. The default "," gives an empty target
        /// and -1. The target folder is deleted before the saved copy is written, so a later copy
        /// failure leaves it partly restored.
        /// </summary>
        private static int LoadDataCommonData(string savePath, string quickAccessKey)
        {
            string intLocalPath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.FzProgramPath), "CommonData"), "CommonSetting.Ini");
            if (IsExistFile(intLocalPath) != 0)
            {
                string FolderPath, dataSetSettingPath;
                var commonSetting = new IniFile(intLocalPath, System.Text.Encoding.Unicode, m_isRemote);
                FolderPath = commonSetting.ReadString("QuickAccess", quickAccessKey, ",").Split(',')[0];
                if (string.IsNullOrEmpty(FolderPath))
                    return -1;
                if (RemoveFile(FolderPath) != 0)
                {
                    return -1;
                }

                // The DataSetting.ini is taken from the parent of savePath; for example,
                // "P\Data2\Root" gives "P\Data2\DataSetting.ini". savePath must contain a
                // backslash, or Remove(-1) throws.
                dataSetSettingPath = savePath.Remove(savePath.LastIndexOf(@"\")) + @"\DataSetting.ini";
                string delFile = GetIniValue(dataSetSettingPath, PRARAMETER, DEL_FILE);
                // DEL_FILE is checked before it is joined to savePath. An empty value passes, and
                // Path.Combine then returns savePath itself.
                if (!IsRelativeInsideFolder(delFile))
                {
                    return -1;
                }

                if (_CopyDirectory(Path.Combine(savePath, delFile), FolderPath) != 0)
                {
                    return -1;
                }
            }
            else
            {
                return -1;
            }

            return 0;
        }

        // 相対パスが基準フォルダの外を指していないかを判定する
        private static bool IsRelativeInsideFolder(string relPath)
        {
            // An empty path counts as inside, because combining it leaves the base folder
            // unchanged.
            if (string.IsNullOrEmpty(relPath))
            {
                return true;
            }

            // A leading separator or any colon (a drive letter or stream name) is refused because
            // the path would not stay relative to the base folder.
            if (relPath.StartsWith(@"\") || relPath.StartsWith("/") || relPath.Contains(":"))
            {
                return false;
            }

            // Both kinds of separator are split and each segment is trimmed. "Sub\a.ini" passes,
            // while "..\x" and "a/ ../b" are refused.
            foreach (string segment in relPath.Split('\\', '/'))
            {
                if (segment.Trim() == "..")
                {
                    return false;
                }
            }

            return true;
        }

        /// <summary>
        /// Copies the saved splash bitmap back only when the saved file exists, so a project
        /// without one still loads with 0.
        /// </summary>
        private static int LoadDataSplashImg(string savePath, string dstPath)
        {
            dstPath = Path.Combine(dstPath, "LORLANIA-Splash.bmp");
            savePath = Path.Combine(savePath, "LORLANIA-Splash.bmp");
            if (IsExistFile(savePath) == 1)
            {
                if (CopyFile(savePath, dstPath) != 0)
                {
                    return -1;
                }
            }

            return 0;
        }

        /// <summary>
        /// The image setting file is copied only if it exists. The root for index 0 is then copied
        /// into the RegImg subfolder for index 0, and an empty root path is skipped rather than
        /// failing.
        /// </summary>
        private int SaveDataRegImg2(string savePath)
        {
            int i;
            string srcFile = SharedClass.GetRegisteredImageSettingFile();
            string dstFile = Path.Combine(savePath, Path.GetFileName(srcFile));
            if (IsExistFile(srcFile) == 1)
            {
                if (CopyFile(srcFile, dstFile) != 0)
                {
                    return -1;
                }
            }

            for (i = 0; i <= 0; i++)
            {
                string regPath = SharedClass.GetRegisteredImagePathRoot(i);
                if (Operators.CompareString(regPath, "", false) != 0)
                {
                    if (_CopyDirectory(regPath, Path.Combine(savePath, ID_REGIMG + i.ToString())) != 0)
                    {
                        return -1;
                    }
                }
            }

            return 0;
        }

        /// <summary>
        /// The source ini is opened even when it does not exist. If the key is then missing, the
        /// default "," yields an empty path, nothing is copied into QuickAccess and the result is
        /// 0.
        /// </summary>
        private int SaveDataCommonData(string savePath, string quickAccessKey)
        {
            IniFile commonSetting;
            string srcPath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.FzProgramPath), "CommonData"), "CommonSetting.Ini");
            string dstPath = Path.Combine(savePath, Path.GetFileName(srcPath));
            if (IsExistFile(srcPath) == 1)
            {
                if (CopyFile(srcPath, dstPath) != 0)
                {
                    return -1;
                }
            }

            commonSetting = new IniFile(srcPath, System.Text.Encoding.Unicode, m_isRemote);
            string quickAccessPath;
            quickAccessPath = commonSetting.ReadString("QuickAccess", quickAccessKey, ",").Split(',')[0];
            if (Operators.CompareString(quickAccessPath, "", false) != 0 && _CopyDirectory(quickAccessPath, Path.Combine(savePath, "QuickAccess")) != 0)
            {
                return -1;
            }

            return 0;
        }

        private int SaveDataSplashImg(string savePath, string srcPath)
        {
            srcPath = Path.Combine(srcPath, "LORLANIA-Splash.bmp");
            savePath = Path.Combine(savePath, "LORLANIA-Splash.bmp");
            if (IsExistFile(srcPath) == 1)
            {
                if (CopyFile(srcPath, savePath) != 0)
                {
                    return -1;
                }
            }

            return 0;
        }

        // 指定したフォルダ配下の一式をコピーする
        private static int _CopyDirectory(string fromDir, string toDir)
        {
            try
            {
                string[] files = null;
                // This is a plain, case-sensitive string prefix test. It stops endless recursion
                // into a destination inside the source, but it also refuses siblings that share a
                // prefix, such as "C:\A" to "C:\AB".
                if (toDir.StartsWith(fromDir))
                {
                    return -1; // コピー先がコピー元のフォルダの中には作れない
                }

                if (CreateDirectory(toDir) != 0)
                {
                    return -1;
                }

                GetFileList(Path.Combine(fromDir, "*.*"), 1, ref files);
                foreach (string file in files)
                {
                    string fileName = file.Split("\\".ToCharArray())[0];
                    if (CopyFile(Path.Combine(fromDir, fileName), Path.Combine(toDir, fileName)) != 0)
                    {
                        return -1;
                    }
                }

                GetFileList(Path.Combine(fromDir, "*.*"), 2, ref files);
                foreach (string folder in files)
                {
                    string folderName = folder.Split("\\".ToCharArray())[0];
                    if (_CopyDirectory(Path.Combine(fromDir, folderName), Path.Combine(toDir, folderName)) != 0)
                    {
                        return -1;
                    }
                }
            }
            catch (Exception)
            {
                return -1;
            }

            return 0; // 正常終了
        }

        /// <summary>
        /// A missing source subfolder is not an error. Otherwise every file directly in it is
        /// copied, without recursing, into a same-named subfolder of dstPath, which is created when
        /// absent.
        /// </summary>
        private static int SaveFolderFiles(string srcPath, string dstPath, string folderName)
        {
            if (IsExistDirectory(srcPath + @"\" + folderName) == 0)
            {
                return 0;
            }

            if (IsExistDirectory(dstPath + @"\" + folderName) == 0)
            {
                if (CreateDirectory(dstPath + @"\" + folderName) != 0)
                {
                    return -1;
                }
            }

            // The empty scene-group path selects the branch of CommonFilesCopy that copies only
            // from the source folder.
            string srcSceneGroup = "";
            if (CommonFilesCopy(srcPath + @"\" + folderName, srcSceneGroup, dstPath + @"\" + folderName) != 0)
            {
                return -1;
            }

            return 0;
        }

        /// <summary>
        /// Copies the files matching copyFile from srcPath into dstPath and checks each one with
        /// CheckSaveDataSize. When srcPathSCG is not empty, the same pattern is then copied from
        /// srcPathSCG into the same dstPath, after the first set.
        /// </summary>
        private static int CommonFilesCopy(string srcPath, string srcPathSCG, string dstPath, string copyFile = "*.*")
        {
            string srcFile;
            string[] fileNameList = null;
            string[] SceneGroupList = null;
            srcFile = "";
            // The list is used without a null check, so GetFileList must always assign an array,
            // even an empty one.
            GetFileList(srcPath + @"\" + copyFile, 15, ref fileNameList);
            if (Operators.CompareString(srcPathSCG, "", false) == 0)
            {
                // SceneGroupなしに全てを格納する場合
                for (int i = 0; i < fileNameList.Length; i++)
                {
                    srcFile = fileNameList[i].Split('\\')[0];
                    if (CopyFile(srcPath + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }

                    if (CheckSaveDataSize(srcPath + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }
                }
            }
            else
            {
                // SceneGroupの既定場所に保存する場合

                for (int i = 0; i < fileNameList.Length; i++)
                {
                    srcFile = fileNameList[i].Split('\\')[0];
                    if (CopyFile(srcPath + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }

                    if (CheckSaveDataSize(srcPath + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }
                }

                GetFileList(srcPathSCG + @"\" + copyFile, 15, ref SceneGroupList);
                for (int i = 0; i < SceneGroupList.Length; i++)
                {
                    srcFile = SceneGroupList[i].Split('\\')[0];
                    if (CopyFile(srcPathSCG + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }

                    if (CheckSaveDataSize(srcPathSCG + @"\" + srcFile, dstPath + @"\" + srcFile) != 0)
                    {
                        return -1;
                    }
                }
            }

            return 0;
        }

        /// <summary>
        /// Returns 0 when both files exist or both are absent, and -1 when only one of them exists.
        /// File sizes are never compared.
        /// </summary>
        private static int CheckSaveDataSize(string srcFile, string destFile)
        {
            if (IsExistFile(srcFile) == 0)
            {
                if (IsExistFile(destFile) == 0)
                {
                    return 0;
                }
                else
                {
                    return -1;
                }
            }
            else if (IsExistFile(destFile) == 0)
            {
                return -1;
            }

            return 0;
        }

        #endregion
        #region  プロジェクトファイルの読込メソッド
        /// <summary>
        /// Returns 0 once every data folder has been handled, or -1 when the load ends early. Scene
        /// settings are reset first so that overwrite images are based on the scene group. Folders
        /// are read in order Data0, Data1 and so on, up to the number of Data* folders found.
        /// </summary>
        public int LoadProjectFile()
        {
            try
            {
                // ※SceneGroupに依存して上書きするイメージを生成するためここで取得しています
                loadSceneData.initalSceneSetting();

                // ファイル存在チェック
                string inifile = Path.Combine(fldReadFileName.FolderName, PROJECTINFO);
                if (IsExistFile(inifile) == 0)
                {
                    MessageDialog.Show(GetText("FileNotExisted"), GetText("MsgboxErrorTitle"));
                    return -1;
                }

                int ret;
                int dataNum;
                string[] dataFolderName;
                string nameIdent = "";
                dataFolderName = null;
                // The Data* count sets how many folders are read, so the numbering must have no
                // gaps. With Data0, Data1 and Data3 present, the count is 3, Data2 returns
                // ERR_PROFOLDER and Data3 is never read.
                GetFileList(fldReadFileName.FolderName + @"\Data*", 15, ref dataFolderName);
                dataNum = dataFolderName.Length;
                ret = 0;
                using (var progress = new ProgressForm())
                {
                    progress.prgProgress.Maximum = dataNum;
                    progress.mode = 2;
                    progress.prgProgress.Value = 0;
                    progress.Owner = this;
                    progress.Show();
                    for (int i = 0; i <= 127; i++)
                    {
                        // The loop also stops at 128, which is the most folders SaveProjectData
                        // can write.
                        if (i >= progress.prgProgress.Maximum)
                            break;
                        ret = LoadProjectData(i, ref nameIdent);
                        progress.prgProgress.Value = progress.prgProgress.Value + 1;
                        progress.Refresh();
                        // A result of 3 ends the load quietly with -1. Any other nonzero code
                        // opens ReadErrorForm for that folder.
                        if (ret == 3)
                        {
                            return -1;
                        }
                        else if (ret != 0)
                        {
                            using (var frm = new ReadErrorForm())
                            {
                                frm.type = ret;
                                frm.driverNameForErr = this.driverNameForErr;
                                // nameIdent keeps the value from the last folder that reached the
                                // ident lookup in LoadProjectData. For ERR_PROFOLDER no name is
                                // shown.
                                string[] nameidents = nameIdent.Split(Conversions.ToChar(Serializer.Delimiter));
                                frm.nameIdent = "";
                                if (nameidents.Length > 1 & ret != ERR_PROFOLDER)
                                {
                                    // A part that starts with "<" is shown raw without its angle
                                    // brackets, after the localized text of part 1. For example,
                                    // parts "x", "Line" and "<Foo>" display GetText("Line")
                                    // followed by " Foo". Otherwise every part from index 1 on is
                                    // localized.
                                    if (nameidents[2].StartsWith("<"))
                                    {
                                        frm.nameIdent += this.GetText(nameidents[1]) + " ";
                                        // <>を除いた名称で表示
                                        frm.nameIdent += nameidents[2].TrimStart('<').TrimEnd('>');
                                    }
                                    else
                                    {
                                        for (int j = 1; j < nameidents.Length; j++)
                                            frm.nameIdent += this.GetText(nameidents[j]) + " ";
                                    }
                                }

                                // OK moves on to the next data folder, and any other answer ends
                                // the load with -1.
                                if (frm.ShowDialog() != DialogResult.OK)
                                    return -1;
                            }
                        }
                    }
                }

                return 0;
            }
            catch (Exception)
            {
                MessageDialog.Show(GetText("ReadError1") + "\r\n" + GetText("ReadError2"), GetText("MsgboxErrorTitle"));
                return -1;
            }
        }

        /// <summary>
        /// Returns ERR_PROFOLDER when the folder is missing. It returns 0 when there is nothing to
        /// load: no DataSetting.ini, a CPY_MODE other than "1", skipped scene-group storage, or a
        /// WinCE line from 1 to 7. -1 means a bad line number or file entry. Other codes come from
        /// the copy routines or loadSceneData.dlgResult.
        /// </summary>
        public int LoadProjectData(int dataNo, ref string nameIdent)
        {
            // loadPath の指定データフォルダに対する

            int retnum = 0;
            string loadDataFolderName;
            loadDataFolderName = fldReadFileName.FolderName + FLD_DATA + dataNo;
            if (IsExistDirectory(loadDataFolderName) == 0)
                return ERR_PROFOLDER;
            string dataSettingIniFile = loadDataFolderName + @"\DataSetting.ini";
            if (IsExistFile(dataSettingIniFile) == 0)
                return 0;
            string copyModeFlag;
            copyModeFlag = GetIniValue(dataSettingIniFile, PRARAMETER, CPY_MODE);
            if (Operators.CompareString(copyModeFlag, "1", false) != 0)
                return 0;
            string dataIdent;
            dataIdent = GetIniValue(dataSettingIniFile, PRARAMETER, DATASET_NAMEIDENT);
            if (Strings.InStr(dataIdent, ID_CONFIG, CompareMethod.Binary) > 0)
            {
                if (IsSkipSceneGroupStorage())
                    return 0;
            }

            // 行判定
            int lineNo;
            // nameIdent is set before the remaining checks, so the caller's error form can name
            // the data for every later failure.
            nameIdent = dataIdent;
            lineNo = GetLineNo(dataIdent);
            if (lineNo < 0)
                return -1;
            // The non-short-circuit & evaluates all three operands, so IsWINCE is called for every
            // folder.
            if (this.IsWINCE() & lineNo >= 1 & lineNo <= 7)
            {
                return 0;
            }

            // Scene settings are reset only when the line changes, so consecutive folders of the
            // same line share one loadSceneData state.
            if (loadSceneData.currentLineNo != lineNo)
            {
                loadSceneData.currentLineNo = lineNo;
                loadSceneData.initalSceneSetting();
            }

            string desiFldName, copyFile, destPath, srcFolderSCG;
            // データ項目を１つずつコピーする
            desiFldName = GetIniValue(dataSettingIniFile, PRARAMETER, DEST_DIR);
            string copyFileList = GetIniValue(dataSettingIniFile, PRARAMETER, DEL_FILE);
            foreach (var files in copyFileList.Split(':'))
            {
                copyFile = files;
                // An entry that leaves the data folder fails the whole folder with -1, and entries
                // copied before it stay in place.
                if (!IsRelativeInsideFolder(copyFile))
                    return -1;
                // When scene-group data arrives before any Configuration has been loaded, default
                // configuration data is loaded first. A dlgResult of 3 or -6 is returned
                // unchanged, and 3 makes LoadProjectFile stop.
                if (dataIdent.EndsWith(ID_SCENEGROUP) & !loadSceneData.isSelect)
                {
                    // Configuration 以外でSceneGroupが出てきた場合Configurationを読み込む
                    loadSceneData.GetDefaultConfigData(false);
                    if (loadSceneData.dlgResult == 3 | loadSceneData.dlgResult == -6)
                        return loadSceneData.dlgResult;
                }

                if (dataIdent.EndsWith(ID_SCENEGROUP))
                {
                    // When isDataSkip is set, scene-group entries are passed over and the folder
                    // still returns 0.
                    if (!loadSceneData.isDataSkip)
                    {
                        // SCG設定スキップフラグがfalseの時のみ
                        retnum = loadSceneData.CopySceneGropData(copyFile, loadDataFolderName, dataIdent);
                        if (retnum != 0)
                            return retnum;
                        // SceneGroup
                    }
                }
                else
                {
                    // SceneGroup以外
                    DATAINFO pData = new DATAINFO();
                    pData.NameIdent = dataIdent;
                    pData.DestinationDirectory = desiFldName;
                    destPath = "";
                    srcFolderSCG = "";
                    // Only destPath is used here. -4 and -6 stop the load, 1 skips the entry
                    // silently, and any other value goes on to the copy.
                    retnum = GetFilePath(pData, ref destPath, ref srcFolderSCG);
                    if (retnum == -4 | retnum == -6)
                        return retnum;
                    if (retnum != 1)
                    {
                        retnum = CopySettingData(copyFile, destPath, dataIdent, loadDataFolderName);
                        // After a Configuration is copied successfully, isSelect is set so later
                        // scene-group folders skip the default fallback. The configuration is then
                        // re-read from the setting folder for the line, or defaults are used when
                        // that file is absent.
                        if (Strings.InStr(dataIdent, ID_CONFIG, CompareMethod.Binary) > 0 & retnum == 0)
                        {
                            loadSceneData.isSelect = true;

                            // Configurationデータ読込
                            string configuration;
                            configuration = GetDefaultSettingPath(lineNo);
                            configuration += @"\LORLANIA-Configuration.ini";

                            // -- Configuration無い系は、デフォルト値を使用
                            if (IsExistFile(configuration) == 0)
                            {
                                // -- Configuration無い系
                                loadSceneData.GetDefaultConfigData(true);
                            }
                            else
                            {
                                loadSceneData.GetConfigData(configuration);
                                if (loadSceneData.dlgResult == 3 | loadSceneData.dlgResult == -6)
                                    return loadSceneData.dlgResult;
                            }
                        }

                        if (retnum != 0)
                            return retnum;
                        // SCG or SCG以外
                    }
                }
            }

            return 0;
        }

        /// <summary>
        /// On WinCE the CE file path is used as it is. Otherwise the path is a SettingData folder
        /// beside it, with the line number appended unless the line is 0. Example: lineNo 2 gives
        /// "&lt;ce path&gt;\..\.\SettingData2", because Path.Combine keeps the ".." and "."
        /// segments.
        /// </summary>
        private string GetDefaultSettingPath(int lineNo)
        {
            string loadFolderName = "";
            if (this.IsWINCE())
            {
                loadFolderName = GetFzPath(FzPathKind.FzCeFilePath);
            }
            else
            {
                string rootFolderName = Path.Combine(GetFzPath(FzPathKind.FzCeFilePath), @"..\");
                rootFolderName = Path.Combine(rootFolderName, @".\SettingData");
                if (lineNo != 0)
                {
                    loadFolderName = rootFolderName + lineNo.ToString();
                }
                else
                {
                    loadFolderName = rootFolderName;
                }
            }

            return loadFolderName;
           
        }

        /// <summary>
        /// Returns the result of CopySettingDataMain unchanged, with 0 meaning the entry was
        /// copied.
        /// </summary>
        public static int CopySettingData(string copyFile, string destPath, string nameIdent, string loadPath)
        {
            int ret = 0;

            ret = CopySettingDataMain(copyFile, destPath, nameIdent, loadPath);
            return ret;
        }
    }

#endregion
}
