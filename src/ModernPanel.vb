Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

''' <summary>
''' Rounded panel that clips itself to its corner radius and paints its own fill and optional
''' border. The designer attribute lets child controls be dropped onto it in the form designer.
''' </summary>
<ToolboxItem(True)>
<Designer(GetType(ParentControlDesigner))>
Public Class ModernPanel
    Inherits Panel

    Private _cornerRadius As Integer = 20
    Private _borderColor As Color = Color.DarkGray
    Private _borderThickness As Integer = 1

    ' --- 인텔리센스 및 UI 설정 ---
    <Category("Appearance")>
    <Description("모서리의 둥글기 반지름(Radius)을 설정합니다.")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' A radius below 1 is raised to 1, so the outline is always built from arcs and never
            ' from the plain-rectangle fallback.
            If value < 1 Then value = 1
            _cornerRadius = value
            UpdateRegion()
            Invalidate()
        End Set
    End Property

    <Category("Appearance")>
    <Description("테두리의 색상을 설정합니다.")>
    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    <Category("Appearance")>
    <Description("테두리의 두께를 설정합니다. (0이면 테두리 없음)")>
    Public Property BorderThickness As Integer
        Get
            Return _borderThickness
        End Get
        Set(value As Integer)
            ' Negative values become 0, and a thickness of 0 skips the border in OnPaint.
            If value < 0 Then value = 0
            _borderThickness = value
            Invalidate()
        End Set
    End Property

    ' --- 생성자 ---
    Public Sub New()
        ' 더블 버퍼링 및 깜박임 방지 플래그 설정
        SetStyle(ControlStyles.AllPaintingInWmPaint Or
             ControlStyles.UserPaint Or
             ControlStyles.ResizeRedraw Or
             ControlStyles.OptimizedDoubleBuffer Or
             ControlStyles.StandardClick Or
             ControlStyles.StandardDoubleClick Or
             ControlStyles.SupportsTransparentBackColor, True)

        ' 기본 배경색 설정 (투명도 문제 방지용)
        Me.BackColor = Color.White
        Me.ForeColor = Color.Black
        Me.Size = New Size(200, 100)
    End Sub

    ' --- 배경색 변경 시 투명도 해결 및 즉시 갱신 ---
    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            MyBase.BackColor = value
            Invalidate() ' 색상 변경 시 즉시 다시 그림
        End Set
    End Property

    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            MyBase.ForeColor = value
            Invalidate() ' 글자색 변경 시 즉시 다시 그림
        End Set
    End Property

    Protected Overrides Sub OnResize(eventargs As EventArgs)
        MyBase.OnResize(eventargs)
        ' The Region has to follow the new size. Without this, clipping would keep the previous
        ' shape after a resize.
        UpdateRegion()
    End Sub

    ' --- 둥근 모서리 경로 생성 ---
    Private Function GetRoundedRectanglePath(rect As RectangleF, radius As Single) As GraphicsPath
        Dim path As New GraphicsPath()
        Dim diameter As Single = radius * 2

        ' 반지름이 너무 커서 사각형 크기를 넘어가는 경우 방지
        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

        ' An empty or negative-size rectangle, or a non-positive radius, falls back to a plain
        ' rectangle.
        If diameter <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        Dim arcSize As New SizeF(diameter, diameter)
        Dim arcRect As New RectangleF(rect.Location, arcSize)

        ' 4개의 모서리(좌상, 우상, 우하, 좌하) 설정
        path.AddArc(arcRect, 180, 90) ' Top-Left
        ' One arc box is moved clockwise from corner to corner. GraphicsPath joins consecutive
        ' arcs with straight lines, so this order produces the four edges.
        arcRect.X = rect.Right - diameter
        path.AddArc(arcRect, 270, 90) ' Top-Right
        arcRect.Y = rect.Bottom - diameter
        path.AddArc(arcRect, 0, 90)   ' Bottom-Right
        arcRect.X = rect.Left
        path.AddArc(arcRect, 90, 90)  ' Bottom-Left

        path.CloseFigure()
        Return path
    End Function

    ' --- Region 업데이트 (배경이 사각형으로 남는 현상 완벽 해결) ---
    Private Sub UpdateRegion()
        ' 너무 작은 크기일 때 에러 방지
        If Me.Width <= 2 OrElse Me.Height <= 2 Then Return

        Dim rect As New RectangleF(0, 0, Me.Width, Me.Height)
        Using path As GraphicsPath = GetRoundedRectanglePath(rect, _cornerRadius)
            ' The old Region is disposed only after the new one is assigned, so the control never
            ' holds a disposed Region.
            Dim oldRegion = Me.Region
            ' The Region clips both painting and mouse hit-testing, so pixels outside the curve
            ' show the parent and ignore clicks.
            Me.Region = New Region(path)
            If oldRegion IsNot Nothing Then oldRegion.Dispose()
        End Using
    End Sub

    ' --- 실제 그리기 로직 ---
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics

        ' 최고 품질의 안티앨리어싱 설정
        g.SmoothingMode = SmoothingMode.AntiAlias

        Dim rect As New RectangleF(0, 0, Me.Width, Me.Height)

        ' 대부분의 배경 채우기는 OnPaintBackground가 아닌 OnPaint에서 처리하면 깜박임이 적습니다.
        Using path As GraphicsPath = GetRoundedRectanglePath(rect, _cornerRadius)
            ' 배경 채우기
            Using backBrush As New SolidBrush(Me.BackColor)
                g.FillPath(backBrush, path)
            End Using
        End Using

        ' 테두리 그리기
        If _borderThickness > 0 Then
            ' 테두리 두께의 절반만큼 안쪽으로 축소하여 테두리가 잘리지 않게 처리
            Dim inflate As Single = _borderThickness / 2.0F
            Dim borderRect As RectangleF = rect
            ' The pen is centred on the path, so insetting by half the thickness keeps the whole
            ' stroke inside the Region. Thickness 4 on 200x100 gives a 196x96 rectangle at (2,2)
            ' with radius 18.
            borderRect.Inflate(-inflate, -inflate)

            Dim borderRadius As Single = _cornerRadius - inflate
            If borderRadius < 1 Then borderRadius = 1

            Using borderPath As GraphicsPath = GetRoundedRectanglePath(borderRect, borderRadius)
                Using pen As New Pen(_borderColor, _borderThickness)
                    g.DrawPath(pen, borderPath)
                End Using
            End Using
        End If

        ' 자식 컨트롤들은 기본 Panel paint 로직에 의해 자동으로 다시 그려집니다.
        MyBase.OnPaint(e)
    End Sub

    ' --- 더블클릭 처리 ---
    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        ' MouseDoubleClick is raised only when no visible child control lies under the point.
        ' Skipping the base call means no handlers run.
        Dim child As Control = Me.GetChildAtPoint(e.Location, GetChildAtPointSkip.Invisible)
        If child Is Nothing Then
            ' 자식 컨트롤이 없는 빈 영역을 더블클릭한 경우에만 기본 처리를 합니다.
            MyBase.OnMouseDoubleClick(e)
        End If
    End Sub

End Class
