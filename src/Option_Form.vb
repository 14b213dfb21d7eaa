' Lets the borderless options window be dragged by its title area, and fills the option controls
' from shared settings objects.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Security.Principal
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class Option_Form
    Inherits System.Windows.Forms.Form

    Private Sub pnlTitleBar_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTitleBar.MouseDown, LB_Title.MouseDown, Pic_Logo.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Releasing mouse capture first lets Windows take over, and the non-client button-down
            ' with the caption hit-test (&HA1, 2) moves the form as if its title bar were dragged.
            ReleaseCapture() : SendMessageA(Me.Handle, &HA1, 2, 0)
        End If
    End Sub

    Private Sub LoadUIFromVariables()
        ' 1. 명칭 불러오기 (인덱스 0~34)
        For i As Integer = 0 To 34
            Dim ctrlName As String = "CK_Header_" & i
            ' The search covers nested containers, and a missing control gives Nothing, so that
            ' index is skipped.
            Dim ck = CType(Controls.Find(ctrlName, True).FirstOrDefault, ModernCheckBox)
            If ck IsNot Nothing Then
                ck.Checked = CheckHeader(i).Active
            End If
        Next

        ' 2. 동작시간 불러오기 (인덱스 0~23)
        For i As Integer = 0 To 23
            Dim ctrlName As String = "CK_동작시간_" & i
            Dim ck = CType(Controls.Find(ctrlName, True).FirstOrDefault, ModernCheckBox)

            ' Execution_Time 배열에 데이터가 있으면 불러오고, 없으면 초기화
            If Execution_Time IsNot Nothing AndAlso i < Execution_Time.Length AndAlso Execution_Time(i) IsNot Nothing Then
                ck.Checked = Execution_Time(i).Active
            Else
                ' An entry is cleared when the array is Nothing, shorter than the index, or empty
                ' there; a 10-item array leaves boxes 10 to 23 unchecked.
                ck.Checked = False
            End If
        Next

        If Not Set_Option.CompanyName Is Nothing Then
            TX_CompanyName.Text = Set_Option.CompanyName
        End If

        If Not Set_Option.UserName Is Nothing Then
            TX_UserName.Text = Set_Option.UserName
        End If

        If Not Set_Option.ListFont Is Nothing Then
            CO_Font.Text = Set_Option.ListFont
        End If

        CO_F_Size.Text = Set_Option.ListFontSize

    End Sub

End Class
