Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Text output on a device context, as the RichTextEditor paints: SetFont and SetColor choose the font and text colour of a
''' device context, DrawText writes at a point (on backColor where one is given), ReleaseFont ends a SetFont.
''' Under Mono a device context is the graphics object that handed it out (Graphics.GetHdc): the text is drawn on that object
''' while its device context is given back, which is handed out again after. Elsewhere it is a GDI device context.
''' </summary>
Friend NotInheritable Class TextRenderer

    Private Class DcState
        Public Graphics As Graphics
        Public Font As Font
        Public Color As Color = Color.Black
        Public Fonts As Integer
    End Class

    Private Shared ReadOnly s_onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private Shared ReadOnly s_states As New Dictionary(Of IntPtr, DcState)
    Private Shared ReadOnly s_fonts As New Dictionary(Of IntPtr, IntPtr)
    Private Shared s_lastFont As Integer

    <DllImport("gdiplus.dll")>
    Private Shared Function GdipGetDC(ByVal graphics As IntPtr, ByRef hdc As IntPtr) As Integer
    End Function

    <DllImport("gdiplus.dll")>
    Private Shared Function GdipReleaseDC(ByVal graphics As IntPtr, ByVal hdc As IntPtr) As Integer
    End Function

    Public Shared Function MeasureText(ByVal text As String, ByVal font As Font) As Size
        Return System.Windows.Forms.TextRenderer.MeasureText(text, font)
    End Function

    ''' <summary>Chooses font for dc; the handle returned ends the choice (ReleaseFont).</summary>
    Public Shared Function SetFont(ByVal dc As IntPtr, ByVal font As Font) As IntPtr
        Dim state As DcState = GetState(dc)
        state.Font = font
        state.Fonts += 1
        s_lastFont += 1
        Dim handle As New IntPtr(s_lastFont)
        s_fonts.Add(handle, dc)
        Return handle
    End Function

    Public Shared Sub SetColor(ByVal dc As IntPtr, ByVal color As Color)
        GetState(dc).Color = color
    End Sub

    Public Shared Sub ReleaseFont(ByVal font As IntPtr)
        Dim dc As IntPtr
        If Not s_fonts.TryGetValue(font, dc) Then Return
        s_fonts.Remove(font)
        Dim state As DcState = s_states(dc)
        state.Fonts -= 1
        ' A device context no font is chosen for any more is forgotten (under Mono only where many are kept: its colour stays
        ' for the next SetFont on it, as a device context keeps its colour).
        If state.Fonts = 0 AndAlso (Not s_onMono OrElse s_states.Count > 16) Then
            s_states.Remove(dc)
            If Not s_onMono Then state.Graphics.Dispose()
        End If
    End Sub

    Public Shared Sub DrawText(ByVal dc As IntPtr, ByVal text As String, ByVal pt As Point, ByVal backColor As Color)
        Draw(dc, text, pt, backColor)
    End Sub

    Public Shared Sub DrawText(ByVal dc As IntPtr, ByVal text As String, ByVal pt As Point)
        Draw(dc, text, pt, Color.Empty)
    End Sub

    Private Shared Sub Draw(ByVal dc As IntPtr, ByVal text As String, ByVal pt As Point, ByVal backColor As Color)
        Dim state As DcState = GetState(dc)
        Dim font As Font = If(state.Font, Control.DefaultFont)
        If s_onMono Then GdipReleaseDC(dc, dc)
        Try
            If Not backColor.IsEmpty Then
                Dim size As SizeF = state.Graphics.MeasureString(text, font, pt, StringFormat.GenericTypographic)
                Using brush As New SolidBrush(backColor)
                    state.Graphics.FillRectangle(brush, pt.X, pt.Y, size.Width, Math.Max(size.Height, font.Height))
                End Using
            End If
            Using brush As New SolidBrush(state.Color)
                state.Graphics.DrawString(text, font, brush, pt, StringFormat.GenericTypographic)
            End Using
        Finally
            If s_onMono Then GdipGetDC(dc, Nothing)
        End Try
    End Sub

    Private Shared Function GetState(ByVal dc As IntPtr) As DcState
        Dim state As DcState = Nothing
        If Not s_states.TryGetValue(dc, state) Then
            state = New DcState With {.Graphics = OpenGraphics(dc)}
            s_states.Add(dc, state)
        End If
        Return state
    End Function

    ''' <summary>Graphics that draws on dc. Under Mono it wraps the graphics object dc is, without owning it.</summary>
    Private Shared Function OpenGraphics(ByVal dc As IntPtr) As Graphics
        If Not s_onMono Then Return Graphics.FromHdc(dc)
        Dim ctor As ConstructorInfo = GetType(Graphics).GetConstructor(BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {GetType(IntPtr)}, Nothing)
        Dim g As Graphics = DirectCast(ctor.Invoke(New Object() {dc}), Graphics)
        GC.SuppressFinalize(g)
        Return g
    End Function
End Class
