using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_SettingManager
{
  /// <summary>
  /// The error of one data set of a load (type: the result of LoadProjectData): OK goes on with the next set, Cancel stops
  /// the load. The message is the text "LoadError&lt;n&gt;" of the program's text data for type -n.
  /// </summary>
  public class ReadErrorForm : FZ_FormBase.FZ_FormBase
  {
    public int type;
    public string driverNameForErr = "";
    public string nameIdent = "";
    private Label lblMessage = new Label();

    public ReadErrorForm()
    {
      FormBorderStyle = FormBorderStyle.FixedDialog;
      StartPosition = FormStartPosition.CenterParent;
      ShowInTaskbar = false;
      ClientSize = new Size(400, 130);
      lblMessage.SetBounds(10, 10, 380, 70);
      Button btnOK = new Button() { Text = "OK", DialogResult = DialogResult.OK };
      Button btnCancel = new Button() { Text = "Cancel", DialogResult = DialogResult.Cancel };
      btnOK.SetBounds(230, 90, 75, 28);
      btnCancel.SetBounds(315, 90, 75, 28);
      Controls.AddRange(new Control[] { lblMessage, btnOK, btnCancel });
      AcceptButton = btnOK;
      CancelButton = btnCancel;
    }

    protected override void OnLoad(EventArgs e)
    {
      OpenTextData("FZ_SettingManager");
      Text = GetText("MsgboxErrorTitle");
      lblMessage.Text = GetText("LoadError" + Math.Abs(type).ToString()) + "\r\n" + nameIdent + "\r\n" + driverNameForErr;
      CloseTextData();
      base.OnLoad(e);
    }
  }
}
