' Holds one real-estate listing row and its list of detail entries, and derives display values
' from them on each read. Display_Type and the First_ properties look into Details and fall back
' when it is empty or Nothing. NatchingImage draws a small colored dot chosen from NatchingStatus.
Imports System.Drawing.Drawing2D

Public Class RealEstateModel
    Public Property ID As Integer
    Public Property ComplexName As String
    Public Property PropertyType As String
    Public Property Trade_Type As String
    Public Property Building As String
    Public Property Floor As String
    Public Property Direction As String
    Public Property SupplyArea As String
    Public Property PrivateArea As String
    Public Property PyeongType As String
    Public Property Title_Price As String
    Public Property CheckedTime As String
    Public Property Natchingflag As Boolean
    Public Property NatchingID As String
    Public Property NatchingStatus As String
    Public Property GroupID As String

    ' 상세 데이터 리스트
    Public Property Details As New List(Of RealEstateDetailModel)

    ' 화면 표시용 데이터
    Public ReadOnly Property Display_Type As String
        Get
            ' The count is shown only for two or more entries: Trade_Type "X" with 3 details gives
            ' "X (3)", while 0 or 1 detail gives plain "X".
            If Details IsNot Nothing AndAlso Details.Count > 1 Then
                Return $"{Trade_Type} ({Details.Count})"
            End If
            Return Trade_Type
        End Get
    End Property

    Public ReadOnly Property First_Badge As String
        Get
            ' All First_ properties read Details(0), so list order decides which entry is shown;
            ' with no entries they return an empty string.
            If Details IsNot Nothing AndAlso Details.Count > 0 Then
                Return Details(0).badgeType
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property First_ConfirmDate As String
        Get
            If Details IsNot Nothing AndAlso Details.Count > 0 Then
                Return Details(0).ConfirmDate
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property First_Agent As String
        Get
            If Details IsNot Nothing AndAlso Details.Count > 0 Then
                Return Details(0).AgentName
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property First_Site As String
        Get
            If Details IsNot Nothing AndAlso Details.Count > 0 Then
                Return Details(0).SiteName
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property NatchingImage As Bitmap
        Get
            Dim targetBrush As Brush
            ' A Nothing status counts as empty, and trimming lets padded values still match; any
            ' unmatched value falls through to black.
            Select Case (If(NatchingStatus, "")).Trim()
                Case "초록색" : targetBrush = Brushes.LimeGreen
                Case "빨간색" : targetBrush = Brushes.Crimson
                Case "황색" : targetBrush = Brushes.Gold
                Case "파란색" : targetBrush = Brushes.Blue
                Case Else : targetBrush = Brushes.Black
            End Select
            ' A new bitmap is built on every read, so each get returns a separate image.
            Dim bmp As New Bitmap(14, 14)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.Clear(Color.Transparent)
                ' The ellipse fills the whole transparent 14x14 canvas, so the corners stay clear
                ' and anti-aliasing softens the edge.
                g.FillEllipse(targetBrush, 0, 0, 14, 14)
            End Using


            Return bmp
        End Get
    End Property
End Class
