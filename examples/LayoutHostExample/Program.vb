Imports System.Reflection
Imports System.Windows.Forms
Imports FZ_PanDA

' The layout host's part: "LayoutHostExample <assembly> <namespace.class> [settingData]" loads the class from bin/<assembly>.dll.
' A tile (FZ_PanDA_MDIBase) is placed in the host window with settingData, else its class's DefaultSetting; the tool
' buttons raise the controller's events and open the tile's setting dialog, after which the new SettingData is printed.
' Any other form of the assembly is shown as a dialog of the host.
Module Program
    Sub Main(ByVal args() As String)
        Dim asm As Assembly = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, args(0) & ".dll"))
        Dim instance As Object = Activator.CreateInstance(asm.GetType(args(1), True))
        Dim tile As FZ_PanDA_MDIBase = TryCast(instance, FZ_PanDA_MDIBase)
        If tile Is Nothing Then
            MainWindow.FJ_ShowDialog(CType(instance, Form))
            Return
        End If

        Dim host As New Form With {.Text = "Layout host: " & args(1), .ClientSize = New Drawing.Size(800, 500)}
        Dim tools As New ToolStrip()
        Dim optionEvent As New ToolStripTextBox With {.Text = "224,10000", .ToolTipText = "eventNo,parameter"}
        tools.Items.Add("MeasureInit", Nothing, Sub() tile.MeasureInitProc())
        tools.Items.Add("MeasureDisp", Nothing, Sub() tile.MeasureDispProc())
        tools.Items.Add("SceneChange", Nothing, Sub() tile.SceneChangeProc(False))
        tools.Items.Add(optionEvent)
        tools.Items.Add("OptionEvent", Nothing, Sub()
                                                    Dim e() As String = optionEvent.Text.Split(","c)
                                                    tile.OptionEventProc(CInt(e(0)), CInt(e(1)))
                                                End Sub)
        tools.Items.Add("Setting", Nothing, Sub()
                                                If tile.ShowSetting() = DialogResult.OK Then Console.WriteLine("SettingData=" & tile.SettingData)
                                            End Sub)
        host.Controls.Add(tools)

        tile.SettingData = If(args.Length > 2, args(2), DefaultSetting(tile.GetType()))
        tile.TopLevel = False
        tile.FormBorderStyle = FormBorderStyle.None
        tile.Location = New Drawing.Point(20, 40)
        host.Controls.Add(tile)
        tile.Show()
        tile.LayoutChangeProc()
        tile.SceneChangeProc(True)
        Application.Run(host)
    End Sub

    ''' <summary>The shared DefaultSetting of the tile's class or of its nearest base class that has one.</summary>
    Private Function DefaultSetting(ByVal tileType As Type) As String
        Do While tileType IsNot Nothing
            Dim p As PropertyInfo = tileType.GetProperty("DefaultSetting", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return CStr(p.GetValue(Nothing, Nothing))
            tileType = tileType.BaseType
        Loop
        Return ""
    End Function
End Module
