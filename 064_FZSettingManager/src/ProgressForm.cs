using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_SettingManager
{
  /// <summary>The progress of a save (mode 1) or a load (mode 2), one step a data set.</summary>
  public class ProgressForm : Form
  {
    public ProgressBar prgProgress = new ProgressBar();
    public int mode;

    public ProgressForm()
    {
      FormBorderStyle = FormBorderStyle.FixedDialog;
      ControlBox = false;
      ShowInTaskbar = false;
      StartPosition = FormStartPosition.CenterParent;
      ClientSize = new Size(400, 40);
      prgProgress.SetBounds(10, 10, 380, 20);
      Controls.Add(prgProgress);
    }

    protected override void OnShown(EventArgs e)
    {
      Text = mode == 1 ? "Saving" : "Loading";
      base.OnShown(e);
    }

    /// <summary>Shows the step just made.</summary>
    public void ProgressMove()
    {
      prgProgress.Update();
    }
  }
}
