' Owner-drawn, scrollable tree of labelled rows, each with an optional icon and a count badge.
' Root nodes live in a list. UpdateVirtualTree flattens every expanded branch into a row list that
' stores each row's depth. OnPaint draws only the rows in view and records each drawn row's
' rectangle, and the mouse handlers hit-test against those rectangles for hover, selection and
' expand/collapse. Scrolling is a pixel offset clamped to a computed maximum and driven by the
' wheel or a hand-drawn thumb. Changing nodes directly (children, Expanded) needs RefreshTree
' before the view reflects it.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
<ToolboxItem(True)>
<DefaultEvent("SelectedNodeChanged")>
Public Class FMPropertyTree
    Inherits UserControl

#Region " Properties & Variables "

    ''' <summary>
    ''' Holds only the root nodes; adding to this list directly does not rebuild the rows until
    ''' RefreshTree is called.
    ''' </summary>
    Private ReadOnly _nodes As New List(Of FMPropertyNode)
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Nodes As List(Of FMPropertyNode)
        Get
            Return _nodes
        End Get
    End Property

    ''' <summary>
    ''' Pre-order list of the rows that can be shown, rebuilt from scratch by UpdateVirtualTree; its
    ''' index times NodeHeight gives each row's vertical position.
    ''' </summary>
    Private ReadOnly _visibleNodes As New List(Of FlatNode)
    ''' <summary>
    ''' Cleared and refilled on every paint with the rows actually drawn, so hit-testing only ever
    ''' sees rows that were on screen at the last paint.
    ''' </summary>
    Private ReadOnly NodeRects As New Dictionary(Of FMPropertyNode, Rectangle)
    Private _selectedNode As FMPropertyNode
    Private _hoverNode As FMPropertyNode
    Private _imageList As ImageList
    ''' <summary>
    ''' Pixel offset of the content, kept between 0 and _maxScroll.
    ''' </summary>
    Private _scrollValue As Integer = 0
    Private _maxScroll As Integer = 0
    Private _isScrolling As Boolean = False
    ''' <summary>
    ''' Set by DrawCustomScrollBar; OnMouseDown hit-tests it and OnMouseMove reads its height while
    ''' dragging.
    ''' </summary>
    Private _scrollThumbRect As Rectangle
    ''' <summary>
    ''' Distance from the thumb's top to the grab point, so the thumb does not jump to the cursor
    ''' when a drag starts.
    ''' </summary>
    Private _mouseOffset As Integer

    <Browsable(False)>
    Public Property SelectedNode As FMPropertyNode
        Get
            Return _selectedNode
        End Get
        Set(value As FMPropertyNode)
            ' Reassigning the same node raises no event; assigning Nothing does raise it, with
            ' Nothing.
            If _selectedNode Is value Then Return
            _selectedNode = value
            RaiseEvent SelectedNodeChanged(Me, value)
            Invalidate()
        End Set
    End Property

    <Category("Appearance")>
    Public Property ImageList As ImageList
        Get
            Return _imageList
        End Get
        Set(value As ImageList)
            _imageList = value
            Invalidate()
        End Set
    End Property

    Private _TreeBackColor As Color = ColorTranslator.FromHtml("#F7F1E7")
    <Category("Appearance")>
    Public Property TreeBackColor As Color
        Get
            Return _TreeBackColor
        End Get
        Set(value As Color)
            _TreeBackColor = value
            ' BackColor is kept in step, though OnPaint fills with this colour itself.
            BackColor = value
            Invalidate()
        End Set
    End Property

    Private _HoverColor As Color = ColorTranslator.FromHtml("#E6D6C3")
    <Category("Appearance")>
    Public Property HoverColor As Color
        Get
            Return _HoverColor
        End Get
        Set(value As Color)
            _HoverColor = value
            Invalidate()
        End Set
    End Property

    Private _SelectedColor As Color = ColorTranslator.FromHtml("#CBB79F")
    <Category("Appearance")>
    Public Property SelectedColor As Color
        Get
            Return _SelectedColor
        End Get
        Set(value As Color)
            _SelectedColor = value
            Invalidate()
        End Set
    End Property

    Private _AccentColor As Color = ColorTranslator.FromHtml("#A68C72")
    <Category("Appearance")>
    Public Property AccentColor As Color
        Get
            Return _AccentColor
        End Get
        Set(value As Color)
            _AccentColor = value
            Invalidate()
        End Set
    End Property

    Private _TextColor As Color = ColorTranslator.FromHtml("#5A4A3F")
    <Category("Appearance")>
    Public Property TextColorEx As Color
        Get
            Return _TextColor
        End Get
        Set(value As Color)
            _TextColor = value
            Invalidate()
        End Set
    End Property

    Private _BadgeBackColor As Color = ColorTranslator.FromHtml("#A68C72")
    <Category("Appearance")>
    Public Property BadgeBackColor As Color
        Get
            Return _BadgeBackColor
        End Get
        Set(value As Color)
            _BadgeBackColor = value
            Invalidate()
        End Set
    End Property

    Private _BadgeForeColor As Color = Color.White
    <Category("Appearance")>
    Public Property BadgeForeColor As Color
        Get
            Return _BadgeForeColor
        End Get
        Set(value As Color)
            _BadgeForeColor = value
            Invalidate()
        End Set
    End Property

    Private _NodeHeight As Integer = 36
    <Category("Appearance")>
    Public Property NodeHeight As Integer
        Get
            Return _NodeHeight
        End Get
        Set(value As Integer)
            ' Total content height depends on row height, so the scroll range must be recomputed.
            _NodeHeight = value
            UpdateVirtualTree()
        End Set
    End Property

    ''' <summary>
    ''' Pairs a node with its depth; DrawNode indents 20 pixels per level.
    ''' </summary>
    Private Structure FlatNode
        Public Node As FMPropertyNode
        Public Level As Integer
        Public Sub New(n As FMPropertyNode, l As Integer)
            Node = n : Level = l
        End Sub
    End Structure

#End Region

#Region " Events "

    Public Event SelectedNodeChanged(sender As Object, node As FMPropertyNode)

#End Region

#Region " System / Overrides "
    ''' <summary>
    ''' Notes: UserPaint, ResizeRedraw, and AllPaintingInWmPaint enable full OnPaint rendering.
    '''       OptimizedDoubleBuffer minimizes flickering during frequent redraws.
    ''' </summary>
    Public Sub New()
        DoubleBuffered = True
        SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        BackColor = _TreeBackColor
        Width = 250
    End Sub

    ''' <summary>
    ''' Returns the new root so the caller can add children to its Nodes; those children need
    ''' RefreshTree to appear.
    ''' </summary>
    Public Function AddCategory(text As String,
                            Optional count As Integer = 0,
                            Optional imgIndex As Integer = -1) As FMPropertyNode
        Dim root As New FMPropertyNode(text) With {
        .Count = count,
        .ImageIndex = imgIndex,
        .IsCategory = True
    }
        _nodes.Add(root)
        UpdateVirtualTree()
        Return root
    End Function

    ''' <summary>
    ''' Selection is cleared through the field, so SelectedNodeChanged is not raised here.
    ''' </summary>
    Public Sub ClearNodes()
        _nodes.Clear()
        _selectedNode = Nothing
        _hoverNode = Nothing
        _scrollValue = 0
        UpdateVirtualTree()
    End Sub

    Public Sub RefreshTree()
        UpdateVirtualTree()
    End Sub


    Private Sub UpdateVirtualTree()
        _visibleNodes.Clear()
        For Each rootNode In _nodes
            FlattenNode(rootNode, 0)
        Next

        ' The extra 16 is 8 pixels of top padding (matching the 8 in OnPaint) plus 8 below.
        ' Example: 10 rows of 36 give 376; with a client height of 300, _maxScroll is 76.
        Dim totalHeight As Integer = _visibleNodes.Count * _NodeHeight + 16
        If totalHeight > Me.ClientSize.Height Then
            _maxScroll = totalHeight - Me.ClientSize.Height
            ' Keeps the current position when possible, but pulls it back if collapsing shrank the
            ' range below it.
            _scrollValue = Math.Max(0, Math.Min(_scrollValue, _maxScroll))
        Else
            _maxScroll = 0
            _scrollValue = 0
        End If
        Invalidate()
    End Sub

    ''' <summary>
    ''' Recurses only into expanded nodes, so a collapsed node's whole subtree is skipped whatever
    ''' its descendants' Expanded flags say.
    ''' </summary>
    Private Sub FlattenNode(node As FMPropertyNode, level As Integer)
        _visibleNodes.Add(New FlatNode(node, level))
        If node.Expanded Then
            For Each child In node.Nodes
                FlattenNode(child, level + 1)
            Next
        End If
    End Sub

#End Region

#Region " OnPaint "

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        ' A new client height changes how much content overflows, so the scroll range is
        ' recomputed.
        UpdateVirtualTree()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit

        Using b As New SolidBrush(_TreeBackColor)
            g.FillRectangle(b, Me.ClientRectangle)
        End Using

        NodeRects.Clear()
        ' Row 0 starts 8 pixels down, shifted up by the scroll offset.
        Dim currentY As Integer = 8 - _scrollValue

        For i = 0 To _visibleNodes.Count - 1
            Dim y = currentY + i * _NodeHeight
            ' Rows are in ascending y order, so rows wholly above the view are skipped and the
            ' loop stops at the first row below it. Example: with scroll 76, row 0 sits at -68 and
            ' ends at -32, so it is skipped.
            If y + _NodeHeight < 0 Then Continue For
            If y > Me.ClientSize.Height Then Exit For
            DrawNode(g, _visibleNodes(i).Node, _visibleNodes(i).Level, y)
        Next

        ' DrawCustomScrollBar divides by _maxScroll, so it must only run when there is overflow.
        If _maxScroll > 0 Then DrawCustomScrollBar(g)
    End Sub

    Private Sub DrawNode(g As Graphics, node As FMPropertyNode, level As Integer, y As Integer)
        Dim h = _NodeHeight
        Dim scrollBarWidth = If(_maxScroll > 0, 10, 0)
        ' Width uses the control's full Width, not ClientSize. Example: Width 250, level 1,
        ' scrollbar shown gives left 26 and width 250-12-20-10 = 208.
        Dim r As New Rectangle(6 + level * 20, y, Me.Width - 12 - level * 20 - scrollBarWidth, h)
        ' The whole row rectangle, triangle area included, becomes the click and hover target.
        NodeRects(node) = r

        ' 背景與指示條
        If node Is _hoverNode AndAlso Not _isScrolling Then
            Using b As New SolidBrush(_HoverColor)
                g.FillRectangle(b, r)
            End Using
        End If

        ' Drawn after hover so a selected row keeps its selected colour; the accent strip sits at
        ' x = 0 and is not indented.
        If node Is _selectedNode Then
            Using b As New SolidBrush(_SelectedColor)
                g.FillRectangle(b, r)
            End Using
            Using b As New SolidBrush(_AccentColor)
                g.FillRectangle(b, New Rectangle(0, r.Top, 4, r.Height))
            End Using
        End If

        Dim x = r.Left + 3

        ' ================== 三角圖示 (收合/展開按鈕) ==================
        If node.Nodes.Count > 0 Then
            Dim triangle As String = If(node.Expanded, "▼", "▶")
            Dim triangleY = r.Top + (h - Me.Font.Height) \ 2

            ' 直接使用圖示字元，並使用暗灰色套用於三角區塊
            g.DrawString(triangle, Me.Font, Brushes.DimGray, x, triangleY)
        End If

        ' 為三角形預留出空間
        x += 19

        ' Icon
        If _imageList IsNot Nothing AndAlso _imageList.Images.Count > 0 Then
            Dim img As Image = Nothing
            ' The index wins when it is in range; the key is consulted only otherwise.
            If node.ImageIndex >= 0 AndAlso node.ImageIndex < _imageList.Images.Count Then
                img = _imageList.Images(node.ImageIndex)
            ElseIf Not String.IsNullOrEmpty(node.ImageKey) AndAlso _imageList.Images.ContainsKey(node.ImageKey) Then
                img = _imageList.Images(node.ImageKey)
            End If
            If img IsNot Nothing Then
                Dim iconY = r.Top + (h - img.Height) \ 2
                g.DrawImage(img, x, iconY, img.Width, img.Height)
                x += img.Width + 6
                ' ImageList hands out a copy of the image on every read.
                img.Dispose()
            End If
        End If

        ' 計算 Badge 實體大小 🟢
        Dim badgeSpace As Integer = 0
        Dim countStr As String = ""
        Dim bWidth As Integer = 0
        Dim bHeight As Integer = 18

        If node.Count > 0 Then
            countStr = node.Count.ToString()
            ' Badge text is 1.5 points smaller than the control font, but never below 7 points.
            Using boldFont As New Font(Me.Font.FontFamily, Math.Max(7.0F, Me.Font.Size - 1.5F), FontStyle.Bold)
                Dim sz = g.MeasureString(countStr, boldFont)
                ' A badge is at least as wide as tall, so short counts form a circle. Example: a
                ' measured width of 6 gives max(18, 14) = 18; a width of 30 gives 38. Ten more
                ' pixels are reserved as a gap before the text.
                bWidth = Math.Max(bHeight, CInt(sz.Width) + 8)
                badgeSpace = bWidth + 10
            End Using
        End If

        ' 繪製文字區域 (Ellipsis 截斷設定) 📝
        Dim textWidth = r.Right - x - badgeSpace
        ' Text is skipped entirely when the icon and badge leave no room.
        If textWidth > 0 Then
            Using fontBrush As New SolidBrush(_TextColor)
                Using sf As New StringFormat()
                    sf.Trimming = StringTrimming.EllipsisCharacter
                    sf.FormatFlags = StringFormatFlags.NoWrap
                    sf.LineAlignment = StringAlignment.Center

                    Dim textRect As New Rectangle(x, r.Top, textWidth, h)
                    g.DrawString(node.Text, Me.Font, fontBrush, textRect, sf)
                End Using
            End Using
        End If

        ' 繪製 Badge 數字標籤 🔴
        If node.Count > 0 Then
            ' The measuring font was disposed above, so a matching one is created again.
            Using boldFont As New Font(Me.Font.FontFamily, Math.Max(7.0F, Me.Font.Size - 1.5F), FontStyle.Bold)
                Dim by = r.Top + (h - bHeight) \ 2
                ' The badge is right-aligned 5 pixels inside the row rectangle.
                Dim bx = r.Right - bWidth - 5

                Using badgePath As New GraphicsPath()
                    Dim radius = bHeight \ 2
                    ' A left half-circle (90° to 270°) and a right half-circle (-90° to 90°)
                    ' joined by CloseFigure form a pill shape.
                    badgePath.AddArc(bx, by, radius * 2, radius * 2, 90, 180)
                    badgePath.AddArc(bx + bWidth - radius * 2, by, radius * 2, radius * 2, -90, 180)
                    badgePath.CloseFigure()

                    Using bbrush As New SolidBrush(_BadgeBackColor)
                        g.FillPath(bbrush, badgePath)
                    End Using
                End Using

                Using sf As New StringFormat() With {
                .Alignment = StringAlignment.Center,
                .LineAlignment = StringAlignment.Center
            }
                    Using fgbrush = New SolidBrush(_BadgeForeColor)
                        g.DrawString(countStr, boldFont, fgbrush, New Rectangle(bx, by, bWidth, bHeight), sf)
                    End Using
                End Using
            End Using
        End If
    End Sub

    Private Sub DrawCustomScrollBar(g As Graphics)
        Dim sbW = 6
        Dim sbX = Me.Width - sbW - 4
        Dim trackTop = 4
        Dim trackHeight = Me.Height - 8
        Dim totalHeight = _visibleNodes.Count * _NodeHeight + 16
        ' Thumb height is the visible fraction of the track, at least 30. Example: Height 300,
        ' total 376, track 292 give 292*300/376 ≈ 233.
        Dim thumbH = Math.Max(30, CInt(trackHeight * (Me.Height / totalHeight)))
        Dim ratio = _scrollValue / _maxScroll
        ' Thumb position is proportional to scroll progress. Example: at full scroll (76 of 76)
        ' thumbY is 4 + (292 - 233) = 63.
        Dim thumbY = trackTop + CInt(ratio * (trackHeight - thumbH))

        ' The hit rectangle is 2 pixels wider than the drawn thumb on each side.
        _scrollThumbRect = New Rectangle(sbX - 2, thumbY, sbW + 4, thumbH)

        Using path As New GraphicsPath()
            Dim r = sbW \ 2
            path.AddArc(sbX, thumbY, r * 2, r * 2, 180, 180)
            path.AddArc(sbX, thumbY + thumbH - r * 2, r * 2, r * 2, 0, 180)
            path.CloseFigure()
            Dim c = If(_isScrolling, _AccentColor, _SelectedColor)
            Using b As New SolidBrush(Color.FromArgb(180, c))
                g.FillPath(b, path)
            End Using
        End Using
    End Sub

#End Region

#Region " Mouse Events "

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        If _maxScroll = 0 Then Return
        ' One wheel notch (delta 120) moves two rows, 72 pixels at height 36; scrolling up gives a
        ' positive delta and so lowers the offset.
        Dim delta = CInt(e.Delta / 120 * _NodeHeight * 2)
        _scrollValue -= delta
        _scrollValue = Math.Max(0, Math.Min(_scrollValue, _maxScroll))
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)

        ' The thumb is tested first, so it takes the click even when a row lies beneath it.
        If _maxScroll > 0 AndAlso _scrollThumbRect.Contains(e.Location) Then
            _isScrolling = True
            _mouseOffset = e.Y - _scrollThumbRect.Y
            Invalidate()
            Return
        End If

        For Each kvp In NodeRects
            If kvp.Value.Contains(e.Location) Then
                ' Selection changes, and its event fires, before a parent's expanded state is
                ' toggled; the same click does both.
                SelectedNode = kvp.Key
                If kvp.Key.Nodes.Count > 0 Then
                    kvp.Key.Expanded = Not kvp.Key.Expanded
                    ' Expanding or collapsing changes the row list and scroll range, so the rows
                    ' are rebuilt.
                    UpdateVirtualTree()
                End If
                Exit For
            End If
        Next
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)

        If _isScrolling Then
            ' Inverts the thumb mapping in DrawCustomScrollBar: thumb top within the track becomes
            ' a fraction of _maxScroll.
            Dim y As Integer = e.Y - _mouseOffset
            Dim trackHeight As Integer = Me.Height - 8
            Dim thumbH As Integer = _scrollThumbRect.Height

            ' Clamped so the thumb stays inside the 4-pixel-inset track, keeping the ratio between
            ' 0 and 1.
            y = Math.Max(4, Math.Min(y, 4 + trackHeight - thumbH))
            Dim ratio = (y - 4) / (trackHeight - thumbH)
            _scrollValue = CInt(ratio * _maxScroll)

            Invalidate()
        Else
            ' Hover is found from the rectangles of the last paint; outside every row it becomes
            ' Nothing.
            Dim hover As FMPropertyNode = Nothing
            For Each kvp In NodeRects
                If kvp.Value.Contains(e.Location) Then
                    hover = kvp.Key
                    Exit For
                End If
            Next
            ' Repaints only when the hovered row actually changes.
            If hover IsNot _hoverNode Then
                _hoverNode = hover
                Invalidate()
            End If
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If _isScrolling Then
            _isScrolling = False
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        ' Without this the last hovered row would stay highlighted after the pointer leaves.
        _hoverNode = Nothing
        Invalidate()
    End Sub

#End Region

#Region " FMPropertyNode (巢狀類別) "

    ''' <summary>
    ''' Plain data for one row; the tree reads Text, Count, Expanded, ImageIndex, ImageKey and Nodes
    ''' when flattening and drawing.
    ''' </summary>
    <Serializable()>
    Public Class FMPropertyNode

        Public Property Text As String = ""
        ''' <summary>
        ''' A value above zero draws a badge with this number; zero or less shows none.
        ''' </summary>
        Public Property Count As Integer = 0
        Public Property Expanded As Boolean = False
        Public Property Tag As Object
        Public Property IsCategory As Boolean = False
        Public Property ImageIndex As Integer = -1
        Public Property ImageKey As String = ""

        <Browsable(False)>
        Public Property Parent As FMPropertyNode

        ''' <summary>
        ''' Child nodes; changes here show only after RefreshTree, and only while this node is
        ''' expanded.
        ''' </summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Nodes As New List(Of FMPropertyNode)

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        ''' <summary>
        ''' Returns the caption, so lists and the debugger show the node's text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

#End Region

End Class
