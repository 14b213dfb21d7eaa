' Provides a date entry box that pairs a borderless text field with a drop-down month calendar,
' and it paints its own rounded frame and arrow. The text field holds the date: Value and Text
' read it, and the calendar, the Enter key and losing focus all write yyyy-MM-dd text back into
' it. A click on the right-hand icon strip opens the calendar popup below the control, and picking
' a day writes that day and closes the popup. Unparsable text is replaced by the 0000-00-00
' placeholder, which Value reports as Nothing.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

<ToolboxItem(True)>
Public Class ModernDatePicker
    Inherits UserControl

    Private _calendar As New MonthCalendar()
    Private _popup As New ToolStripDropDown()
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach KeyDown and Leave to this text box.
    ''' </summary>
    Private WithEvents _inputBox As New TextBox()
    Private _borderColor As Color = Color.FromArgb(200, 184, 165)
    Private _cornerRadius As Integer = 4
    ''' <summary>
    ''' OnResize keeps the text box out of this strip, and OnMouseClick opens the calendar only for
    ''' clicks inside it; the painted arrow also falls inside it.
    ''' </summary>
    Private _iconWidth As Integer = 15 ' 아이콘 영역 너비

    Public Property Value As Date?
        Get
            ' 텍스트 박스에 입력된 문자열을 날짜로 변환하여 반환
            Dim d As Date
            ' Parsing uses the current culture, so the placeholder fails and yields Nothing, while
            ' any parsable text counts even before SyncDateFromText reformats it.
            If Date.TryParse(_inputBox.Text, d) Then
                Return d
            End If
            Return Nothing
        End Get
        Set(value As Date?)
            If value.HasValue Then
                ' Updating the calendar selection lets the popup open on the assigned day.
                _calendar.SelectionStart = value.Value
                _calendar.SelectionEnd = value.Value
                _inputBox.Text = value.Value.ToString("yyyy-MM-dd")
            Else
                _inputBox.Text = "0000-00-00"
            End If
        End Set
    End Property

    ' Text 속성을 오버라이드하여 _inputBox와 연동
    Public Overrides Property Text As String
        Get
            Return _inputBox.Text
        End Get
        Set(value As String)
            _inputBox.Text = value
        End Set
    End Property

    Public Sub New()
        Me.Size = New Size(120, 25) ' 높이 고정
        Me.BackColor = Color.FromArgb(230, 214, 195)
        Me.ForeColor = Color.FromArgb(90, 74, 63)
        Me.Font = New Font("Pretendard", 9, FontStyle.Bold)
        Me.DoubleBuffered = True

        ' [1] 입력창 설정 (테두리 없는 투명 텍스트 박스)
        _inputBox.BorderStyle = BorderStyle.None
        ' Colours and font are copied once here so the text box blends into the background that
        ' OnPaint fills.
        _inputBox.BackColor = Me.BackColor
        _inputBox.ForeColor = Me.ForeColor
        _inputBox.Font = Me.Font
        _inputBox.Text = "0000-00-00"
        Me.Controls.Add(_inputBox)

        ' [2] 드롭다운 설정
        _calendar.MaxSelectionCount = 1
        _calendar.BackColor = Color.White ' 캘린더 배경은 깔끔하게 흰색 추천
        _calendar.ForeColor = Color.FromArgb(90, 74, 63)
        _calendar.TitleBackColor = Color.FromArgb(230, 214, 195)
        _calendar.TitleForeColor = Color.FromArgb(90, 74, 63)
        _calendar.TrailingForeColor = Color.DimGray

        ' Hosting the calendar in a ToolStripDropDown lets it show as a popup outside the
        ' control's own bounds.
        Dim host As New ToolStripControlHost(_calendar)
        host.Padding = Padding.Empty
        _popup.Items.Add(host)
        _popup.Padding = Padding.Empty

        ' Because only one day can be selected, e.Start in the handler is the chosen day.
        AddHandler _calendar.DateSelected, AddressOf Calendar_DateSelected
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        ' 입력창은 달력 아이콘 영역을 제외한 왼쪽에 배치
        _inputBox.Width = Me.Width - _iconWidth - 6
        _inputBox.Location = New Point(5, (Me.Height - _inputBox.Height) \ 2)
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        ' 달력 아이콘 영역 클릭 시에만 달력 팝업
        If e.X > Me.Width - _iconWidth Then
            ' The offset (0, Me.Height) places the popup flush below the control's left edge.
            _popup.Show(Me, 0, Me.Height)
        End If
    End Sub

    Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs)
        ' The calendar already holds the clicked day, so only the text needs updating.
        _inputBox.Text = e.Start.ToString("yyyy-MM-dd")
        _popup.Close()
    End Sub

    ' === Enter 키 입력 시 날짜 동기화 ===
    Private Sub _inputBox_KeyDown(sender As Object, e As KeyEventArgs) Handles _inputBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' 엔터 소리 방지
            e.SuppressKeyPress = True
            SyncDateFromText()
        End If
    End Sub

    ' === 포커스가 벗어났을 때도 동기화 ===
    Private Sub _inputBox_Leave(sender As Object, e As EventArgs) Handles _inputBox.Leave
        SyncDateFromText()
    End Sub

    ' 텍스트를 해석하여 달력과 날짜 업데이트
    Private Sub SyncDateFromText()
        Dim d As Date
        If Date.TryParse(_inputBox.Text, d) Then
            ' 날짜 형식이 유효한 경우 달력에 반영
            _calendar.SelectionStart = d
            _calendar.SelectionEnd = d
            ' Parsable text in another layout is rewritten in the same form that the calendar and
            ' the Value setter produce.
            _inputBox.Text = d.ToString("yyyy-MM-dd") ' 포맷에 맞게 재설정
        Else
            ' 유효하지 않으면 0000-00-00으로 초기화
            If _inputBox.Text <> "0000-00-00" Then
                ' The check above skips reassigning the placeholder when it is already shown.
                _inputBox.Text = "0000-00-00"
            End If
        End If
    End Sub


    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias

        ' Width - 1 and Height - 1 keep the right and bottom edges of the one-pixel border inside
        ' the client area.
        Dim rect As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)

        ' 전체 외곽 테두리
        Using path = GetRoundedRectPath(rect, _cornerRadius)
            Using backBrush As New SolidBrush(Me.BackColor), borderPen As New Pen(_borderColor, 1)
                g.FillPath(backBrush, path)
                g.DrawPath(borderPen, path)
            End Using
        End Using

        ' 화살표 아이콘 만들기 (우측 중앙)
        Dim arrowSize As Integer = 8
        ' At size 120 × 25 the triangle spans X 108 to 116, with its top edge at Y 10 and its tip
        ' at Y 15, inside the icon strip.
        Dim arrowX As Integer = Me.Width - 12
        Dim arrowY As Integer = (Me.Height \ 2) - 2

        Dim arrowPoints As Point() = {
        New Point(arrowX, arrowY),
        New Point(arrowX + arrowSize, arrowY),
        New Point(arrowX + arrowSize \ 2, arrowY + 5)
    }

        Using brush As New SolidBrush(Me.ForeColor)
            g.FillPolygon(brush, arrowPoints)
        End Using
    End Sub

    ''' <summary>
    ''' Builds a closed outline from four quarter arcs of diameter 2 × radius, going clockwise from
    ''' the top-left corner; at radius 4 each arc fits an 8 × 8 box. The caller disposes the
    ''' returned path.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath()
        Dim d = radius * 2
        path.AddArc(rect.X, rect.Y, d, d, 180, 90)
        path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
        path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
        path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function

End Class
