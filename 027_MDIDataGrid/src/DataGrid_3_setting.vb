' Provides a third empty subclass of DataGrid_setting that inherits every member and overrides
' nothing, so its behaviour matches the base.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Xml.Serialization
Imports FZ_PanDA
Imports FZ_FormBaseXP
Imports FZ_PanDAFormXP
Imports FZ_CustomControlXP

Public Class DataGrid_3_setting
    Inherits DataGrid_setting

End Class
