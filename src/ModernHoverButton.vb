' Draws a rounded, clickable control whose fill, border and text colors switch between a normal
' set and a hover set, with a faint dark overlay while the left button is held and an optional
' image placed beside or above the text. The mouse overrides only set the hover and pressed flags
' and invalidate, and OnPaint reads those flags to choose colors on each repaint. One rounded-path
' builder feeds both the control's Region, which clips painting and mouse input to the rounded
' shape, and the fill and border drawing. Only corner-radius changes and resizes rebuild the
' region; the other properties just trigger a repaint.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms

<ToolboxItem(True)>
Public Class ModernHoverButton
    Inherits Control

    ' --- 속성 인텔리센스 ---
    Private _cornerRadius As Integer = 6
    Private _borderThickness As Integer = 1
    ''' <summary>
    ''' This is the non-hover border color, exposed through NormalBorderColor.
    ''' </summary>
    Private _borderColor As Color = Color.DarkGray
    Private _normalBackColor As Color = Color.White
    Private _normalForeColor As Color = Color.Black
    Private _hoverBackColor As Color = Color.FromArgb(230, 240, 255)
    Private _hoverBorderColor As Color = Color.FromArgb(41, 77, 156)
    Private _hoverForeColor As Color = Color.FromArgb(41, 77, 156)

    ' --- 이미지 확장 ---
    Private _buttonImage As Image = Nothing
    ''' <summary>
    ''' The image is always drawn at this size whatever its own pixel dimensions, and all the
    ''' centering math in OnPaint uses this size rather than the image's.
    ''' </summary>
    Private _imageSize As New Size(24, 24)
    Private _imageSpacing As Integer = 8

    ''' <summary>
    ''' Sets how OnPaint arranges image and text when both are present; with only one of them this
    ''' value is ignored and that item is centered.
    ''' </summary>
    Public Enum ButtonLayoutType
        ImageLeftTextRight
        ImageTopTextBottom
    End Enum
    Private _layoutStyle As ButtonLayoutType = ButtonLayoutType.ImageLeftTextRight

    ''' <summary>
    ''' These flags are set by the mouse overrides and read only in OnPaint. Pressed is cleared on
    ''' mouse leave, so dragging off the control while holding the button does not leave the dark
    ''' overlay stuck.
    ''' </summary>
    Private _isHovered As Boolean = False
    Private _isPressed As Boolean = False

    <Category("Modern Appearance - Layout")>
    <Description("이미지와 텍스트의 배치 방향을 설정합니다.")>
    Public Property LayoutStyle As ButtonLayoutType
        Get
            Return _layoutStyle
        End Get
        Set(value As ButtonLayoutType)
            _layoutStyle = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance")>
    <Description("모서리 라운드 크기를 설정합니다.")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' Values below 1 become 1. The region is rebuilt as well as repainted because the
            ' radius changes the clipping shape, not just the drawing.
            _cornerRadius = Math.Max(1, value)
            UpdateRegion()
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance")>
    <Description("테두리의 두께를 설정합니다.")>
    Public Property BorderThickness As Integer
        Get
            Return _borderThickness
        End Get
        Set(value As Integer)
            ' Negatives are clamped to 0, and 0 makes OnPaint skip the border entirely.
            _borderThickness = Math.Max(0, value)
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Image")>
    <Description("버튼에 표시할 이미지를 설정합니다.")>
    Public Property ButtonImage As Image
        Get
            Return _buttonImage
        End Get
        Set(value As Image)
            _buttonImage = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Image")>
    <Description("버튼에 표시될 이미지의 크기를 설정합니다.")>
    Public Property ImageSize As Size
        Get
            Return _imageSize
        End Get
        Set(value As Size)
            _imageSize = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Image")>
    <Description("이미지와 텍스트 사이의 여백을 설정합니다.")>
    Public Property ImageSpacing As Integer
        Get
            Return _imageSpacing
        End Get
        Set(value As Integer)
            _imageSpacing = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Normal")>
    <Description("기본 배경색을 설정합니다.")>
    Public Property NormalBackColor As Color
        Get
            Return _normalBackColor
        End Get
        Set(value As Color)
            _normalBackColor = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Normal")>
    <Description("기본 테두리색을 설정합니다.")>
    Public Property NormalBorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Normal")>
    <Description("기본 글자색을 설정합니다.")>
    Public Property NormalForeColor As Color
        Get
            Return _normalForeColor
        End Get
        Set(value As Color)
            _normalForeColor = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Hover")>
    <Description("마우스가 올라갔을 때의 배경색을 설정합니다.")>
    Public Property HoverBackColor As Color
        Get
            Return _hoverBackColor
        End Get
        Set(value As Color)
            _hoverBackColor = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Hover")>
    <Description("마우스가 올라갔을 때의 테두리색을 설정합니다.")>
    Public Property HoverBorderColor As Color
        Get
            Return _hoverBorderColor
        End Get
        Set(value As Color)
            _hoverBorderColor = value
            Invalidate()
        End Set
    End Property

    <Category("Modern Appearance - Hover")>
    <Description("마우스가 올라갔을 때의 글자색을 설정합니다.")>
    Public Property HoverForeColor As Color
        Get
            Return _hoverForeColor
        End Get
        Set(value As Color)
            _hoverForeColor = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' UserPaint hands all drawing to OnPaint. ResizeRedraw repaints on every resize, which the
    ''' layout needs because everything is centered on Width and Height.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        DoubleBuffered = True
        ' Changing Size goes through OnResize, so the rounded Region exists as soon as the
        ' constructor finishes.
        Size = New Size(120, 40)
        Cursor = Cursors.Hand
        Font = New Font("맑은 고딕", 9.5F)
    End Sub

    ''' <summary>
    ''' The multiline editor allows line breaks in the designer. The setter invalidates because the
    ''' text is drawn by OnPaint, not by the base control.
    ''' </summary>
    <Editor("System.ComponentModel.Design.MultilineStringEditor, System.Design", GetType(System.Drawing.Design.UITypeEditor))>
    <Browsable(True)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            MyBase.Text = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        _isHovered = True
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        _isHovered = False
        _isPressed = False
        Invalidate()
    End Sub

    ''' <summary>
    ''' Only the left button drives the pressed overlay; other buttons still raise the base events
    ''' but change nothing visual.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left Then
            _isPressed = True
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If e.Button = MouseButtons.Left Then
            _isPressed = False
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        UpdateRegion()
    End Sub

    ''' <summary>
    ''' Replaces the Region with the rounded path so that the area outside the corner curves is
    ''' neither painted nor hit by the mouse. A zero or negative size returns early and keeps any
    ''' previous region.
    ''' </summary>
    Private Sub UpdateRegion()
        If Me.Width <= 0 OrElse Me.Height <= 0 Then Return
        Dim rect As New RectangleF(0.0F, 0.0F, Me.Width, Me.Height)
        Using path As GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            Dim oldRegion = Me.Region
            ' The new region is assigned before the old one is disposed, so the control never
            ' holds a disposed region.
            Me.Region = New Region(path)
            If oldRegion IsNot Nothing Then oldRegion.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Builds a closed rounded rectangle from four quarter arcs, using one diameter-sized square
    ''' moved to each corner. The diameter is capped at the rect's width and height, so radius 30 on
    ''' a 120x40 rect gives diameter 40 and fully rounded ends.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As RectangleF, radius As Single) As GraphicsPath
        Dim path As New GraphicsPath()
        Dim diameter As Single = radius * 2.0F

        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        ' This branch is reached when the rect has collapsed, for example a border rect inflated
        ' past zero on a tiny control, and a plain rectangle is returned instead of arcs.
        If diameter <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        Dim arcSize As New SizeF(diameter, diameter)
        Dim arcRect As New RectangleF(rect.Location, arcSize)

        ' Angles run clockwise on screen. 180 starts at the left side of the top-left arc, each
        ' later arc picks up where the previous side ends, and CloseFigure joins the last arc back
        ' to the first.
        path.AddArc(arcRect, 180, 90)
        arcRect.X = rect.Right - diameter
        path.AddArc(arcRect, 270, 90)
        arcRect.Y = rect.Bottom - diameter
        path.AddArc(arcRect, 0, 90)
        arcRect.X = rect.Left
        path.AddArc(arcRect, 90, 90)

        path.CloseFigure()
        Return path
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

        Dim rect As New RectangleF(0.0F, 0.0F, Me.Width, Me.Height)
        ' Hover alone selects the color set. Pressed does not swap colors; it only adds an overlay
        ' after the fill.
        Dim currentBackColor As Color = If(_isHovered, _hoverBackColor, _normalBackColor)
        Dim currentBorderColor As Color = If(_isHovered, _hoverBorderColor, _borderColor)
        Dim currentForeColor As Color = If(_isHovered, _hoverForeColor, _normalForeColor)

        ' 배경 및 눌림 상태 피드백
        Using path As GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            Using bgBrush As New SolidBrush(currentBackColor)
                g.FillPath(bgBrush, path)
            End Using
            ' A black layer at alpha 20 over the chosen fill darkens it slightly while the left
            ' button is held.
            If _isPressed Then
                Using pressBrush As New SolidBrush(Color.FromArgb(20, Color.Black))
                    g.FillPath(pressBrush, path)
                End Using
            End If
        End Using

        ' 테두리 그리기
        If _borderThickness > 0 Then
            ' The pen is centered on the path, so the border rect is inset by half the thickness
            ' to keep the stroke inside the clipped region. The radius shrinks by the same amount
            ' so the curve follows the fill. Thickness 3 on a 120x40 control with radius 6 gives
            ' rect (1.5, 1.5, 117, 37) and radius 4.5.
            Dim inflate As Single = _borderThickness / 2.0F
            Dim borderRect As RectangleF = rect
            borderRect.Inflate(-inflate, -inflate)
            Dim borderRadius As Single = _cornerRadius - inflate
            If borderRadius < 1 Then borderRadius = 1

            Using borderPath As GraphicsPath = GetRoundedRectPath(borderRect, borderRadius)
                Using pen As New Pen(currentBorderColor, _borderThickness)
                    g.DrawPath(pen, borderPath)
                End Using
            End Using
        End If

        ' 이미지 및 텍스트 그리기
        Dim hasImage As Boolean = (_buttonImage IsNot Nothing)
        ' Null and empty text both count as no text.
        Dim hasText As Boolean = Not String.IsNullOrEmpty(Text)

        Using textBrush As New SolidBrush(currentForeColor)
            ' With both present, the text is measured once and image plus text are centered as a
            ' single block along the chosen axis.
            If hasImage And hasText Then
                Dim textSize = g.MeasureString(Text, Font)

                If _layoutStyle = ButtonLayoutType.ImageLeftTextRight Then
                    ' 가로 배치: [이미지] - [간격] - [텍스트]
                    Dim totalWidth As Single = _imageSize.Width + _imageSpacing + textSize.Width
                    ' Example: width 120, image 24, spacing 8 and text 50 wide give total 82 and
                    ' startX 19. The image top is (40-24)/2 = 8, and the text rect starts at 51
                    ' and spans the full height so Center line alignment centers it vertically.
                    Dim startX As Single = (Me.Width - totalWidth) / 2.0F
                    Dim startY As Single = (Me.Height - _imageSize.Height) / 2.0F

                    ' 이미지 그리기
                    g.DrawImage(_buttonImage, startX, startY, _imageSize.Width, _imageSize.Height)

                    ' 텍스트 그리기
                    Dim textRect As New RectangleF(startX + _imageSize.Width + _imageSpacing, 0, textSize.Width, Me.Height)
                    Using sf As New StringFormat() With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}
                        g.DrawString(Text, Font, textBrush, textRect, sf)
                    End Using

                ElseIf _layoutStyle = ButtonLayoutType.ImageTopTextBottom Then
                    ' 세로 배치: [이미지]
                    '            [간격]
                    '            [텍스트]
                    Dim totalHeight As Single = _imageSize.Height + _imageSpacing + textSize.Height
                    ' The image is centered horizontally, and the image, spacing and text stack is
                    ' centered vertically. With height 80, image 24, spacing 8 and text 17 high,
                    ' the total is 49, startY is 15.5 and the text band starts at 47.5.
                    Dim startX As Single = (Me.Width - _imageSize.Width) / 2.0F
                    Dim startY As Single = (Me.Height - totalHeight) / 2.0F

                    ' 이미지 그리기
                    g.DrawImage(_buttonImage, startX, startY, _imageSize.Width, _imageSize.Height)

                    ' 텍스트 그리기
                    Dim textRect As New RectangleF(0, startY + _imageSize.Height + _imageSpacing, Me.Width, textSize.Height)
                    ' The text band spans the full width so that Center alignment centers it
                    ' horizontally; Near keeps it at the top of its measured band.
                    Using sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Near}
                        g.DrawString(Text, Font, textBrush, textRect, sf)
                    End Using
                End If

            ElseIf hasImage Then
                ' 이미지 단독
                Dim x As Single = (Me.Width - _imageSize.Width) / 2.0F
                ' An image alone is centered at ImageSize.
                Dim y As Single = (Me.Height - _imageSize.Height) / 2.0F
                g.DrawImage(_buttonImage, x, y, _imageSize.Width, _imageSize.Height)

            ElseIf hasText Then
                ' 텍스트 단독
                Using sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    ' Text alone is laid out in the whole control rect, centered both ways, and
                    ' can wrap at the control width.
                    g.DrawString(Text, Font, textBrush, rect, sf)
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Raises Click through OnClick, so Click handlers run without mouse input; the pressed and
    ''' hover visuals do not change.
    ''' </summary>
    Public Sub PerformClick()
        OnClick(EventArgs.Empty)
    End Sub
End Class
