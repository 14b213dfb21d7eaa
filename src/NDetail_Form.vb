''' <summary>
''' Shows one collected ad. Labels come from the model, then the grid is cleared and filled with one
''' row per detail entry, with new ads marked "신규".
''' </summary>
Public Class NDetail_Form

    Public Sub SetDetailData(model As RealEstateModel)
        LB_단지명.Text = model.ComplexName
        LB_유형.Text = model.PropertyType & " " & model.Trade_Type
        LB_동.Text = model.Building
        LB_층.Text = model.Floor
        LB_면적.Text = model.SupplyArea & "/" & model.PrivateArea
        LB_가격.Text = model.Title_Price

        DetailGrid.Rows.Clear()
        For Each d In model.Details
            DetailGrid.Rows.Add(d.Price, d.badgeType, d.ConfirmDate, d.AgentName, d.SiteName, If(d.IsNewAd, "신규", ""))
        Next
    End Sub

End Class
