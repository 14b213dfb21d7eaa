' Declares the controls of a Windows Forms window with an embedded WebView2 browser. The window
' has back, forward and refresh navigation, a URL box, a progress bar, a result grid, a log list
' and total text boxes. The constructor builds the layout first, and Dispose releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Temp_Form
    Inherits System.Windows.Forms.Form

    'Windows Form Designer에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach automatically whenever a control is
    ''' assigned to one of these fields.
    ''' </summary>
    Friend WithEvents Pnl_네이버검색 As Panel
    Friend WithEvents Web_Browser As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents Pnl_Progress As Panel
    Friend WithEvents ResultDataGrid As DataGridView
    Friend WithEvents Log_Box As ListBox
    Friend WithEvents Pnl_Control As Panel
    Friend WithEvents Btn_Back As ModernHoverButton
    Friend WithEvents TX_URL As TextBox
    Friend WithEvents Btn_Refresh As ModernHoverButton
    Friend WithEvents Btn_Forward As ModernHoverButton
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pnl_Action As Panel
    Friend WithEvents Btn_Start As ModernTradeButton
    Friend WithEvents Btn_Stop As ModernTradeButton
    Friend WithEvents Btn_단지설정 As ModernTradeButton
    Friend WithEvents Btn_RefreshList As ModernHoverButton
    Friend WithEvents CO_Search단지 As ModernComboBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ModernPanel26 As ModernPanel
    Friend WithEvents TX_Total1 As ModernTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TX_Total As ModernTextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents TX_Total3 As ModernTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TX_Total2 As ModernTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Btn_엑셀출력 As ModernHoverButton
    Friend WithEvents CO_SearchType As ModernComboBox
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents TX_Search_Grid As TextBox
    Friend WithEvents Btn_Search_Grid As ModernHoverButton
    Friend WithEvents Btn_Matching As ModernTradeButton

    ''' <summary>
    ''' Starts ascending; toggling it flips the sort direction.
    ''' </summary>
    Private sortAscending As Boolean = True

    ''' <summary>
    ''' Every WithEvents field stays Nothing until InitializeComponent assigns it, so nothing may
    ''' touch the controls before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' A False disposing value means finalizer cleanup, where other managed objects must
            ' not be touched; components can also be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form is still released even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
