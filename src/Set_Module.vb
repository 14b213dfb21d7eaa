''' <summary>
''' Global login state: Log_ini holds the ID and password that SendLogin posts, and Ini clears them
''' and stamps 승인시간 with the current time.
''' </summary>
Module Set_Module
    Public 공지파일 As String
    Public MasterID As Boolean
    Public 현재버전 As String

    Public Log_ini As Login_Type
    Public Structure Login_Type
        Public P_ID As String
        Public P_PW As String
        Public Authkey As String
        Public 승인시간 As Date
        Public Sub Ini()
            P_ID = ""
            P_PW = ""
            Authkey = ""
            승인시간 = Now
        End Sub
    End Structure
End Module
