' Clicking the matching button awaits a module routine, passing the trimmed search text and
' dbManager.
Imports System.Data.SQLite

Partial Public Class Temp_Form
    Inherits System.Windows.Forms.Form

    Private Async Sub Btn_Matching_Click(sender As Object, e As EventArgs) Handles Btn_Matching.Click
        ' Trim removes leading and trailing whitespace from the entered text before it is passed
        ' on.
        Await DB_Module.RunAdMatchingForComplexAsync(CO_Search단지.Text.Trim, dbManager)
    End Sub
End Class
