' A designer component that turns an assigned form into a borderless window clipped to a rounded
' rectangle. Setting TargetForm strips the border and applies the region at once. After that, each
' Resize of that form and each runtime change to CornerRadius rebuilds the region through
' ApplyRegion. ApplyRegion sizes the region from the form's current Width and Height.
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Windows.Forms

#Region "FormEllipse"

<ToolboxItem(True)>
Public Class FormEllipse
    Inherits Component

#Region "CreateRoundRectRgn, Declare"

    ''' <summary>
    ''' Returns a GDI region handle that the caller owns until DeleteObject releases it.
    ''' </summary>
    <DllImport("Gdi32.dll")>
    Private Shared Function CreateRoundRectRgn _
        (ByVal nLeftRect As Integer _
           , ByVal nTopRect As Integer _
           , ByVal nRightRect As Integer _
           , ByVal nBottomRect As Integer _
           , ByVal nWidthEllipse As Integer _
           , ByVal nHeightEllipse As Integer
        ) As IntPtr
    End Function

    <DllImport("Gdi32.dll")>
    Private Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
    End Function

#End Region

#Region "Field, _targetForm"
    ''' <summary>
    ''' WithEvents lets Handles attach the Resize handler to whichever form is assigned. Reassigning
    ''' the field detaches the previous form's handler.
    ''' </summary>
    Private WithEvents _targetForm As Form

    <Category("Behavior")>
    <Description("라운드 효과를 줄 대상을 선택하세요.")>
    Public Property TargetForm() As Form
        Get
            Return _targetForm
        End Get

        Set(ByVal value As Form)
            _targetForm = value

            'Sets
            If Not _targetForm Is Nothing Then
                _targetForm.FormBorderStyle = FormBorderStyle.None
                ApplyRegion()
            End If
        End Set
    End Property
#End Region

#Region "CornerRadius"
    Dim _cornerRadius As Integer = 30
    <Category("Appearance")>
    <Description("모서리 둥글기 값을 설정하세요.")>
    Public Property CornerRadius() As Integer
        Get
            Return _cornerRadius
        End Get
        Set(ByVal value As Integer)
            _cornerRadius = value

            'Sets
            If Not DesignMode Then ApplyRegion()
        End Set
    End Property

#End Region

#Region "Form Event Handlers, _targetForm_Resize"

    Private Sub _targetForm_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles _targetForm.Resize
        ' The region is a fixed pixel shape, so without this rebuild a form that grows would stay
        ' clipped to its old size.
        ApplyRegion()
    End Sub

#End Region

#Region "ApplyRegion()"
    Private Sub ApplyRegion()
        ' CornerRadius is passed as the corner ellipse's width and height, so it acts as a
        ' diameter. The default 30 gives roughly 15-pixel rounding. Region.FromHrgn copies the GDI
        ' region, so the handle is deleted after it, and the form's previous Region is disposed.
        If Not _targetForm Is Nothing Then
            Dim oldRegion As Region = _targetForm.Region
            Dim hRgn As IntPtr = CreateRoundRectRgn( _
              0 _
            , 0 _
            , _targetForm.Width _
            , _targetForm.Height _
            , _cornerRadius _
            , _cornerRadius)
            _targetForm.Region = Region.FromHrgn(hRgn)
            DeleteObject(hRgn)
            If oldRegion IsNot Nothing Then oldRegion.Dispose()
        End If
    End Sub

#End Region

End Class

#End Region
