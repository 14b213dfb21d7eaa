''' <summary>
''' Wraps a borderless single-line TextBox in a user control that paints its own rounded background
''' and border and clips itself to the same shape. Text, ForeColor, Font, InnerBackColor and
''' TextAlign are forwarded to the inner box. AdjustTextBoxPosition centers the box vertically and
''' insets it by the corner radius whenever size, font or radius change. With AutoShrinkFont on,
''' each text change re-measures the content and steps the inner font down in half-point steps until
''' it fits. With it off, the inner font is reset to the control's Font. Enter is turned into a Tab
''' so focus moves on.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class ModernTextBox
    Inherits UserControl

    ' ==========================================
    ' 컨트롤 (Controls)
    ' ==========================================
    Public txtInput As TextBox
    ''' <summary>
    ''' Used both for the painted shape and the inner TextBox, so the two read as one surface.
    ''' </summary>
    Private _innerBackColor As Color = Color.FromArgb(17, 19, 26)
    Private _borderColor As Color = Color.FromArgb(38, 43, 52)
    Private _cornerRadius As Integer = 4
    Private _autoShrinkFont As Boolean = False
    Private _minFontSize As Single = 6.0F

    ' ==========================================
    ' 속성 (Properties)
    ' ==========================================
    <System.ComponentModel.Browsable(True)>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)>
    <System.ComponentModel.Category("Custom Appearance")>
    Public Overrides Property [Text] As String
        Get
            ' Guards against calls made before the constructor has created txtInput.
            Return If(txtInput IsNot Nothing, txtInput.Text, "")
        End Get
        Set(value As String)
            If txtInput IsNot Nothing Then txtInput.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property InnerBackColor As Color
        Get
            Return _innerBackColor
        End Get
        Set(value As Color)
            _innerBackColor = value
            If txtInput IsNot Nothing Then txtInput.BackColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            MyBase.ForeColor = value
            If txtInput IsNot Nothing Then txtInput.ForeColor = value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Custom Appearance")>
    Public Overrides Property Font As Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Font)
            ' The inner font is reset and then re-shrunk if needed. Position is recalculated
            ' because a single-line TextBox changes height with its font.
            MyBase.Font = value
            If txtInput IsNot Nothing Then
                txtInput.Font = value
                AdjustTextBoxPosition()
                AdjustFontSize()
            End If
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property TextAlign As HorizontalAlignment
        Get
            ' There is no Nothing check, so this relies on the constructor having created
            ' txtInput.
            Return txtInput.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            txtInput.TextAlign = value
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

    <System.ComponentModel.Category("Custom Appearance")>
    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            ' The radius also sets the horizontal padding in AdjustTextBoxPosition, keeping text
            ' clear of the rounded ends.
            _cornerRadius = Math.Max(0, value)
            UpdateControlRegion()
            AdjustTextBoxPosition()
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Behavior")>
    <System.ComponentModel.Description("텍스트가 길어지면 폰트 크기를 자동으로 줄입니다.")>
    Public Property AutoShrinkFont As Boolean
        Get
            Return _autoShrinkFont
        End Get
        Set(value As Boolean)
            _autoShrinkFont = value
            ' Applied at once, so turning the option off restores the full font right away.
            AdjustFontSize()
        End Set
    End Property

    <System.ComponentModel.Category("Custom Behavior")>
    <System.ComponentModel.Description("자동으로 줄어들 수 있는 최소 폰트 크기를 설정합니다.")>
    Public Property MinFontSize As Single
        Get
            Return _minFontSize
        End Get
        Set(value As Single)
            ' Floors the minimum at 1 pt before the next shrink pass uses it.
            _minFontSize = Math.Max(1.0F, value)
            AdjustFontSize()
        End Set
    End Property

    ' ==========================================
    ' 생성자 (Constructor)
    ' ==========================================
    Public Sub New()
        ' SupportsTransparentBackColor must be set before BackColor is made transparent below.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        DoubleBuffered = True
        Size = New Size(100, 26)
        BackColor = Color.Transparent
        ' Base setters are used here because txtInput does not exist yet; the inner box is then
        ' initialized from these values.
        MyBase.ForeColor = Color.White
        MyBase.Font = New Font("JetBrains Mono", 8.249999F, FontStyle.Bold)

        txtInput = New TextBox() With {
            .BorderStyle = BorderStyle.None,
            .BackColor = _innerBackColor,
            .ForeColor = MyBase.ForeColor,
            .Font = MyBase.Font,
            .Multiline = False,
            .TextAlign = HorizontalAlignment.Left
        }
        Me.Controls.Add(txtInput)

        ' Size was set before txtInput existed, when layout returned early, so layout is done once
        ' explicitly here.
        UpdateControlRegion()
        AdjustTextBoxPosition()

        AddHandler txtInput.KeyDown, AddressOf OnInputKeyDown
        AddHandler txtInput.TextChanged, AddressOf OnInputTextChanged
    End Sub

    Private Sub OnInputKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps Enter from reaching the TextBox, and the queued Tab moves
            ' focus to the next control in tab order.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub OnInputTextChanged(sender As Object, e As EventArgs)
        AdjustFontSize()
    End Sub

    Private Sub AdjustFontSize()
        If txtInput Is Nothing Then Return

        ' With shrinking off or an empty box, the inner font goes back to the control's Font. Only
        ' Size is compared, so family or style changes come through the Font setter.
        If Not _autoShrinkFont OrElse String.IsNullOrEmpty(txtInput.Text) Then
            If txtInput.Font.Size <> Font.Size Then
                txtInput.Font = New Font(Font.FontFamily, Font.Size, Font.Style)
                AdjustTextBoxPosition()
            End If
            Return
        End If

        ' Each pass starts from the full size, so shortening the text lets the font grow back. The
        ' limit is checked before each 0.5 step, so Font 8.25 with MinFontSize 6 tries 8.25, 7.75,
        ' 7.25, 6.75, 6.25 and ends at 5.75.
        Dim currentFontSize As Single = Font.Size
        Dim currentFont As New Font(Font.FontFamily, currentFontSize, Font.Style)
        ' Keeps 5 px of slack; at the default width of 100 the box is 92 px, so text must measure
        ' at most 87 px.
        Dim availableWidth As Integer = txtInput.Width - 5
        Dim textSize As Integer = TextRenderer.MeasureText(txtInput.Text, currentFont).Width

        While textSize > availableWidth AndAlso currentFontSize > _minFontSize
            currentFontSize -= 0.5F
            ' Each rejected candidate is disposed before the next one is built.
            currentFont.Dispose()
            currentFont = New Font(Font.FontFamily, currentFontSize, Font.Style)
            textSize = TextRenderer.MeasureText(txtInput.Text, currentFont).Width
        End While

        ' txtInput takes the new font only when the size differs; otherwise the unused candidate
        ' is disposed.
        If txtInput.Font.Size <> currentFontSize Then
            txtInput.Font = currentFont
            AdjustTextBoxPosition()
        Else
            currentFont.Dispose()
        End If
    End Sub

    Private Sub AdjustTextBoxPosition()
        If txtInput Is Nothing Then Return
        ' Padding is at least 4 px and grows with the radius: radius 10 gives 10 px on each side.
        Dim paddingLeft As Integer = Math.Max(4, _cornerRadius)
        ' Integer centering: a 15 px tall box in a 26 px control lands at y=5; a box taller than
        ' the control is pinned to 0.
        Dim paddingY As Integer = Math.Max(0, (Height - txtInput.Height) \ 2)
        txtInput.Location = New Point(paddingLeft, paddingY)
        txtInput.Width = Math.Max(1, Width - (paddingLeft * 2))
    End Sub

    ' ==========================================
    ' Region 설정 및 크기 변경 시 처리
    ' ==========================================
    Private Sub UpdateControlRegion()
        ' Tiny sizes keep the previous Region.
        If Me.Width <= 10 OrElse Me.Height <= 10 Then Return
        Dim rect As New Rectangle(0, 0, Width, Height)
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            If Region IsNot Nothing Then Region.Dispose()
            Region = New Region(path)
        End Using
    End Sub

    ''' <summary>
    ''' The box is repositioned first so AdjustFontSize measures against the new width; the clip
    ''' Region follows.
    ''' </summary>
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        AdjustTextBoxPosition()
        AdjustFontSize()
        UpdateControlRegion()
    End Sub

    ' ==========================================
    ' 라운드 사각형 GraphicsPath 생성 도우미
    ' ==========================================
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        Dim diameter As Integer = radius * 2
        If diameter > rect.Width Then diameter = rect.Width
        If diameter > rect.Height Then diameter = rect.Height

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

        path.CloseFigure()
        Return path
    End Function

    ' ==========================================
    ' 페인트 (그리기) 이벤트 오버라이드
    ' ==========================================
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        If Me.Width <= 10 OrElse Me.Height <= 10 Then Return

        ' Subtracting 1 keeps the 1 px border pen inside the clipped area.
        Dim rect As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)

        ' 1. 둥근 모서리 배경 및 테두리 그리기
        Using path As Drawing2D.GraphicsPath = GetRoundedRectPath(rect, _cornerRadius)
            ' Filled with InnerBackColor, not BackColor, which stays transparent outside the
            ' rounded shape.
            Using b As New SolidBrush(_innerBackColor)
                g.FillPath(b, path)
            End Using
            Using p As New Pen(_borderColor, 1.0F)
                g.DrawPath(p, path)
            End Using
        End Using
    End Sub

    Public Sub Clear()
        ' Empties the inner box, which raises its TextChanged and so runs AdjustFontSize.
        If txtInput IsNot Nothing Then txtInput.Clear()
    End Sub
End Class
