''' <summary>
''' Draws a pill-shaped toggle: the track is filled with OnColor when checked and OffColor when not,
''' and a white knob sits at the right or left end to match. Clicking flips Checked. The Checked
''' setter repaints and raises CheckedChanged only when the value really changes. The color setters
''' just store the value and invalidate, and OnPaint reads all three fields on the next paint.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class MiniSwitch
    Inherits Control

    Private _checked As Boolean = False
    Private _onColor As Color = Color.FromArgb(0, 200, 150)
    Private _offColor As Color = Color.FromArgb(239, 83, 80)

    Public Event CheckedChanged As EventHandler

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property OnColor As Color
        Get
            Return _onColor
        End Get
        Set(value As Color)
            _onColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property OffColor As Color
        Get
            Return _offColor
        End Get
        Set(value As Color)
            _offColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            ' Returning early means a handler that assigns the current value does not trigger
            ' another repaint or event.
            If _checked = value Then Return
            _checked = value
            Invalidate()
            ' The event is raised after the field is updated, so handlers that read Checked see
            ' the new state.
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Sub New()
        DoubleBuffered = True
        Size = New Size(26, 14)
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' These are inclusive right and bottom coordinates; at the default 26x14 size this gives
        ' w=25 and h=13.
        Dim w As Integer = Width - 1
        Dim h As Integer = Height - 1
        If w <= 0 Or h <= 0 Then Return

        Dim activeColor As Color = If(_checked, _onColor, _offColor)

        ' Integer half-height. With h=13, r=6, so each corner arc spans 12 px and the ends are
        ' joined by a 1 px straight edge.
        Dim r As Integer = h \ 2
        Using bgPath As New Drawing2D.GraphicsPath()
            bgPath.AddArc(0, 0, r * 2, r * 2, 180, 90)
            bgPath.AddArc(w - (r * 2), 0, r * 2, r * 2, 270, 90)
            bgPath.AddArc(w - (r * 2), h - (r * 2), r * 2, r * 2, 0, 90)
            bgPath.AddArc(0, h - (r * 2), r * 2, r * 2, 90, 90)
            bgPath.CloseFigure()

            Using b As New SolidBrush(activeColor)
                g.FillPath(b, bgPath)
            End Using
        End Using

        ' The knob is inset 2 px. With h=13 it is 9 px wide, at x=2 when off or x=25-9-2=14 when
        ' on; very short controls fall back to 1 px.
        Dim circleSize As Integer = h - 4
        If circleSize <= 0 Then circleSize = 1
        Dim circleX As Integer = If(_checked, w - circleSize - 2, 2)

        Dim circleRect As New Rectangle(circleX, 2, circleSize, circleSize)
        Using b As New SolidBrush(Color.White)
            g.FillEllipse(b, circleRect)
        End Using
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' Going through the property rather than the field makes a click repaint and raise
        ' CheckedChanged.
        Checked = Not Checked
    End Sub


End Class
