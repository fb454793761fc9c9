<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class UCViewer
    Inherits System.Windows.Forms.UserControl
    Friend WithEvents pnlComment As System.Windows.Forms.Panel
    Friend WithEvents lblComment As FZ_CustomControl.LabelEx
    Friend WithEvents srnFile As System.Windows.Forms.PictureBox
    Friend WithEvents lblNoFile As FZ_CustomControl.LabelEx
    Friend WithEvents lblFileInfo As FZ_CustomControl.LabelEx
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnFinish As FZ_CustomControl.ImageButton
End Class
