' Draws a WinForms Button entirely by itself. OnPaint picks one of four background renderers from
' the state field, then renderContent draws the image, the caption and an optional subtitle on
' top. The mouse, focus and enabled overrides update state and call Invalidate, so the next paint
' shows the change. Only OnEnabledChanged moves state into or out of Disabled, and the mouse
' handlers leave state alone while the control is disabled. Rounded outlines use a 2-pixel corner
' radius. SetText, SetAutoSizeText and SetAutoSizeMode share the same width adjustment, which is
' controlled by DoAutoSize and AutoSizeMode.
Imports System.Drawing.Imaging

''' --------------------------------------------------------------------------------------------------------------------
''' <summary>
''' A button drawn with rounded corners, a gradient highlight and an optional subtitle.
''' </summary>
''' --------------------------------------------------------------------------------------------------------------------
Partial Friend NotInheritable Class GradientButton
    Inherits Button

#Region " Private Variables "
    ' ====================================================================================================================
    ''' <summary>
    ''' The current state
    ''' </summary>
    ''' ====================================================================================================================
    Private state As ButtonState = ButtonState.Normal

    ' ====================================================================================================================
    ''' <summary>
    ''' The button's image, as a grey bitmap
    ''' </summary>
    ''' ====================================================================================================================
    Private disabledImage As Bitmap = Nothing

    ' ====================================================================================================================
    ''' <summary>
    ''' The subtitle drawn below the text.
    ''' </summary>
    ''' ====================================================================================================================
    Private m_Subtitle As String

    ' ====================================================================================================================
    ''' <summary>
    ''' The font to use for the subtitle.
    ''' </summary>
    ''' ====================================================================================================================
    Private m_SubtitleFont As Font

    ' ====================================================================================================================
    ''' <summary>
    ''' The color to use for the subtitle.
    ''' </summary>
    ''' ====================================================================================================================
    Private m_SubtitleColor As Color

    ' ====================================================================================================================
    ''' <summary>
    ''' Determines whether the control should autosize or not.
    ''' </summary>
    ''' ====================================================================================================================
    Private DoAutoSize As Boolean = True
#End Region

#Region " Constructor "
    ' ====================================================================================================================
    ''' <summary>
    ''' Initializes a new instance of the <see cref="GradientButton" /> class.
    ''' </summary>
    ''' ====================================================================================================================
    Public Sub New()
        MyBase.New()
        ' UserPaint with AllPaintingInWmPaint makes OnPaint responsible for every pixel.
        ' OptimizedDoubleBuffer avoids flicker between the background and content passes.
        ' ResizeRedraw is needed because every renderer lays out from ClientRectangle.
        ' SupportsTransparentBackColor must be set before the next line, because WinForms rejects
        ' a transparent BackColor without it.
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        ' A transparent BackColor lets OnPaintBackground show the parent behind the corners that
        ' the rounded outline leaves unpainted.
        Me.BackColor = System.Drawing.Color.Transparent
        ' The base AutoSize is switched off; width is managed instead by the sizing step in
        ' SetText, SetAutoSizeText and SetAutoSizeMode.
        MyBase.AutoSize = False
        ' The caption font is a bold 9-point font whose family name comes from StringTable; the
        ' subtitle font below uses the same family at regular weight.
        Font = New Font(StringTable.Lookup(421074483), 9.0F, FontStyle.Bold)
        ForeColor = Color.FromArgb(255, 50, 50, 50)
        ' The default subtitle also comes from StringTable. If it is empty, renderContent centres
        ' the caption and draws no subtitle.
        m_Subtitle = StringTable.Lookup(421074432)
        m_SubtitleFont = New Font(StringTable.Lookup(421074483), 9.0F)
        m_SubtitleColor = Color.FromArgb(&HFF, 96, 96, 96)
    End Sub
#End Region

#Region " Private Methods "
    ' ====================================================================================================================
    ''' <summary>
    ''' Creates a rounded rectangle graphics path.
    ''' </summary>
    ''' <param name="x">The x co-ordinate.</param>
    ''' <param name="y">The y co-ordinate.</param>
    ''' <param name="w">The width.</param>
    ''' <param name="h">The height.</param>
    ''' <param name="r">The radius.</param>
    ''' <returns>Graphics Path</returns>
    ''' ====================================================================================================================
    Private Function getRoundedRectPath(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal r As Single) As Drawing2D.GraphicsPath
        ' The path is traced clockwise, starting on the top edge, with a quarter arc of diameter
        ' 2r at each corner (270, 0, 90 and 180 degrees). Consecutive segments in one figure are
        ' joined automatically, and CloseFigure joins the last arc back to the start. Example:
        ' x=0, y=0, w=99, h=29, r=2 puts the top-right arc in the 4x4 box at (95,0). The caller
        ' owns the returned path and must dispose it, as every caller here does with Using.
        Dim gp As New Drawing2D.GraphicsPath()
        gp.AddLine(x + r, y, x + w - r * 2, y)
        gp.AddArc(x + w - r * 2, y, r * 2, r * 2, 270, 90)
        gp.AddLine(x + w, y + r, x + w, y + h - r * 2)
        gp.AddArc(x + w - r * 2, y + h - r * 2, r * 2, r * 2, 0, 90)
        gp.AddLine(x + w - r * 2, y + h, x + r, y + h)
        gp.AddArc(x, y + h - r * 2, r * 2, r * 2, 90, 90)
        gp.AddLine(x, y + h - r * 2, x, y + r)
        gp.AddArc(x, y, r * 2, r * 2, 180, 90)
        gp.CloseFigure()
        Return gp
    End Function

    ' ====================================================================================================================
    ''' <summary>
    ''' Renders a linear gradient.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' <param name="r">The rectangle to render.</param>
    ''' <param name="rounded">if set to <c>true</c> rectangles corners are rounded.</param>
    ''' ====================================================================================================================
    Private Sub renderLinearGradient(ByVal graphics As System.Drawing.Graphics, ByVal r As Rectangle, ByVal rounded As Boolean)
        ' Splits the area into a top band and a bottom band, each with its own vertical gradient,
        ' then draws an inner outline and an outer outline on top.
        Dim r1 As Rectangle
        Dim r2 As Rectangle
        If rounded Then
            ' For rounded output the fills start one pixel inside the top-left corner, so the
            ' rounded outer border drawn last is not covered.
            Dim ri As New Rectangle(r.X + 1, r.Y + 1, r.Width - 1, r.Height - 1)
            r1 = ri
            ' CInt rounds halves to even. Example for the square branch with height 29:
            ' CInt(14.5)=14, so the top band is 15 high and the bottom band, starting at y 15, is
            ' 14 high.
            r1.Height = r1.Height - CInt(r1.Height / 2)
            r2 = New Rectangle(r1.X, r1.Bottom, r1.Width, ri.Height - r1.Height)
        Else
            r1 = r
            r1.Height = r1.Height - CInt(r1.Height / 2)
            r2 = New Rectangle(r1.X, r1.Bottom, r1.Width, r.Height - r1.Height)
        End If
        ' Colours here are opaque RGB values. The top band blends from its first colour at its top
        ' edge to its second at its bottom edge.
        Using b1 As New Drawing2D.LinearGradientBrush(r1, Color.FromArgb(&HFF, &HF9, &HDA), Color.FromArgb(&HFF, &HEE, &HB1), Drawing2D.LinearGradientMode.Vertical)
            graphics.FillRectangle(b1, r1)
        End Using
        Using b2 As New Drawing2D.LinearGradientBrush(r2, Color.FromArgb(&HFF, &HD6, &H6B), Color.FromArgb(&HFF, &HE0, &H87), Drawing2D.LinearGradientMode.Vertical)
            graphics.FillRectangle(b2, r2)
        End Using
        ' The inner outline sits 1 pixel inside the edge and uses a gradient brush whose bounds
        ' are the bottom band r2.
        Using pipe As New Drawing2D.LinearGradientBrush(r2, Color.FromArgb(&HFF, &HFF, &HF9), Color.FromArgb(&HFF, &HF7, &HB9), Drawing2D.LinearGradientMode.Vertical)
            Using p As New Pen(pipe)
                If rounded Then
                    DrawRoundedRect(graphics, p, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2, 2)
                Else
                    graphics.DrawRectangle(p, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
                End If
            End Using
        End Using
        ' The outer border is drawn last, on the exact edge of r, so it lies over both fills and
        ' the inner outline.
        Using pipe As New Drawing2D.LinearGradientBrush(r2, Color.FromArgb(&HD8, &HCA, &H95), Color.FromArgb(&HD7, &HC9, &H94), Drawing2D.LinearGradientMode.Vertical)
            Using p As New Pen(pipe)
                If rounded Then
                    DrawRoundedRect(graphics, p, r.X, r.Y, r.Width, r.Height, 2)
                Else
                    graphics.DrawRectangle(p, r)
                End If
            End Using
        End Using
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Draws a rounded rentangle.
    ''' </summary>
    ''' <param name="graphics">The graphics context.</param>
    ''' <param name="p">The pen.</param>
    ''' <param name="x">The x co-ordinate.</param>
    ''' <param name="y">The y co-ordinate.</param>
    ''' <param name="w">The width.</param>
    ''' <param name="h">The height.</param>
    ''' <param name="r">The radius.</param>
    ''' ====================================================================================================================
    Private Sub DrawRoundedRect(ByVal graphics As System.Drawing.Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal r As Single)
        ' Builds the same geometry as getRoundedRectPath, but strokes the path with the given pen
        ' and disposes it here instead of returning it.
        Using gp As New Drawing2D.GraphicsPath()
            gp.AddLine(x + r, y, x + w - r * 2, y)
            gp.AddArc(x + w - r * 2, y, r * 2, r * 2, 270, 90)
            gp.AddLine(x + w, y + r, x + w, y + h - r * 2)
            gp.AddArc(x + w - r * 2, y + h - r * 2, r * 2, r * 2, 0, 90)
            gp.AddLine(x + w - r * 2, y + h, x + r, y + h)
            gp.AddArc(x, y + h - r * 2, r * 2, r * 2, 90, 90)
            gp.AddLine(x, y + h - r * 2, x, y + r)
            gp.AddArc(x, y, r * 2, r * 2, 180, 90)
            gp.CloseFigure()
            ' Anti-aliasing is turned on only for this stroke; afterwards the Graphics is left at
            ' Default for whatever draws next.
            graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            graphics.DrawPath(p, gp)
            graphics.SmoothingMode = Drawing2D.SmoothingMode.Default
        End Using
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Greys the specified bitmap.
    ''' </summary>
    ''' <param name="map">The bitmap to grey.</param>
    ''' <returns>Greyed bitmap</returns>
    ''' ====================================================================================================================
    Private Function GreyBitmap(ByVal map As Bitmap) As Bitmap
        ' Produces a new bitmap of the same size. The caller owns it; renderContent keeps it in
        ' disabledImage.
        Dim nmap As New Bitmap(map.Width, map.Height)

        Using g As Graphics = Graphics.FromImage(nmap)
            Dim attributes As ImageAttributes = Nothing
            Dim matrix As ColorMatrix = Nothing

            ' Each output channel takes 0.3 of red, 0.59 of green and 0.11 of blue, so R, G and B
            ' end up equal and the pixel turns grey. Alpha is multiplied by 0.4 to fade the image.
            ' Example: (200,100,50, alpha 255) becomes grey 124.5 with alpha 102.
            matrix = New ColorMatrix(New Single()() _
            {New Single() {.3F, .3F, .3F, 0, 0},
            New Single() {.59F, .59F, .59F, 0, 0},
            New Single() {.11F, .11F, .11F, 0, 0},
            New Single() {0, 0, 0, 0.4F, 0},
            New Single() {0, 0, 0, 0, 1}})

            attributes = New ImageAttributes()
            attributes.SetColorMatrix(matrix)
            ' The source rectangle is given in pixels and matches the destination size, so the
            ' image is copied 1:1 through the colour matrix.
            g.DrawImage(map, New Rectangle(0, 0, map.Width, map.Height), 0, 0, map.Width, map.Height, GraphicsUnit.Pixel, attributes)
        End Using

        Return nmap
    End Function

    ' ====================================================================================================================
    ''' <summary>
    ''' Renders the normal state.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' ====================================================================================================================
    Private Sub renderNormalState(ByVal graphics As System.Drawing.Graphics)
        ' The fills are clipped to the rounded outline, so their square corners do not show
        ' outside the 2-pixel rounding. The width and height are reduced by 1 so the right and
        ' bottom pen strokes fall on the last visible column and row.
        Using clipPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2), clipRegion As New Region(clipPath)
            graphics.Clip = clipRegion
        End Using
        Dim topRect As Rectangle = Me.ClientRectangle
        ' Example: height 29 gives CInt(14.5)=14, so topRect is 15 high and bottomRect starts at y
        ' 15 with height 14. Height 30 splits 15/15.
        topRect.Height = topRect.Height - CInt(Me.ClientRectangle.Height / 2)
        Dim bottomRect As Rectangle = New Rectangle(topRect.X, topRect.Bottom, topRect.Width, Me.ClientRectangle.Height - topRect.Height)

        ' The top half gets a light vertical gradient and the bottom half a flat fill, which
        ' produces the split-tone look.
        Using topBrush As New System.Drawing.Drawing2D.LinearGradientBrush(topRect, Color.FromArgb(251, 251, 251), Color.FromArgb(244, 244, 244), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            graphics.FillRectangle(topBrush, topRect)
        End Using

        Using bottomBrush As New SolidBrush(Color.FromArgb(236, 236, 236))
            graphics.FillRectangle(bottomBrush, bottomRect)
        End Using

        ' The clip is cleared before the border, so the outline stroke on the path edge is not cut
        ' off by the clip built from that same path.
        graphics.ResetClip()

        Using borderPen As New Pen(Color.FromArgb(197, 197, 197)), borderPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2)
            graphics.DrawPath(borderPen, borderPath)
        End Using
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Renders the hotstate state.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' ====================================================================================================================
    Private Sub renderHotState(ByVal graphics As System.Drawing.Graphics)
        ' The hot state has no clip. With rounded set, renderLinearGradient insets its fills and
        ' draws its own anti-aliased rounded borders, using the same 1-pixel reduction as the
        ' other renderers.
        renderLinearGradient(graphics, New Rectangle(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1),
                             True)
    End Sub


    ' ====================================================================================================================
    ''' <summary>
    ''' Renders the pressed state.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' ====================================================================================================================
    Private Sub renderPressedState(ByVal graphics As System.Drawing.Graphics)
        ' Uses the same clip, fill, reset and border sequence as renderNormalState, but with one
        ' flat fill for the pressed look.
        Using clipPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2), clipRegion As New Region(clipPath)
            graphics.Clip = clipRegion
        End Using
        Using br As New SolidBrush(Color.FromArgb(230, 233, 236))
            graphics.FillRectangle(br, New Rectangle(0, 0, ClientRectangle.Width - 1, ClientRectangle.Height - 1))
        End Using

        graphics.ResetClip()

        Using borderPen As New Pen(Color.FromArgb(200, 203, 206)), borderPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2)
            graphics.DrawPath(borderPen, borderPath)
        End Using
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Renders the disabled state.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' ====================================================================================================================
    Private Sub renderDisabledState(ByVal graphics As System.Drawing.Graphics)
        ' Uses the same clip, fill, reset and border sequence again, with a near-white fill and a
        ' faint border so the control reads as inactive.
        Using clipPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2), clipRegion As New Region(clipPath)
            graphics.Clip = clipRegion
        End Using
        Using br As New SolidBrush(Color.FromArgb(250, 250, 250))
            graphics.FillRectangle(br, New Rectangle(0, 0, ClientRectangle.Width - 1, ClientRectangle.Height - 1))
        End Using

        graphics.ResetClip()

        Using borderPen As New Pen(Color.FromArgb(230, 230, 230)), borderPath As Drawing2D.GraphicsPath = getRoundedRectPath(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1, 2)
            graphics.DrawPath(borderPen, borderPath)
        End Using
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Renders the image and text.
    ''' </summary>
    ''' <param name="graphics">The graphics to use.</param>
    ''' ====================================================================================================================
    Private Sub renderContent(ByVal graphics As System.Drawing.Graphics)
        ' Reserves 3 pixels of padding on every side. Example: a 100x30 control gives a content
        ' area of (3,3,94,24).
        Dim contentArea As Rectangle = ClientRectangle
        contentArea.Y += 3
        contentArea.X += 3
        contentArea.Width -= 6
        contentArea.Height -= 6
        ' The image is drawn at the left edge and centred vertically. Example: a 16-pixel image in
        ' a 24-high area is drawn at y 3+CInt(8/2)=7. The text area then shifts right by the image
        ' width, with no gap.
        If Not Image Is Nothing Then
            If state = ButtonState.Disabled Then
                ' The greyed copy is made on the first disabled paint and reused after that. The
                ' Image must be a Bitmap here, or the CType conversion throws.
                If disabledImage Is Nothing Then
                    disabledImage = GreyBitmap(CType(Image, Bitmap))
                End If
                graphics.DrawImage(disabledImage, New Point(contentArea.X, contentArea.Y + CInt((contentArea.Height - Image.Height) / 2)))
            Else
                graphics.DrawImage(Image, New Point(contentArea.X, contentArea.Y + CInt((contentArea.Height - Image.Height) / 2)))
            End If
            contentArea.X += Image.Width
            contentArea.Width -= Image.Width
        End If
        ' NoWrap with EllipsisCharacter keeps the caption on one line and ends it with an ellipsis
        ' when it is too wide. HotkeyPrefix.Show turns "&x" into an underlined x.
        Using format As New StringFormat(StringFormatFlags.NoWrap)
            format.Trimming = StringTrimming.EllipsisCharacter
            format.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show

            ' With no subtitle, the caption is centred in the whole content area. With a subtitle,
            ' it is anchored top-left, leaving room below it.
            If String.IsNullOrEmpty(m_Subtitle) Then
                format.Alignment = StringAlignment.Center
                format.LineAlignment = StringAlignment.Center
            Else
                format.Alignment = StringAlignment.Near
                format.LineAlignment = StringAlignment.Near
            End If
            ' A disabled control ignores ForeColor and uses a fixed light grey.
            If state = ButtonState.Disabled Then
                Using br As New SolidBrush(Color.FromArgb(200, 200, 200))
                    graphics.DrawString(MyBase.Text, Me.Font, br, contentArea, format)
                End Using
            Else
                Using br As New SolidBrush(MyBase.ForeColor)
                    graphics.DrawString(MyBase.Text, Me.Font, br, contentArea, format)
                End Using
            End If
            ' Measures the caption with the same font, width and format, then moves the area down
            ' by that height so the subtitle starts below the caption. Example: a 15-high caption
            ' in area Y 3, height 24 leaves Y 18, height 9.
            Dim size = graphics.MeasureString(GetText(), Me.Font, contentArea.Width, format)
            contentArea.Y += CType(size.Height, Integer)
            contentArea.Height -= CType(size.Height, Integer)
        End Using

        If Not String.IsNullOrEmpty(m_Subtitle) Then
            ' The subtitle format has no NoWrap, so a long subtitle can wrap inside the remaining
            ' area. It is vertically centred there.
            Using format As New StringFormat()
                format.Trimming = StringTrimming.EllipsisCharacter
                format.Alignment = StringAlignment.Near
                format.LineAlignment = StringAlignment.Center
                format.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show

                ' A disabled subtitle is drawn in a grey slightly lighter than the disabled
                ' caption, whatever m_SubtitleColor holds.
                If state = ButtonState.Disabled Then
                    Using br As New SolidBrush(Color.FromArgb(220, 220, 220))
                        graphics.DrawString(m_Subtitle, m_SubtitleFont, br, contentArea, format)
                    End Using
                Else
                    Using br As New SolidBrush(m_SubtitleColor)
                        graphics.DrawString(m_Subtitle, m_SubtitleFont, br, contentArea, format)
                    End Using
                End If
            End Using
        End If
    End Sub
#End Region

#Region " Overridden Methods "
    ' ====================================================================================================================
    ''' <summary>
    ''' Paints the background and text, and draws an image if one is specified.
    ''' </summary>
    ''' <param name="e">A <see cref="PaintEventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Painting the background first lets the parent show through the corners outside the
        ' rounded outline, which the state renderers leave unpainted.
        MyBase.OnPaintBackground(e)
        ' HighQuality smoothing and ClearType text apply to everything drawn in this paint, apart
        ' from the reset that DrawRoundedRect makes after the hot-state outlines.
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' The state field alone selects the background. Content is always drawn after it so the
        ' text and image sit on top.
        Select Case state
            Case ButtonState.Normal
                renderNormalState(e.Graphics)
            Case ButtonState.Highlight
                renderHotState(e.Graphics)
            Case ButtonState.Pressed
                renderPressedState(e.Graphics)
            Case ButtonState.Disabled
                renderDisabledState(e.Graphics)
        End Select
        renderContent(e.Graphics)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.GotFocus" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        ' Focus does not change state; it only requests a repaint before the base handler runs.
        Invalidate()
        MyBase.OnGotFocus(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.LostFocus" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        Invalidate()
        MyBase.OnLostFocus(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.MouseEnter" /> event.
    ''' </summary>
    ''' <param name="e">An <see cref="EventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        ' While the control is disabled, state stays Disabled, but a repaint is still requested.
        If Enabled Then
            state = ButtonState.Highlight
        End If
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.MouseLeave" /> event.
    ''' </summary>
    ''' <param name="e">An <see cref="EventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        If Enabled Then
            state = ButtonState.Normal
        End If
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.MouseDown" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="MouseEventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        ' The pressed look applies only when enabled. The base handler runs after the state
        ' change, so click handling sees the updated state.
        If Enabled Then
            state = ButtonState.Pressed
        End If
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.MouseUp" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="MouseEventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        If Enabled Then
            ' Cursor.Position is in screen coordinates, so ClientRectangle is converted to match.
            ' Releasing over the button returns it to Highlight; releasing after dragging off
            ' returns it to Normal.
            If RectangleToScreen(ClientRectangle).Contains(System.Windows.Forms.Cursor.Position) Then
                state = ButtonState.Highlight
            Else
                state = ButtonState.Normal
            End If
        End If
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    ' ====================================================================================================================
    ''' <summary>
    ''' Raises the <see cref="E:System.Windows.Forms.Control.EnabledChanged" /> event.
    ''' </summary>
    ''' <param name="e">An <see cref="EventArgs" /> that contains the event data.</param>
    ''' ====================================================================================================================
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        ' This is the only place Disabled is set or cleared. Re-enabling always gives Normal, even
        ' when the cursor is over the button, until the next mouse event.
        If Enabled Then
            state = ButtonState.Normal
        Else
            state = ButtonState.Disabled
        End If
        Invalidate()
        MyBase.OnEnabledChanged(e)
    End Sub

#End Region

#Region " Public Methods "
    Public Function GetSubtitle() As String
        Return m_Subtitle
    End Function

    ''' <summary>
    ''' The value is only stored; it appears at the next paint, where an empty or Nothing value
    ''' hides the subtitle and recentres the caption.
    ''' </summary>
    Public Sub SetSubtitle(value As String)
        m_Subtitle = value
    End Sub

    Public Function GetSubtitleFont() As Font
        Return m_SubtitleFont
    End Function

    Public Sub SetSubtitleFont(value As Font)
        m_SubtitleFont = value
    End Sub

    Public Function GetSubtitleColor() As Color
        Return m_SubtitleColor
    End Function

    Public Sub SetSubtitleColor(value As Color)
        m_SubtitleColor = value
    End Sub

    ''' <summary>
    ''' Returns the base Text, which is also what renderContent draws and measures.
    ''' </summary>
    Public Function GetText() As String
        Return MyBase.Text
    End Function

    ''' <summary>
    ''' After storing the text, the width is fitted to it when DoAutoSize is on.
    ''' </summary>
    Public Sub SetText(value As String)
        MyBase.Text = value
        If DoAutoSize Then
            Dim minSize As UInt32
            ' GrowAndShrink sets the width to exactly the measured text width plus 25. Any other
            ' mode only ever grows the control. Example: text measuring 80 gives 105, so a width
            ' of 90 becomes 105 and a width of 120 stays 120. The measurement ignores the image,
            ' the subtitle and the caption's bold rendering by GDI+.
            If AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink Then
                Width = System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25
            Else
                ' MeasureText never returns a negative width, so the conversion to UInt32 does not
                ' fail for normal text.
                minSize = CType(System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25, UInt32)
                If minSize > Width Then
                    Width = CType(minSize, Integer)
                End If
            End If
        End If
    End Sub

    Public Function GetAutoSizeText() As Boolean
        Return DoAutoSize
    End Function

    ''' <summary>
    ''' Turning the flag on applies the sizing rule at once. Turning it off leaves the current width
    ''' as it is.
    ''' </summary>
    Public Sub SetAutoSizeText(value As Boolean)
        DoAutoSize = value
        ' force the autosize adjust
        If DoAutoSize Then
            Dim minSize As UInt32
            If AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink Then
                Width = System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25
            Else
                minSize = CType(System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25, UInt32)
                If minSize > Width Then
                    Width = CType(minSize, Integer)
                End If
            End If
        End If
    End Sub

    Public Function GetAutoSizeMode() As AutoSizeMode
        Return AutoSizeMode
    End Function

    ''' <summary>
    ''' This sets the inherited AutoSizeMode, which in this class only steers the width rule below,
    ''' because the base AutoSize stays off.
    ''' </summary>
    Public Sub SetAutoSizeMode(value As AutoSizeMode)
        AutoSizeMode = value
        ' force the autosize adjust
        If DoAutoSize Then
            Dim minSize As UInt32
            If AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink Then
                Width = System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25
            Else
                minSize = CType(System.Windows.Forms.TextRenderer.MeasureText(GetText(), Font).Width + 25, UInt32)
                If minSize > Width Then
                    Width = CType(minSize, Integer)
                End If
            End If
        End If
    End Sub
#End Region

End Class
