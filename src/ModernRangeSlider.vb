' Draws a horizontal two-thumb slider that selects a sub-range between Minimum and Maximum, and
' lets the user drag either thumb with the left mouse button. Values map to pixels along a track
' inset by half a thumb at each end. OnPaint, OnMouseDown and OnMouseMove each compute that same
' mapping, so they must change together. While Minimum does not exceed Maximum, the properties and
' the drag code keep Minimum ≤ ValueMin ≤ ValueMax ≤ Maximum. Two drag flags carry state from
' mouse down through the moves until mouse up.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' DefaultEvent makes ValueChanged the handler the designer creates when the control is
''' double-clicked.
''' </summary>
<ToolboxItem(True)>
<DefaultEvent("ValueChanged")>
Public Class ModernRangeSlider
    Inherits Control

    ' 내부 변수
    Private _minimum As Integer = 0
    Private _maximum As Integer = 100
    Private _valueMin As Integer = 0
    Private _valueMax As Integer = 100

    ' 속성 변경 이벤트
    Public Event ValueChanged As EventHandler

    ' 속성
    <Category("Range"), Description("슬라이더의 최소값을 설정합니다.")>
    Public Property Minimum As Integer
        Get
            Return _minimum
        End Get
        Set(value As Integer)
            _minimum = value
            ' Raising Minimum pulls ValueMin, and ValueMax when it lies below, up to it without
            ' raising ValueChanged.
            If _valueMin < _minimum Then _valueMin = _minimum
            If _valueMax < _minimum Then _valueMax = _minimum
            Invalidate()
        End Set
    End Property

    <Category("Range"), Description("슬라이더의 최대값을 설정합니다.")>
    Public Property Maximum As Integer
        Get
            Return _maximum
        End Get
        Set(value As Integer)
            ' Lowering Maximum pulls ValueMax, and ValueMin when it lies above, down to it, again
            ' without raising ValueChanged.
            _maximum = value
            If _valueMax > _maximum Then _valueMax = _maximum
            If _valueMin > _maximum Then _valueMin = _maximum
            Invalidate()
        End Set
    End Property

    <Category("Range"), Description("현재 선택된 최소값을 설정합니다.")>
    Public Property ValueMin As Integer
        Get
            Return _valueMin
        End Get
        Set(value As Integer)
            ' Clamps into Minimum..ValueMax, so with ValueMax at 60 an assignment of 80 stores 60;
            ' the event is raised even when the stored value does not change.
            If value < _minimum Then value = _minimum
            If value > _valueMax Then value = _valueMax
            _valueMin = value
            Invalidate()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    <Category("Range"), Description("현재 선택된 최대값을 설정합니다.")>
    Public Property ValueMax As Integer
        Get
            Return _valueMax
        End Get
        Set(value As Integer)
            ' Clamps into ValueMin..Maximum, so the max thumb can never pass below the min thumb.
            If value > _maximum Then value = _maximum
            If value < _valueMin Then value = _valueMin
            _valueMax = value
            Invalidate()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    ' 색상 설정
    Public Property TrackColor As Color = Color.FromArgb(220, 222, 224) ' 전체 배경 트랙
    ''' <summary>
    ''' These colours are read only in OnPaint.
    ''' </summary>
    Public Property RangeColor As Color = Color.FromArgb(9, 171, 73) ' 선택 구간 (프리미어리그 그린)
    Public Property ThumbColor As Color = Color.White ' 손잡이

    ' 내부 상태 변수
    Private Const ThumbSize As Integer = 16
    ''' <summary>
    ''' These flags are set in OnMouseDown, read in OnMouseMove and cleared in OnMouseUp; the ElseIf
    ''' in the hit test sets at most one of them per press.
    ''' </summary>
    Private isDraggingMin As Boolean = False
    Private isDraggingMax As Boolean = False

    ' 생성자: 더블 버퍼링 설정
    Public Sub New()
        ' SupportsTransparentBackColor is required for the Transparent BackColor set below. Double
        ' buffering with AllPaintingInWmPaint reduces flicker while dragging, and ResizeRedraw
        ' repaints the control when its size changes.
        SetStyle(ControlStyles.UserPaint _
                 Or ControlStyles.ResizeRedraw _
                 Or ControlStyles.SupportsTransparentBackColor _
                 Or ControlStyles.AllPaintingInWmPaint _
                 Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.BackColor = Color.Transparent
        Me.Size = New Size(200, 30)
    End Sub

    ' 그리기
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias

        ' 트랙 높이 및 슬라이더 영역 계산
        Dim trackHeight As Integer = 6
        Dim trackTop As Integer = (Me.Height - trackHeight) \ 2
        ' The track is inset by half a thumb at each end so that a thumb centred on either end
        ' stays fully visible; at width 200 the track runs from X 8 to 192, 184 pixels long.
        Dim trackWidth As Integer = Me.Width - ThumbSize

        ' 전체 트랙 배경 (둥근 사각형)
        Dim trackRect As New Rectangle(ThumbSize \ 2, trackTop, trackWidth, trackHeight)
        Using path = GetRoundedRect(trackRect, trackHeight \ 2),
              backBrush As New SolidBrush(TrackColor)
            g.FillPath(backBrush, path)
        End Using

        ' 선택 구간 계산
        Dim range = _maximum - _minimum
        If range = 0 Then range = 1 ' 0으로 나누기 방지

        ' The / operator divides in floating point, so the fraction is kept until CInt rounds it;
        ' with range 0 to 100 and a value of 25 the centre is 8 + 0.25 × 184 = 54.
        Dim thumbXMin As Integer = ThumbSize \ 2 + CInt((_valueMin - _minimum) / range * trackWidth)
        Dim thumbXMax As Integer = ThumbSize \ 2 + CInt((_valueMax - _minimum) / range * trackWidth)

        ' 선택된 구간 그리기 (둥근 사각형)
        Dim selectedWidth = thumbXMax - thumbXMin
        ' When both thumbs sit on the same pixel, no selected segment is drawn.
        If selectedWidth > 0 Then
            Dim selectedRect As New Rectangle(thumbXMin, trackTop, selectedWidth, trackHeight)
            Using path = GetRoundedRect(selectedRect, trackHeight \ 2),
                  rangeBrush As New SolidBrush(RangeColor)
                g.FillPath(rangeBrush, path)
            End Using
        End If

        ' 손잡이 그리기 (둥근 형태 + 약간의 그림자)
        Dim drawThumb = Sub(x As Integer)
                            ' Each thumb is a ThumbSize circle centred on x and centred vertically
                            ' in the control.
                            Dim thumbRect As New Rectangle(x - ThumbSize \ 2, (Me.Height - ThumbSize) \ 2, ThumbSize, ThumbSize)

                            ' 그림자 효과 (약간 아래로)
                            Dim shadowRect = thumbRect
                            shadowRect.Offset(0, 1)
                            ' The shadow is black at alpha 50, one pixel lower and drawn before
                            ' the body, so only a thin bottom edge shows.
                            Using shadowBrush As New SolidBrush(Color.FromArgb(50, 0, 0, 0))
                                g.FillEllipse(shadowBrush, shadowRect)
                            End Using

                            ' 손잡이 본체
                            Using thumbBrush As New SolidBrush(ThumbColor)
                                g.FillEllipse(thumbBrush, thumbRect)
                            End Using

                            ' 테두리 (옅은 회색)
                            Using borderPen As New Pen(Color.LightGray, 1)
                                g.DrawEllipse(borderPen, thumbRect)
                            End Using
                        End Sub

        ' 손잡이(Thumb) 그리기 (Max, Min 순서대로)
        drawThumb(thumbXMax)
        drawThumb(thumbXMin)
    End Sub

    ' 둥근 사각형 경로 생성
    Private Function GetRoundedRect(rect As Rectangle, radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath()
        ' A zero or negative radius yields a plain rectangle, so no zero-size arcs are added.
        If radius <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If

        ' With the track radius of 3, each arc box is 6 × 6, the full track height, so the ends
        ' become semicircles.
        Dim d = radius * 2
        path.AddArc(rect.X, rect.Y, d, d, 180, 90)
        path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
        path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
        path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
        path.CloseFigure()

        Return path
    End Function

    ' 마우스 다운 (드래그 시작)
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Dim trackWidth = Me.Width - ThumbSize
            Dim range = _maximum - _minimum
            If range = 0 Then range = 1

            ' This must match the formula in OnPaint so that the hit boxes sit exactly over the
            ' drawn thumbs.
            Dim thumbXMin As Integer = ThumbSize \ 2 + CInt((_valueMin - _minimum) / range * trackWidth)
            Dim thumbXMax As Integer = ThumbSize \ 2 + CInt((_valueMax - _minimum) / range * trackWidth)

            ' Each hit box is the thumb's bounding square, so corners just outside the circle
            ' still start a drag.
            Dim rectMin As New Rectangle(thumbXMin - ThumbSize \ 2, (Me.Height - ThumbSize) \ 2, ThumbSize, ThumbSize)
            Dim rectMax As New Rectangle(thumbXMax - ThumbSize \ 2, (Me.Height - ThumbSize) \ 2, ThumbSize, ThumbSize)

            ' The min thumb is tested first, so it takes the drag when both hit areas contain the
            ' point, unless both thumbs sit at the range start, where only the max thumb can move.
            If rectMin.Contains(e.Location) AndAlso _valueMax > _minimum Then
                isDraggingMin = True
            ElseIf rectMax.Contains(e.Location) Then
                isDraggingMax = True
            End If
        End If

        MyBase.OnMouseDown(e)
    End Sub

    ' 마우스 이동 (드래그 중)
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        If (isDraggingMin Or isDraggingMax) Then
            Dim trackWidth = Me.Width - ThumbSize
            Dim range = _maximum - _minimum
            If range = 0 Then range = 1

            ' Converts the pointer back to a track offset clamped to 0..trackWidth, which keeps
            ' newValue within Minimum..Maximum; at width 200 and range 0 to 100, X 100 gives posX
            ' 92, and 92 / 184 × 100 = 50.
            Dim posX = e.X - ThumbSize \ 2
            If posX < 0 Then posX = 0
            If posX > trackWidth Then posX = trackWidth

            Dim newValue = _minimum + CInt(posX / trackWidth * range)

            If isDraggingMin Then
                If newValue > _valueMax Then newValue = _valueMax
                ' Fields are written directly instead of through ValueMin and ValueMax, so only
                ' the single event below is raised; the clamp stops the dragged thumb at the other
                ' one.
                _valueMin = newValue
            End If

            If isDraggingMax Then
                If newValue < _valueMin Then newValue = _valueMin
                _valueMax = newValue
            End If

            Invalidate()
            ' Raised on each mouse move during a drag, even when the value is unchanged.
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End If

        MyBase.OnMouseMove(e)
    End Sub

    ' 마우스 업 (드래그 종료)
    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        ' Any button release clears both flags and ends the drag.
        isDraggingMin = False
        isDraggingMax = False
        MyBase.OnMouseUp(e)
    End Sub

End Class
