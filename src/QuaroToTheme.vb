Namespace WindowsApplication1

'The QuaroTo theme: what its five controls share, a palette (Customization) and the drawing of it.
Public MustInherit Class QuaroToThemeControl
    Inherits Control

    ''' <summary>
    ''' Filled only by Customization and empty until then. Each OnPaint override reads fixed
    ''' indices, up to 5 for the button and the check box, so a palette with enough colours must be
    ''' set before the control paints.
    ''' </summary>
    Protected Colors As Color() = {}
    ''' <summary>
    ''' Hot is true between mouse enter and leave, and Down between mouse down and up. Subclasses
    ''' read both in OnPaint to pick their colours.
    ''' </summary>
    Protected Hot, Down As Boolean
    Private _customization As String
    Private _transparent As Boolean

    Public Sub New()
        ' UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer make OnPaint draw every pixel
        ' into an off-screen buffer. ResizeRedraw repaints on each resize because every drawing
        ' depends on Width and Height. SupportsTransparentBackColor lets Transparent assign
        ' Color.Transparent, which BackColor would otherwise reject with an ArgumentException.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    'The palette: base64 of four bytes a colour, as Color.ToArgb gives them.
    Public Property Customization As String
        Get
            Return _customization
        End Get
        Set(ByVal value As String)
            ' Bad base64 throws a FormatException here, before anything changes, so Colors and
            ' _customization keep their old values.
            Dim data As Byte() = Convert.FromBase64String(value)
            ' Integer division drops any 1 to 3 trailing bytes. For example, 14 bytes give 14 \ 4
            ' - 1 = 2, an array of three colours from bytes 0 to 11. No bytes give an upper bound
            ' of -1, which is an empty array.
            Colors = New Color(data.Length \ 4 - 1) {}
            For i As Integer = 0 To Colors.Length - 1
                ' ToInt32 reads the four bytes at i * 4 in the machine's byte order, and FromArgb
                ' takes the result as alpha, red, green, blue from the high byte down.
                Colors(i) = Color.FromArgb(BitConverter.ToInt32(data, i * 4))
            Next
            _customization = value
            Invalidate()
        End Set
    End Property

    Public Property Image As Image
    ''' <summary>
    ''' When set, DrawBox squares every corner, and the container skips clearing to TransparencyKey.
    ''' </summary>
    Public Property NoRounding As Boolean

    'A transparent control shows its parent where it draws no box.
    Public Property Transparent As Boolean
        Get
            Return _transparent
        End Get
        Set(ByVal value As Boolean)
            _transparent = value
            ' Setting False leaves BackColor as it was.
            If value Then BackColor = Color.Transparent
        End Set
    End Property

    'Fills r with a gradient from top to bottom and outlines it, its corners rounded unless NoRounding.
    Protected Sub DrawBox(ByVal g As Graphics, ByVal r As Rectangle, ByVal top As Color, ByVal bottom As Color, ByVal border As Color, Optional ByVal rounded As Boolean = True)
        ' A gradient brush cannot be built on an empty rectangle. This guard also covers a control
        ' whose Width - 1 or Height - 1 comes to zero or less.
        If r.Width <= 0 OrElse r.Height <= 0 Then Return
        ' At an angle of 90 degrees the gradient runs downward, from top to bottom.
        Using path As New GraphicsPath(), fill As New LinearGradientBrush(r, top, bottom, 90.0F), pen As New Pen(border)
            If NoRounding OrElse Not rounded Then
                path.AddRectangle(r)
            Else
                ' Each corner is a quarter of a 6x6 ellipse, a radius of 3, added clockwise from
                ' the top-left. The path joins consecutive arcs with straight sides, and
                ' CloseFigure adds the left one.
                path.AddArc(r.X, r.Y, 6, 6, 180, 90)
                path.AddArc(r.Right - 6, r.Y, 6, 6, 270, 90)
                path.AddArc(r.Right - 6, r.Bottom - 6, 6, 6, 0, 90)
                path.AddArc(r.X, r.Bottom - 6, 6, 6, 90, 90)
                path.CloseFigure()
            End If
            ' Filling before outlining puts the border over the edge of the gradient.
            g.FillPath(fill, path)
            g.DrawPath(pen, path)
        End Using
    End Sub

    'Draws the Image, if any, at the left of r and the text beside it.
    Protected Sub DrawLabel(ByVal g As Graphics, ByVal r As Rectangle, ByVal text As String, ByVal color As Color, ByVal flags As TextFormatFlags)
        If Image IsNot Nothing Then
            ' The image is scaled to 16x16 and centred vertically; in a row 24 pixels high it sits
            ' at r.Y + 4. The text then starts 20 pixels further right, and only this local copy
            ' of r changes.
            g.DrawImage(Image, r.X, r.Y + (r.Height - 16) \ 2, 16, 16)
            r = New Rectangle(r.X + 20, r.Y, r.Width - 20, r.Height)
        End If
        ' VerticalCenter is always added, so callers choose only the horizontal alignment.
        TextRenderer.DrawText(g, text, Font, r, color, flags Or TextFormatFlags.VerticalCenter)
    End Sub

    ''' <summary>
    ''' Each mouse handler sets its flag and invalidates before calling the base, so subscribers to
    ''' the event already see the new state.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        Hot = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        Hot = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Down = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        Down = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub
End Class

'Docked in a borderless form: draws its frame and title bar, moves and resizes it.
Public Class QuaroToThemeContainer
    Inherits QuaroToThemeControl

    Public Enum RoundingType
        None
        Rounded
    End Enum

    ''' <summary>
    ''' Bar is the title bar height: a press above it moves the form, and the title is drawn in it.
    ''' Edge is the width of the band along each side where a press resizes.
    ''' </summary>
    Private Const Bar As Integer = 24, Edge As Integer = 6
    ''' <summary>
    ''' dragging is set on a left-button press and cleared on release. dragSides 0 with dragging
    ''' True means a move. dragFrom and dragBounds hold the press point on screen and the form's
    ''' bounds at that moment, and every move recomputes from them.
    ''' </summary>
    Private dragging As Boolean
    Private dragSides As Integer
    Private dragFrom As Point
    Private dragBounds As Rectangle

    ''' <summary>
    ''' These reach the form only in OnParentChanged.
    ''' </summary>
    Public Property BorderStyle As FormBorderStyle
    Public Property StartPosition As FormStartPosition
    Public Property TransparencyKey As Color
    Public Property Movable As Boolean
    Public Property Sizable As Boolean
    Public Property SmartBounds As Boolean
    Public Property Rounding As RoundingType

    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        ' A parent that is not a Form gets nothing copied and no SizeChanged handler.
        Dim form As Form = TryCast(Parent, Form)
        If form Is Nothing Then Return
        form.FormBorderStyle = BorderStyle
        form.StartPosition = StartPosition
        form.TransparencyKey = TransparencyKey
        ' From here FitForm runs on each size change of the form.
        AddHandler form.SizeChanged, AddressOf FitForm
    End Sub

    'Filling the shown form at every size (Mono's layout doesn't size an AutoSize form's docked child);
    'with SmartBounds, a maximized form keeps to the working area of the screen it is on.
    Private Sub FitForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As Form = DirectCast(sender, Form)
        ' The resize happens only when the container is docked to fill and the form already has a
        ' handle.
        If Dock = DockStyle.Fill AndAlso form.IsHandleCreated Then Size = form.ClientSize
        Dim area As Rectangle = Screen.FromControl(form).WorkingArea
        ' Setting Bounds raises SizeChanged and so re-enters FitForm. The inequality test ends
        ' that loop once the bounds equal the working area.
        If SmartBounds AndAlso form.WindowState = FormWindowState.Maximized AndAlso form.Bounds <> area Then form.Bounds = area
    End Sub

    'The form's edges at p that a drag resizes: 1 left, 2 top, 4 right, 8 bottom.
    Private Function EdgesAt(ByVal p As Point) As Integer
        ' A maximized or minimized form, or one that is not Sizable, has no resizable edges.
        If Not Sizable OrElse FindForm().WindowState <> FormWindowState.Normal Then Return 0
        ' The bits combine at corners. On a 300x200 control, (2, 2) gives 1 Or 2 = 3, the
        ' top-left, and (297, 198) gives 4 Or 8 = 12, the bottom-right.
        Return If(p.X < Edge, 1, 0) Or If(p.Y < Edge, 2, 0) Or If(p.X >= Width - Edge, 4, 0) Or If(p.Y >= Height - Edge, 8, 0)
    End Function

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button <> MouseButtons.Left Then Return
        dragSides = EdgesAt(e.Location)
        ' A press on an edge, or with Movable a press in the title bar of a normal-state form,
        ' starts a drag. Any other press leaves dragging False, so moves then only change the
        ' cursor.
        dragging = dragSides <> 0 OrElse (Movable AndAlso e.Y < Bar AndAlso FindForm().WindowState = FormWindowState.Normal)
        ' Screen coordinates are used because the form moves under the pointer, which shifts
        ' client coordinates during the drag.
        dragFrom = PointToScreen(e.Location)
        dragBounds = FindForm().Bounds
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        dragging = False
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim form As Form = FindForm()
        If Not dragging Then
            Select Case EdgesAt(e.Location)
                Case 0 : Cursor = Cursors.Default
                Case 1, 4 : Cursor = Cursors.SizeWE
                Case 2, 8 : Cursor = Cursors.SizeNS
                ' 3 and 12 share the NW-SE diagonal. Case Else takes 6 and 9, and any other mix
                ' that a control narrower than two edge bands produces.
                Case 3, 12 : Cursor = Cursors.SizeNWSE
                Case Else : Cursor = Cursors.SizeNESW
            End Select
            Return
        End If
        Dim p As Point = PointToScreen(e.Location)
        ' The offset is measured from the press point and applied to the bounds at press time, so
        ' it does not accumulate over moves.
        Dim dx As Integer = p.X - dragFrom.X, dy As Integer = p.Y - dragFrom.Y
        Dim r As Rectangle = dragBounds
        If dragSides = 0 Then
            r.Offset(dx, dy)
        Else
            Dim minW As Integer = form.MinimumSize.Width, minH As Integer = form.MinimumSize.Height
            ' dx is clamped so the width cannot drop below the minimum, and X moves by the same
            ' amount so the right edge stays fixed. For example, with width 300 and minimum 200, a
            ' drag of 150 to the right gives dx = 100, X + 100 and width 200.
            If (dragSides And 1) <> 0 Then dx = Math.Min(dx, r.Width - minW) : r.X += dx : r.Width -= dx
            If (dragSides And 2) <> 0 Then dy = Math.Min(dy, r.Height - minH) : r.Y += dy : r.Height -= dy
            ' Right and bottom edges change only the size. A width of 300 dragged 150 to the left
            ' gives Max(200, 150) = 200.
            If (dragSides And 4) <> 0 Then r.Width = Math.Max(minW, r.Width + dx)
            If (dragSides And 8) <> 0 Then r.Height = Math.Max(minH, r.Height + dy)
        End If
        ' Assigning Bounds once moves and resizes the form together.
        form.Bounds = r
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim rounded As Boolean = Rounding <> RoundingType.None
        ' Clearing to the key colour leaves the corners outside the arcs in it, and the form,
        ' which got the same TransparencyKey in OnParentChanged, shows them as see-through.
        If rounded AndAlso Not NoRounding Then e.Graphics.Clear(TransparencyKey)
        ' Width - 1 and Height - 1 keep the pen's right and bottom lines inside the control.
        DrawBox(e.Graphics, New Rectangle(0, 0, Width - 1, Height - 1), Colors(0), Colors(0), Colors(4), rounded)
        ' The title bar sits 1 pixel inside the frame and is always square.
        DrawBox(e.Graphics, New Rectangle(1, 1, Width - 3, Bar - 1), Colors(1), Colors(2), Colors(3), False)
        ' Inside a parent, the title shown is the parent's text, such as the form's caption.
        DrawLabel(e.Graphics, New Rectangle(6, 0, Width - 12, Bar), If(Parent Is Nothing, Text, Parent.Text), ForeColor, TextFormatFlags.Left)
    End Sub
End Class

'Minimize, maximize/restore and close buttons, from left to right, acting on the control's own form.
Public Class QuaroToControlBox
    Inherits QuaroToThemeControl

    'How many buttons, counted from the right: close, maximize/restore, minimize.
    Protected Overridable ReadOnly Property ButtonCount As Integer
        Get
            ' Subclasses return fewer buttons, which keeps only the rightmost of them.
            Return 3
        End Get
    End Property

    '0 close, 1 maximize/restore, 2 minimize.
    Private Function ButtonAt(ByVal x As Integer) As Integer
        ' The left-to-right slot is reversed so that 0 is the rightmost. For example, at width 60:
        ' x = 5 gives slot 0 and returns 2, x = 30 returns 1, and x = 59 returns 0. The clamp
        ' sends x values outside the control to the end slots.
        Return ButtonCount - 1 - Math.Max(0, Math.Min(ButtonCount - 1, x * ButtonCount \ Width))
    End Function

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button <> MouseButtons.Left Then Return
        Dim form As Form = FindForm()
        Select Case ButtonAt(e.X)
            Case 0 : form.Close()
            Case 1 : form.WindowState = If(form.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
            Case 2 : form.WindowState = FormWindowState.Minimized
        End Select
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Repainting on every move lets the highlight follow the pointer from button to button.
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' Integer division can leave up to ButtonCount - 1 pixels unpainted on the right, although
        ' ButtonAt divides the full width.
        Dim w As Integer = Width \ ButtonCount
        ' OnPaint has no mouse arguments, so the pointer is read directly. The value -1 matches no
        ' button.
        Dim hot As Integer = If(Me.Hot, ButtonAt(PointToClient(MousePosition).X), -1)
        For b As Integer = 0 To ButtonCount - 1
            ' b counts from the right, and w - 1 leaves a 1 pixel gap between buttons.
            Dim r As New Rectangle((ButtonCount - 1 - b) * w, 0, w - 1, Height - 1)
            Dim face As Color = If(b = hot, Colors(3), Colors(1))
            DrawBox(g, r, face, face, Colors(2))
            ' The centre of each button anchors its glyph: a cross for close, a square for
            ' maximize, a bar for minimize.
            Dim cx As Integer = r.X + r.Width \ 2, cy As Integer = r.Height \ 2
            Using pen As New Pen(Colors(0), 2)
                Select Case b
                    Case 0
                        g.DrawLine(pen, cx - 3, cy - 3, cx + 3, cy + 3)
                        g.DrawLine(pen, cx - 3, cy + 3, cx + 3, cy - 3)
                    Case 1 : g.DrawRectangle(pen, cx - 4, cy - 3, 8, 6)
                    Case 2 : g.DrawLine(pen, cx - 4, cy + 3, cx + 4, cy + 3)
                End Select
            End Using
        Next
    End Sub
End Class

'A single close button that closes the control's own window.
Public Class QuaroToCloseControlBox
    Inherits QuaroToControlBox

    ''' <summary>
    ''' With one slot, ButtonAt returns 0 at any x, so every left click closes.
    ''' </summary>
    Protected Overrides ReadOnly Property ButtonCount As Integer
        Get
            Return 1
        End Get
    End Property
End Class

'A flat button with hover and pressed looks; a click raises Click.
Public Class QuaroToButton
    Inherits QuaroToThemeControl

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        ' Down is tested before Hot so a pressed button keeps its pressed look while hovered. The
        ' pressed gradient reverses the idle one.
        If Down Then
            DrawBox(e.Graphics, r, Colors(1), Colors(0), Colors(3))
        ElseIf Hot Then
            DrawBox(e.Graphics, r, Colors(5), Colors(2), Colors(3))
        Else
            DrawBox(e.Graphics, r, Colors(0), Colors(1), Colors(3))
        End If
        DrawLabel(e.Graphics, r, Text, Colors(4), TextFormatFlags.HorizontalCenter)
    End Sub
End Class

'A box with its Text; a click toggles Checked while Enabled, and every change raises CheckedChanged.
Public Class QuaroToCheckBox
    Inherits QuaroToThemeControl

    Private _checked As Boolean
    Public Event CheckedChanged(ByVal sender As Object)

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            ' Assigning the current value is a no-op and raises no event.
            If value = _checked Then Return
            _checked = value
            Invalidate()
            RaiseEvent CheckedChanged(Me)
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        ' The toggle runs before the base call, so Click handlers already see the new Checked.
        ' While disabled, nothing changes.
        If Enabled Then Checked = Not Checked
        MyBase.OnClick(e)
    End Sub

    ''' <summary>
    ''' OnPaint picks its colours by Enabled, so a change must repaint.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        Invalidate()
        MyBase.OnEnabledChanged(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' The 12x12 box is centred vertically; a height of 17 puts it at y = 2.
        Dim box As New Rectangle(0, (Height - 13) \ 2, 12, 12)
        Dim ink As Color = If(Enabled, Colors(0), Colors(4))
        If Enabled Then
            DrawBox(g, box, If(Hot, Colors(5), Colors(1)), Colors(2), Colors(4))
        Else
            DrawBox(g, box, Colors(3), Colors(3), Colors(4))
        End If
        If Checked Then
            Using pen As New Pen(ink, 2)
                g.DrawLines(pen, {New Point(box.X + 3, box.Y + 6), New Point(box.X + 5, box.Y + 9), New Point(box.X + 9, box.Y + 3)})
            End Using
        End If
        ' The label starts 5 pixels past the box.
        DrawLabel(g, New Rectangle(17, 0, Width - 17, Height), Text, ink, TextFormatFlags.Left)
    End Sub
End Class

End Namespace
