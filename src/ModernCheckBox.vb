''' <summary>
''' Paints a small rounded checkbox. When checked, it is filled with a theme color chosen by
''' ActiveColor and crossed by a two-stroke white tick. When unchecked, it is filled with
''' UncheckedBackColor and outlined. Every appearance setter stores its field and calls Invalidate,
''' so OnPaint is the one place where state becomes pixels. GetRoundedRectPath supplies the single
''' outline used for both fill and border. A click toggles Checked, which repaints and raises
''' CheckedChanged.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class ModernCheckBox
    Inherits Control

    ' ==========================================
    ' 속성 (Properties)
    ' ==========================================
    Private _checked As Boolean = False
    ''' <summary>
    ''' Picks one of two fixed fill colors when checked. Red also switches the unchecked border to a
    ''' translucent tint instead of BorderColor.
    ''' </summary>
    Private _activeColor As CheckColorTheme = CheckColorTheme.Green
    Private _uncheckedBackColor As Color = Color.FromArgb(17, 19, 26)
    Private _cornerRadius As Integer = 3
    Private _borderColor As Color = Color.FromArgb(38, 43, 52)

    Public Enum CheckColorTheme
        Green
        Red
    End Enum

    ' ==========================================
    ' 커스텀 이벤트
    ' ==========================================
    Public Event CheckedChanged As EventHandler

    <System.ComponentModel.Category("Custom Appearance")>
    <System.ComponentModel.Description("체크 여부를 설정합니다.")>
    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            ' There is no equality check, so assigning the current value still repaints and raises
            ' CheckedChanged.
            _checked = value
            Invalidate()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    <System.ComponentModel.Description("체크되었을 때 작동할 색상 테마(Green 또는 Red)를 설정합니다.")>
    Public Property ActiveColor As CheckColorTheme
        Get
            Return _activeColor
        End Get
        Set(value As CheckColorTheme)
            _activeColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property UncheckedBackColor As Color
        Get
            Return _uncheckedBackColor
        End Get
        Set(value As Color)
            _uncheckedBackColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' Negative radii become 0, which makes GetRoundedRectPath fall back to a plain
            ' rectangle.
            _cornerRadius = Math.Max(0, value)
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    ' ==========================================
    ' 생성자 (Constructor)
    ' ==========================================
    Public Sub New()
        ' WinForms accepts a transparent BackColor only once this style is enabled, so the order
        ' of these two lines matters.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        Size = New Size(16, 16)
        Cursor = Cursors.Hand
    End Sub

    ' ==========================================
    ' 라운드 사각형 GraphicsPath 생성 도우미
    ' ==========================================
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        ' The diameter is capped by both sides so opposite arcs cannot overlap. On a 15x15 rect,
        ' radius 3 gives 6, while radius 10 is cut to 15 and the shape becomes a circle.
        Dim diameter As Integer = radius * 2
        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        ' A zero radius or a zero-sized rect yields a plain rectangle instead of zero-sized arcs.
        If diameter <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        ' 왼쪽 상단
        path.AddArc(rect.X, rect.Y, diameter, diameter, 180, 90)
        ' 오른쪽 상단
        path.AddArc(rect.Right - diameter, rect.Y, diameter, diameter, 270, 90)
        ' 오른쪽 하단
        path.AddArc(rect.Right - diameter, rect.Bottom - diameter, diameter, diameter, 0, 90)
        ' 왼쪽 하단
        path.AddArc(rect.X, rect.Bottom - diameter, diameter, diameter, 90, 90)

        ' The arcs run clockwise from 180° through 270°, 0° and 90°. CloseFigure joins the last
        ' arc to the first, so fill and outline share one closed shape.
        path.CloseFigure()
        Return path
    End Function

    ' ==========================================
    ' 페인트 (그리기) 이벤트 
    ' ==========================================
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' Subtracting 1 keeps the 1 px border inside the client area; the default 16x16 gives a
        ' 15x15 rect.
        Dim rect As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)

        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            ' One path serves fill and border in both branches and is disposed once both are
            ' drawn.
            If _checked Then
                ' 체크되었을 때 (테마 색상 배경 및 체크마크)
                Dim checkedColor As Color = If(_activeColor = CheckColorTheme.Red, Color.FromArgb(239, 83, 80), Color.FromArgb(0, 200, 150))
                ' Only the theme decides the checked fill: Red picks its own RGB, and every other
                ' value uses the same color as MiniSwitch's default OnColor.
                Using b As New SolidBrush(checkedColor)
                    g.FillPath(b, path)
                End Using

                ' 체크마크 그리기 (하얀색 굵은 펜)
                Using p As New Pen(Color.White, 2.0F)
                    ' 체크 표시 좌표 연산
                    g.DrawLine(p, CInt(Width * 0.25), CInt(Height * 0.5), CInt(Width * 0.45), CInt(Height * 0.7))
                    ' Tick points scale with the control and are rounded by CInt. At 16x16 the
                    ' short stroke runs (4,8) to (7,11) and the long one continues to (12,4).
                    g.DrawLine(p, CInt(Width * 0.45), CInt(Height * 0.7), CInt(Width * 0.75), CInt(Height * 0.25))
                End Using
            Else
                ' 체크 안 되었을 때 (어두운 배경 및 얇은 테두리)
                Using b As New SolidBrush(_uncheckedBackColor)
                    g.FillPath(b, path)
                End Using

                ' The Red theme reuses its fill RGB at alpha 80 for the border; Green uses
                ' BorderColor.
                Dim uncheckedBorder As Color = If(_activeColor = CheckColorTheme.Red, Color.FromArgb(80, 239, 83, 80), _borderColor)
                Using p As New Pen(uncheckedBorder, 1.0F)
                    g.DrawPath(p, path)
                End Using
            End If
        End Using
    End Sub

    ' ==========================================
    ' 클릭 이벤트 오버라이드
    ' ==========================================
    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' Toggling through the property gives a repaint and a CheckedChanged event on every click.
        Checked = Not Checked
    End Sub

End Class
