' Draws a rounded button with a single fill color, a 1-pixel border and centered text, optionally
' preceded by a colored dot. Hover and press add light and dark overlays through flags that the
' mouse overrides set. When IsRunning is true outside the designer, a timer repaints the control
' repeatedly, and OnPaint derives a sine pulse from the system tick count to brighten the fill and
' the dot. The same rounded-path builder supplies the Region that clips the control and the shapes
' it fills and strokes.
Imports System.Drawing.Text
Imports System.ComponentModel
<ToolboxItem(True)>
Public Class ModernTradeButton
    Inherits Control

    Private _cornerRadius As Integer = 6
    Private _borderColor As Color = Color.FromArgb(34, 49, 71)
    Private _buttonColor As Color = Color.FromArgb(41, 77, 156)
    Private _isHovered As Boolean = False
    Private _isPressed As Boolean = False
    ''' <summary>
    ''' The timer is created only at run time, so it stays Nothing in the designer; IsRunning checks
    ''' for that before starting or stopping it.
    ''' </summary>
    Private _animTimer As Timer
    Private _isRunning As Boolean = False
    Private _pulseDotColor As Color = Color.FromArgb(0, 200, 150)
    ''' <summary>
    ''' This flag alone decides whether the dot is drawn. IsRunning only changes the dot's
    ''' brightness, so a running button without this flag shows no dot.
    ''' </summary>
    Private _showPulseDot As Boolean = False

    <Category("Custom Appearance")>
    <Description("버튼 모서리의 라운드 크기(반지름)를 설정합니다.")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' Values below 1 become 1. The region is rebuilt because the radius changes the
            ' clipping shape.
            _cornerRadius = Math.Max(1, value)
            UpdateRegion()
            Invalidate()
        End Set
    End Property

    <Category("Custom Appearance")>
    <Description("버튼 테두리의 색상을 설정합니다.")>
    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    <Category("Custom Appearance")>
    <Description("버튼의 둥근 배경색을 설정합니다.")>
    Public Property ButtonColor As Color
        Get
            Return _buttonColor
        End Get
        Set(value As Color)
            _buttonColor = value
            Invalidate()
        End Set
    End Property

    <Category("Custom Appearance")>
    <Description("True로 설정하면 거래중(Running) 펄스 애니메이션이 작동합니다.")>
    Public Property IsRunning As Boolean
        Get
            Return _isRunning
        End Get
        Set(value As Boolean)
            _isRunning = value
            ' The timer is only touched outside design time, but the flag is stored and repainted
            ' in every mode. In the designer this paints the glow at whatever phase the tick count
            ' gives.
            If Not Me.DesignMode AndAlso LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then
                If _animTimer IsNot Nothing Then
                    If _isRunning Then
                        _animTimer.Start()
                    Else
                        _animTimer.Stop()
                    End If
                End If
            End If
            Invalidate()
        End Set
    End Property

    <Category("Custom Appearance")>
    <Description("표시될 작은 도트의 색상을 설정합니다.")>
    Public Property PulseDotColor As Color
        Get
            Return _pulseDotColor
        End Get
        Set(value As Color)
            _pulseDotColor = value
            Invalidate()
        End Set
    End Property

    <Category("Custom Appearance")>
    <Description("텍스트 왼쪽에 도트를 항시 표시할지 여부를 설정합니다.")>
    <DefaultValue(False)>
    Public Property ShowPulseDot As Boolean
        Get
            Return _showPulseDot
        End Get
        Set(value As Boolean)
            _showPulseDot = value
            Invalidate()
        End Set
    End Property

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

    Public Sub New()
        ' This style must be on before BackColor is set to Transparent below, because Windows
        ' Forms rejects a transparent back color on a control without it.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        DoubleBuffered = True
        Size = New Size(125, 54)
        Cursor = Cursors.Hand

        BackColor = Color.Transparent
        ForeColor = Color.FromArgb(77, 156, 255)
        Font = New Font("Pretendard", 9.5F, FontStyle.Bold)
        ' The text starts empty, so OnPaint draws neither text nor dot until Text is set.
        Text = ""

        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then
            _animTimer = New Timer()
            ' The tick only invalidates. Pulse timing comes from Environment.TickCount in OnPaint,
            ' so the interval sets the frame rate but not the pulse speed.
            _animTimer.Interval = 30 ' 33fps
            AddHandler _animTimer.Tick, AddressOf _animTimer_Tick
        End If
    End Sub

    Private Sub _animTimer_Tick(sender As Object, e As EventArgs)
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        _isHovered = True
        Invalidate()
    End Sub

    ''' <summary>
    ''' Pressed is cleared on leave so that dragging off while holding the button does not leave the
    ''' dark overlay.
    ''' </summary>
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        _isHovered = False
        _isPressed = False
        Invalidate()
    End Sub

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

    ' 둥근 모서리 형태를 가지도록 Region 업데이트
    Private Sub UpdateRegion()
        ' Rebuilds the Region from the rounded path; a zero size returns early. The old region is
        ' disposed only after the new one is assigned.
        If Me.Width <= 0 OrElse Me.Height <= 0 Then Return

        Dim rect As New RectangleF(0.0F, 0.0F, Me.Width, Me.Height)
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            Dim oldRegion = Me.Region
            Me.Region = New Region(path)
            If oldRegion IsNot Nothing Then oldRegion.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Same construction as the other buttons: the diameter is capped at the rect's size. Radius 6
    ''' on a 125x54 rect gives 12x12 arcs in each corner.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As RectangleF, radius As Single) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        Dim diameter As Single = radius * 2.0F

        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        ' A collapsed rect falls back to a plain rectangle.
        If diameter <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        Dim arcSize As New SizeF(diameter, diameter)
        Dim arcRect As New RectangleF(rect.Location, arcSize)

        path.AddArc(arcRect, 180, 90) ' Top-Left
        arcRect.X = rect.Right - diameter
        path.AddArc(arcRect, 270, 90) ' Top-Right
        arcRect.Y = rect.Bottom - diameter
        path.AddArc(arcRect, 0, 90)   ' Bottom-Right
        arcRect.X = rect.Left
        path.AddArc(arcRect, 90, 90)  ' Bottom-Left

        path.CloseFigure()
        Return path
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

        Dim rect As New RectangleF(0.0F, 0.0F, Me.Width, Me.Height)

        ' 펄스 애니메이션 계산 (0.0 ~ 1.0)
        Dim glowRatio As Double = 0
        ' glowRatio maps the sine of TickCount/250 from [-1, 1] to [0, 1], so one full pulse lasts
        ' about 2π×250 ≈ 1571 ms.
        If _isRunning Then
            ' 사인파로 부드러운 펄스 구현
            glowRatio = (Math.Sin(Environment.TickCount / 250.0) + 1.0) / 2.0
        End If

        ' 1. 배경 및 라운드 모서리 채우기
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            ' 기본 배경
            Using bgBrush As New SolidBrush(_buttonColor)
                g.FillPath(bgBrush, path)
            End Using

            ' 거래중 상태이면 펄스 광채(Glow) 오버레이
            If _isRunning Then
                ' Alpha ranges from 0 to 45. At glowRatio 0.5 the value is 22.5, and CInt rounds
                ' to even, giving 22.
                Dim alpha As Integer = CInt(glowRatio * 45) ' 최대 투명도 제한
                Using glowBrush As New SolidBrush(Color.FromArgb(alpha, Color.White))
                    g.FillPath(glowBrush, path)
                End Using
            End If

            ' Hover/Press 피드백
            If _isPressed Then
                ' Pressed wins over hover because of the ElseIf. Both use an overlay at alpha 40,
                ' black for pressed and white for hover.
                Using pressBrush As New SolidBrush(Color.FromArgb(40, Color.Black))
                    g.FillPath(pressBrush, path)
                End Using
            ElseIf _isHovered Then
                Using hoverBrush As New SolidBrush(Color.FromArgb(40, Color.White))
                    g.FillPath(hoverBrush, path)
                End Using
            End If
        End Using

        ' 2. 테두리 그리기 (가로세로 비율에 영향을 주지않게 절반 오프셋 사용)
        Dim halfPenWidth As Single = 0.5F
        ' The border is always 1 pixel wide. It is inset by half its width so the stroke lies
        ' inside the clipped region, and the radius is reduced by 0.5 so the curve follows the
        ' fill. Radius 6 on 125x54 gives rect (0.5, 0.5, 124, 53) and radius 5.5.
        Dim borderRect As RectangleF = rect
        borderRect.Inflate(-halfPenWidth, -halfPenWidth)
        Dim borderRadius As Single = _cornerRadius - halfPenWidth
        If borderRadius < 1 Then borderRadius = 1

        Using borderPath As Drawing2D.GraphicsPath = GetRoundedRectPath(borderRect, borderRadius)
            Using borderPen As New Pen(_borderColor, 1.0F)
                g.DrawPath(borderPen, borderPath)
            End Using
        End Using

        ' 3. 텍스트 및 도트 렌더링
        If Not String.IsNullOrEmpty(Text) Then
            ' The text is measured once, and the dot, its gap and the text are centered as one
            ' horizontal block.
            Dim textSize = g.MeasureString(Text, Font)
            Dim dotSize As Integer = 8
            Dim dotSpacing As Integer = 6
            Dim showDot As Boolean = _showPulseDot

            ' 전체 콘텐츠(도트 + 텍스트) 너비 계산
            Dim contentWidth As Single = textSize.Width
            If showDot Then
                ' Example: width 125 and text 60 wide with the dot give content 60 + 8 + 6 = 74,
                ' so startX is 25.5, the dot sits at 25.5 and the text at 39.5.
                contentWidth += (dotSize + dotSpacing)
            End If

            ' 시작 X 좌표 (중앙 정렬)
            Dim startX As Single = (Width - contentWidth) / 2.0F
            Dim centerY As Single = (Height - textSize.Height) / 2.0F

            ' 도트 렌더링
            If showDot Then
                ' For height 54, dotY is 23, and the ellipse is drawn one pixel higher at 22.
                Dim dotY As Single = (Height - dotSize) / 2.0
                Dim dotAlpha As Integer = 255
                ' While running, dot alpha ranges from 120 to 255. At glowRatio 0.5, 67.5 rounds
                ' to 68, giving 188.
                If _isRunning Then
                    ' 거래중일 때 도트 밝기도 펄스
                    dotAlpha = 120 + CInt(glowRatio * 135)
                End If

                Using dotBrush As New SolidBrush(Color.FromArgb(dotAlpha, _pulseDotColor))
                    g.FillEllipse(dotBrush, startX, dotY - 1, dotSize, dotSize)
                End Using

                ' 도트 영역 만큼 X 이동
                startX += (dotSize + dotSpacing)
            End If

            ' 텍스트 렌더링
            Using textBrush As New SolidBrush(ForeColor)
                ' Drawn at a point with no layout rect, so the text does not wrap.
                g.DrawString(Text, Font, textBrush, startX, centerY)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Raises Click through OnClick, so Click handlers run without mouse input or any pressed
    ''' visuals.
    ''' </summary>
    Public Sub PerformClick()
        OnClick(EventArgs.Empty)
    End Sub
End Class
