''' <summary>
''' Restyles a drop-down-list combo box. It paints the closed box itself, with rounded background,
''' border, arrow triangle and current text, and owner-draws each list row. Text returns the
''' selected item's display text when there is a selection and a stored placeholder otherwise, so
''' the hint shows until something is picked. DefaultIndex reaches SelectedIndex only once a handle
''' exists, either at once from its setter or later from OnHandleCreated and OnCreateControl, and
''' only when it is within Items. A Region cut to the same rounded outline is rebuilt on resize, on
''' reparenting and on radius changes, outside design mode.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class ModernComboBox
    Inherits ComboBox

    ' ==========================================
    ' 속성 (Properties)
    ' ==========================================
    Private _borderColor As Color = Color.FromArgb(38, 43, 52)
    Private _cornerRadius As Integer = 4
    Private _highlightColor As Color = Color.FromArgb(0, 200, 150)
    Private _itemHoverColor As Color = Color.FromArgb(34, 39, 48)
    ''' <summary>
    ''' -1 means no default; any value outside 0..Items.Count-1 is kept but never applied.
    ''' </summary>
    Private _defaultIndex As Integer = -1
    ''' <summary>
    ''' Placeholder that OnPaint draws through Text while SelectedIndex is -1.
    ''' </summary>
    Private _customText As String = ""

    ' ==========================================
    ' Override Text Property (SelectedIndex == -1일 때 보여질 문구 제어)
    ' ==========================================
    <System.ComponentModel.Browsable(True)>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    <System.ComponentModel.Category("Custom Appearance")>
    <System.ComponentModel.Description("아무것도 선택되지 않았을 때 표시할 기본 텍스트(힌트/값)를 설정합니다.")>
    Public Overrides Property Text As String
        Get
            ' GetItemText applies DisplayMember and formatting, so the closed box shows the same
            ' string as the list row.
            If SelectedIndex >= 0 Then
                Return Me.GetItemText(SelectedItem)
            Else
                Return _customText
            End If
        End Get
        Set(value As String)
            ' The getter ignores the base Text, so the placeholder needs its own field; the base
            ' still receives the value.
            _customText = value
            MyBase.Text = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    <System.ComponentModel.Description("폼이 켜질 때 기본으로 선택되어 있을 인덱스 번호(0부터 시작)를 설정합니다.")>
    Public Property DefaultIndex As Integer
        Get
            Return _defaultIndex
        End Get
        Set(value As Integer)
            _defaultIndex = value
            ' Without a handle, or before the items are loaded, the value is only stored, and
            ' ApplyDefaultIndex picks it up later.
            If Me.IsHandleCreated AndAlso value >= 0 AndAlso value < Items.Count Then
                Me.SelectedIndex = value
            End If
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Overridden only to add Invalidate, because OnPaint and OnDrawItem draw their text in
    ''' ForeColor.
    ''' </summary>
    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            MyBase.ForeColor = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' The clip Region is rebuilt as well as repainted, otherwise the control's shape would
            ' keep the old corners.
            _cornerRadius = Math.Max(0, value)
            UpdateControlRegion()
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property HighlightColor As Color
        Get
            Return _highlightColor
        End Get
        Set(value As Color)
            _highlightColor = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property ItemHoverColor As Color
        Get
            Return _itemHoverColor
        End Get
        Set(value As Color)
            _itemHoverColor = value
            Me.Invalidate()
        End Set
    End Property

    ' ==========================================
    ' 생성자 (Constructor)
    ' ==========================================
    Public Sub New()
        ' UserPaint sends painting of the closed box to OnPaint; ResizeRedraw repaints everything
        ' whenever the size changes.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.DoubleBuffered = True ' 약간의 깜빡임(Flicker) 방지를 위해 추가

        ' OwnerDrawFixed routes every list row through OnDrawItem. DropDownList has no edit field,
        ' so the closed box shows only what OnPaint draws.
        DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed ' 목록 항목들을 완벽하게 디자인하기 위한 소유자 그리기 모드
        DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList

        BackColor = Color.FromArgb(17, 19, 26)
        ForeColor = Color.White
        Me.Font = New Font("Pretendard", 8.5F, FontStyle.Bold)
        Me.Size = New Size(55, 22)
    End Sub

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' Tried again after creation in case Items were filled before this point.
        ApplyDefaultIndex()
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' A second chance at OnCreateControl; setting the same index twice leaves the same
        ' selection.
        ApplyDefaultIndex()
    End Sub
    
    Private Sub ApplyDefaultIndex()
        ' At design time the stored default never changes SelectedIndex.
        If Me.DesignMode Then Return
        If _defaultIndex >= 0 AndAlso _defaultIndex < Items.Count Then
            Me.SelectedIndex = _defaultIndex
        End If
    End Sub

    ' ==========================================
    ' Region 설정 및 크기 변경 시 처리
    ' ==========================================
    Private Sub UpdateControlRegion()
        ' Both design-time tests must be false before a Region is applied, so the designer sees
        ' the unclipped rectangle.
        If Me.DesignMode OrElse System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then Return
        ' Controls of 10 px or less in either dimension keep whatever Region they already had.
        If Me.Width <= 10 OrElse Me.Height <= 10 Then Return

        ' Uses the full Width and Height, not minus 1, so the clip includes the border pixels
        ' OnPaint draws at the right and bottom edges.
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            ' The old Region is captured, replaced, and only then disposed.
            Dim oldReg As Region = Me.Region
            Me.Region = New Region(path)
            If oldReg IsNot Nothing Then oldReg.Dispose()
        End Using
    End Sub

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        ' The Region is refreshed when the parent changes, not only on resize.
        UpdateControlRegion()
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        UpdateControlRegion()
    End Sub

    ' ==========================================
    ' 라운드 사각형 GraphicsPath 생성 도우미
    ' ==========================================
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        ' The diameter is clamped to both sides. The default radius 4 gives 8, well inside the
        ' default 55x22 control.
        Dim diameter As Integer = radius * 2
        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        If diameter <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        path.AddArc(rect.X, rect.Y, diameter, diameter, 180, 90)
        path.AddArc(rect.Right - diameter, rect.Y, diameter, diameter, 270, 90)
        path.AddArc(rect.Right - diameter, rect.Bottom - diameter, diameter, diameter, 0, 90)
        path.AddArc(rect.X, rect.Bottom - diameter, diameter, diameter, 90, 90)

        path.CloseFigure()
        Return path
    End Function

    ' ==========================================
    ' 그리기(Paint) - 배경, 테두리, 화살표, 선택 텍스트
    ' ==========================================
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Base painting is not called, because this method draws the whole closed control itself.
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' [안전장치] 창 크기가 너무 작거나 할 때는 그리기 생략
        If Me.Width <= 10 OrElse Me.Height <= 10 Then Return

        Dim rect As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)

        ' 1. 둥근 모서리 배경 및 테두리 그리기
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            Using b As New SolidBrush(Me.BackColor)
                g.FillPath(b, path)
            End Using
            Using p As New Pen(_borderColor, 1.0F)
                g.DrawPath(p, path)
            End Using
        End Using

        ' 2. 드롭다운 화살표(▼) 그리기
        Dim arrowWidth As Integer = 6
        Dim arrowHeight As Integer = 4
        Dim arrowX As Integer = Me.Width - 12 ' 우측 여백 12px
        ' At the default 55x22, arrowX=43 and arrowY=(22-4)\2+1=10, giving a 6x4 downward triangle
        ' whose tip is at (46,14).
        Dim arrowY As Integer = (Me.Height - arrowHeight) \ 2 + 1

        Dim points() As Point = {
            New Point(arrowX, arrowY),
            New Point(arrowX + arrowWidth, arrowY),
            New Point(arrowX + (arrowWidth \ 2), arrowY + arrowHeight)
        }
        Using b As New SolidBrush(Color.FromArgb(94, 103, 115))
            g.FillPolygon(b, points)
        End Using

        ' 3. 선택된 텍스트 직접 그리기 (TextRenderer 사용)
        Dim textToDraw As String = Me.Text
        ' 18 px is kept for the arrow area. At width 55 the text gets 37 px from x=6, ending
        ' exactly at arrowX, and longer text gets an ellipsis.
        Dim textAreaWidth As Integer = Math.Max(1, Me.Width - 18)
        Dim textRect As New Rectangle(6, 0, textAreaWidth, Me.Height)

        Dim flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.VerticalCenter
        TextRenderer.DrawText(g, textToDraw, Me.Font, textRect, Me.ForeColor, flags)
    End Sub

    ' ==========================================
    ' 드롭다운(팝업) 목록의 개별 항목 디자인 (Owner Draw)
    ' ==========================================
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        ' A negative index has no item, and Items(e.Index) would fail.
        If e.Index < 0 Then Return

        Dim g As Graphics = e.Graphics
        Dim bounds As Rectangle = e.Bounds

        Dim itemBackColor As Color = BackColor
        Dim itemForeColor As Color = ForeColor

        ' In the open list, Selected marks the highlighted row, so it takes the hover background
        ' and highlight text colors.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            itemBackColor = _itemHoverColor
            itemForeColor = _highlightColor
        End If

        ' 아이템 배경 전체 칠하기
        Using b As New SolidBrush(itemBackColor)
            g.FillRectangle(b, bounds)
        End Using

        ' 아이템 텍스트 그리기 (TextRenderer 사용)
        Dim itemText As String = Me.GetItemText(Me.Items(e.Index))
        ' Same 6 px left inset as the closed box, so text lines up between list and box; there is
        ' no ellipsis here.
        Dim textAreaWidth As Integer = Math.Max(1, bounds.Width - 6)
        Dim textRect As New Rectangle(bounds.X + 6, bounds.Y, textAreaWidth, bounds.Height)
        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter

        TextRenderer.DrawText(g, itemText, Me.Font, textRect, itemForeColor, flags)
    End Sub

End Class
