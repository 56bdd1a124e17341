''' <summary>
''' A TabControl that draws its own tab strip and paints its parent's background behind it so that
''' uncovered areas blend in. OnPaint sets the order: parent background, each tab through PaintTab,
''' a grey border around the selected page, and then a light line that joins the selected tab to its
''' page. GetRoundedPath builds each tab's outline, which PaintTabBackground and PaintTabBorder
''' share and PaintTab disposes. The outline depends on SelectedIndex, so selection changes trigger
''' a repaint. OnSelecting and OnSelected keep disabled pages from staying selected by moving the
''' selection to a neighbouring page.
''' </summary>
Friend NotInheritable Class OwnerDrawTabControl
    Inherits TabControl
    Public Sub New()

        ' UserPaint routes all tab drawing through OnPaint instead of the default renderer.
        SetStyle(ControlStyles.UserPaint, True)
        ' The 15 pixel tab height drives the slanted edges in GetRoundedPath and the highlight
        ' clip height in PaintTabBackground.
        ItemSize = New Size(0, 15)
        ' The horizontal padding widens each tab, leaving room for the slanted left edges the
        ' paths add.
        Padding = New Point(9, 0)

        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        ResizeRedraw = True

    End Sub

    ''' <summary>
    ''' The first tab gets a slanted left edge as wide as the tab is tall and is left open at the
    ''' bottom. A selected later tab reaches Height-5 pixels left over its neighbour, so Left 100
    ''' and Height 15 start at x 90. Every other tab only gets a small cut corner. Bottoms sit one
    ''' pixel below the tab rectangle to meet the page border.
    ''' </summary>
    Private Function GetRoundedPath(ByVal index As Integer) As Drawing2D.GraphicsPath

        Dim track As New Drawing2D.GraphicsPath

        track.Reset()

        Dim rect As Rectangle = GetTabRect(index)

        If index = 0 Then

            track.AddLine(rect.Left + 1, rect.Bottom + 1, rect.Left + rect.Height, rect.Top + 2)
            track.AddLine(rect.Left + rect.Height + 4, rect.Top, rect.Right - 3, rect.Top)
            track.AddLine(rect.Right - 1, rect.Top + 2, rect.Right - 1, rect.Bottom + 1)

        ElseIf index = SelectedIndex Then

            track.AddLine(rect.Left + 5 - rect.Height, rect.Bottom + 1, rect.Left + 4, rect.Top + 2)
            track.AddLine(rect.Left + 8, rect.Top, rect.Right - 3, rect.Top)
            track.AddLine(rect.Right - 1, rect.Top + 2, rect.Right - 1, rect.Bottom + 1)
            track.AddLine(rect.Right - 1, rect.Bottom + 1, rect.Left + 5 - rect.Height, rect.Bottom + 1)
        Else

            track.AddLine(rect.Left, rect.Top + 6, rect.Left + 4, rect.Top + 2)
            track.AddLine(rect.Left + 8, rect.Top, rect.Right - 3, rect.Top)
            track.AddLine(rect.Right - 1, rect.Top + 2, rect.Right - 1, rect.Bottom + 1)
            track.AddLine(rect.Right - 1, rect.Bottom + 1, rect.Left, rect.Bottom + 1)
        End If

        Return track

    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit

        ' The parent's background is painted first so that the corners outside the tab paths show
        ' what lies behind the control.
        Me.PaintParentBackground(e.Graphics, ClientRectangle)

        If TabCount > 0 Then
            For i As Integer = 0 To TabCount - 1
                PaintTab(e, i)
            Next
        End If

        If TabCount > 0 Then
            ' The first page's bounds are the fallback when nothing is selected. Inflate puts the
            ' border one pixel outside the page area.
            Dim rect As Rectangle = TabPages(0).Bounds

            If SelectedTab IsNot Nothing Then rect = SelectedTab.Bounds

            rect.Inflate(1, 1)

            ControlPaint.DrawBorder(e.Graphics, rect, Color.FromArgb(160, 160, 160), ButtonBorderStyle.Solid)

        End If

        ' With no selection (-1) there is no tab to join to the page, so nothing is drawn.
        Select Case SelectedIndex
            Case -1
            Case 0
                Dim rect As Rectangle = GetTabRect(SelectedIndex)

                ' The light line paints over the page border under the selected tab, so the tab
                ' appears to open into its page.
                e.Graphics.DrawLine(SystemPens.ControlLightLight, rect.Left + 2, rect.Bottom + 1, rect.Right - 2, rect.Bottom + 1)
            Case Else
                Dim rect As Rectangle = GetTabRect(SelectedIndex)

                ' The start point tracks the selected path's extended left edge, one pixel further
                ' in.
                e.Graphics.DrawLine(SystemPens.ControlLightLight, rect.Left + 6 - rect.Height, rect.Bottom + 1, rect.Right - 2, rect.Bottom + 1)
        End Select

    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)

        ' The designer gets a vertical gradient instead of the parent's painting.
        If DesignMode Then
            Dim linear As New Drawing2D.LinearGradientBrush(Me.Bounds, SystemColors.ControlLightLight, SystemColors.ControlLight, Drawing2D.LinearGradientMode.Vertical)

            e.Graphics.FillRectangle(linear, Me.Bounds)
            linear.Dispose()
        Else
            Me.PaintParentBackground(e.Graphics, ClientRectangle)
        End If

    End Sub

    ''' <summary>
    ''' The parent paints in its own coordinates. The clip is offset by Location and the graphics is
    ''' translated by minus Location, so the parent's pixels land under this control.
    ''' </summary>
    Protected Sub PaintParentBackground(ByVal graphics As Graphics, ByVal clipRect As Rectangle)

        If Parent IsNot Nothing Then
            clipRect.Offset(Location)
            Dim pe As New PaintEventArgs(graphics, clipRect)
            ' Saving the state and restoring it in Finally undoes the translation and smoothing
            ' change even if the parent's painting throws.
            Dim state As Drawing2D.GraphicsState = graphics.Save()

            graphics.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed

            Try
                graphics.TranslateTransform(-Location.X, -Location.Y)
                InvokePaintBackground(Parent, pe)
                InvokePaint(Parent, pe)

            Finally
                graphics.Restore(state)
                clipRect.Offset(-Location.X, -Location.Y)
            End Try
        Else
            Dim linear As New Drawing2D.LinearGradientBrush(Me.Bounds, SystemColors.ControlLightLight, SystemColors.ControlLight, Drawing2D.LinearGradientMode.Vertical)

            graphics.FillRectangle(linear, Me.Bounds)
            linear.Dispose()
        End If

    End Sub

    Private Sub PaintTab(ByVal e As PaintEventArgs, ByVal index As Integer)

        ' The fill comes before the border so the outline stays visible. The caption and image are
        ' drawn last, over both.
        Dim path As Drawing2D.GraphicsPath = GetRoundedPath(index)

        PaintTabBackground(e.Graphics, index, path)
        PaintTabBorder(e.Graphics, index, path)
        PaintTabText(e.Graphics, index)
        PaintTabImage(e.Graphics, index)
        path.Dispose()

    End Sub

    Private Sub PaintTabBackground(ByVal graphics As Graphics, ByVal index As Integer, ByVal path As Drawing2D.GraphicsPath)

        Dim rect As Rectangle = Me.GetTabRect(index)

        ' Collapsed tabs with no visible area are skipped.
        If rect.Height <= 1 OrElse rect.Width <= 1 Then
            Return
        End If

        'selected or not selected
        Dim BgBrush As Brush = New SolidBrush(Color.FromArgb(230, 230, 230))

        If index = Me.SelectedIndex Then
            BgBrush.Dispose()
            BgBrush = New SolidBrush(SystemColors.ControlLightLight)
        End If

        graphics.FillPath(BgBrush, path)

        'rounded highlight
        Using clipRegion As New Region(New Rectangle(0, 0, Me.Width, CInt(Me.ItemSize.Height / 2) + 4))
            graphics.Clip = clipRegion
        End Using
        Using tabBgBrush As New SolidBrush(Color.FromArgb(175, Color.White))
            graphics.FillPath(tabBgBrush, path)
        End Using
        ' Without the reset, the clip would cut off the border and text drawn next.
        graphics.ResetClip()

        BgBrush.Dispose()

    End Sub

    Private Sub PaintTabBorder(ByVal graphics As Graphics, ByVal index As Integer, ByVal path As Drawing2D.GraphicsPath)

        ' The selected tab's outline uses the same grey as the page border.
        If index = Me.SelectedIndex Then
            Using borderPen As New Pen(Color.FromArgb(160, 160, 160))
                graphics.DrawPath(borderPen, path)
            End Using
        Else
            Using borderPen As New Pen(Color.FromArgb(190, 190, 190))
                graphics.DrawPath(borderPen, path)
            End Using
        End If

    End Sub

    Private Sub PaintTabImage(ByVal graphics As Graphics, ByVal index As Integer)

        ' draw image
        Dim tabImage As Image = Nothing

        ' An image index takes precedence over an image key. Without an ImageList, no image is
        ' drawn.
        If TabPages(index).ImageIndex > -1 AndAlso Me.ImageList IsNot Nothing Then
            tabImage = ImageList.Images(TabPages(index).ImageIndex)
        ElseIf TabPages(index).ImageKey.Trim.Length > 0 AndAlso Me.ImageList IsNot Nothing Then
            tabImage = ImageList.Images(TabPages(index).ImageKey)
        End If

        If tabImage Is Nothing Then
            Return
        End If

        Dim rect As Rectangle = Me.GetTabRect(index)

        ' The image sits at the tab's right end and is centred vertically, plus one pixel. For
        ' height 15 and a 16 pixel image, CInt(-0.5) gives 0, so it is drawn at rect.Y+1.
        graphics.DrawImage(tabImage, rect.Right - rect.Height - 2, rect.Y + CInt((rect.Height - tabImage.Height) / 2) + 1)

    End Sub

    Private Sub PaintTabText(ByVal graphics As Graphics, ByVal index As Integer)

        Dim tabBounds As Rectangle = GetTabRect(index)
        tabBounds.Y += 1

        ' 16 pixels are reserved for the image whenever an index or key is set, whether or not the
        ' image is found.
        If (TabPages(index).ImageIndex > -1 Or TabPages(index).ImageKey.Trim.Length > 0) AndAlso Me.ImageList IsNot Nothing Then
            tabBounds.Width -= 16
        End If

        ' Only the selected tab gets a bold font. Otherwise boldFont is Nothing and Me.Font is
        ' used.
        Using stringFormat As New StringFormat, boldFont As Font = If(Me.SelectedIndex = index, New Font(Me.Font, FontStyle.Bold), Nothing)

            stringFormat.Alignment = StringAlignment.Center
            stringFormat.LineAlignment = StringAlignment.Center
            stringFormat.Trimming = StringTrimming.EllipsisCharacter

            ' The selected tab's bold font is made per paint and disposed with the format.
            Dim tabFont As Font = If(boldFont, Me.Font)

            ' For a tab with Left 2, Width 80 and Height 15, the text box becomes Left 17 and
            ' Width 60, clear of the slanted edge.
            If index = 0 Then

                ' Correction for extra text length.
                tabBounds = New Rectangle(tabBounds.Left + tabBounds.Height,
                    tabBounds.Top + 1, tabBounds.Width - tabBounds.Height - 5, tabBounds.Height)

            End If

            ' Exit Sub leaves the Using block, which still disposes the format and font.
            If Not TabPages(index).Enabled Then
                graphics.DrawString(Me.TabPages(index).Text, tabFont, SystemBrushes.ControlDark, tabBounds, stringFormat)

                Exit Sub

            End If

            graphics.DrawString(Me.TabPages(index).Text, tabFont, Brushes.DimGray, tabBounds, stringFormat)

        End Using

    End Sub

    Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)

        ' Only selections made through the tabs themselves are checked. Setting SelectedIndex in
        ' code passes through unchanged.
        If e.Action = TabControlAction.Selecting AndAlso e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then

            ' Disable a user's ability to click-select a tab.
            e.Cancel = True

            ' When the only page is disabled, a Form hosted as its first control is closed and the
            ' page removed.
            If e.TabPageIndex = 0 AndAlso TabPages.Count = 1 Then

                If TabPages(0).Controls.Count > 0 Then
                    Dim frm As Form = TryCast(TabPages(0).Controls.Item(0), Form)

                    If frm IsNot Nothing Then frm.Close()

                End If

                TabPages.RemoveAt(0)

            ElseIf e.TabPageIndex = 0 AndAlso TabPages.Count > 1 Then
                ' The first page is allowed when others exist, and OnSelected then moves the
                ' selection on to page 1.
                e.Cancel = False

            End If

        End If

        MyBase.OnSelecting(e)

    End Sub

    Protected Overrides Sub OnSelected(ByVal e As TabControlEventArgs)

        ' A disabled page that ends up selected passes the selection to the next page, or to the
        ' previous one at the end. A lone page stays selected.
        If e.Action = TabControlAction.Selected AndAlso e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then

            If TabPages.Count > e.TabPageIndex + 1 Then
                SelectedIndex = e.TabPageIndex + 1
            ElseIf e.TabPageIndex > 0 Then
                SelectedIndex = e.TabPageIndex - 1
            End If

        End If

        MyBase.OnSelected(e)
        ' The tab paths depend on SelectedIndex, so the whole strip is repainted.
        Invalidate()

    End Sub

End Class
