' Carries one client record between the UI and the server. Json.NET serializes its public
' properties by name, so each property name is the JSON key the server must match; for example,
' ClientName1 is sent as "ClientName1".
Imports System

Public Class ClientModel
    ''' <summary>
    ''' Declared as Integer, so a model built for insertion serializes ID as 0 unless it is
    ''' assigned.
    ''' </summary>
    Public Property ID As Integer
    Public Property Favorite As String
    Public Property CreateAt As String
    Public Property UpdateDate As String
    Public Property ManagerInCharge As String
    Public Property ClientType As String
    Public Property ClientGrade As String
    Public Property ClientName1 As String
    Public Property ClientContact1 As String
    Public Property ClientName2 As String
    Public Property ClientContact2 As String
    Public Property ClientName3 As String
    Public Property ClientContact3 As String
    Public Property ClientAddress As String
    Public Property ClientMemo As String
    Public Property ProgressStatus As String
    Public Property DesiredType As String
    Public Property Trade_Type As String
    Public Property TargetComplex As String
    Public Property TargetPyeong As String
    Public Property Budget As String
    Public Property BudgetLoan As String
    Public Property ConvertedP As String
    Public Property DesiredDate As String
    Public Property DesiredPrice As String
    ''' <summary>
    ''' Starts at 0, so a new model sends RegisteredCnt as 0 until it is set.
    ''' </summary>
    Public Property RegisteredCnt As Integer = 0

End Class
