''' <summary>
''' Carries five text values plus an IsNewAd flag, which stays False until a caller sets it.
''' </summary>
Public Class RealEstateDetailModel
    Public Property Price As String
    Public Property badgeType As String
    Public Property ConfirmDate As String
    Public Property AgentName As String
    Public Property SiteName As String



    Public Property IsNewAd As Boolean = False


End Class
