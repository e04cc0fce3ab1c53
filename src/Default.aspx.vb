' A command on a grid data row saves that row's Dictationid cell text in session state, and when
' the grid then creates an edit form, its textB box shows the saved id.
Imports Telerik.Web.UI
Imports System.Data.Odbc
Imports System.Web.UI.WebControls
Partial Public Class _Default
    Inherits System.Web.UI.Page

    Public Sub RadGrid1_ItemCreated(ByVal sender As Object, ByVal e As Telerik.Web.UI.GridItemEventArgs)
        If TypeOf e.Item Is GridEditFormItem Then
            Dim textB As TextBox
            textB = TryCast(e.Item.FindControl("textB"), TextBox)
            If Not textB Is Nothing Then
                textB.Text = "The Dictation Id is " & Convert.ToString(Session("Dictationid"))
            End If
        End If

    End Sub
    Public Sub RadGrid1_ItemCommand(ByVal source As Object, ByVal e As Telerik.Web.UI.GridCommandEventArgs)
        Dim gridDataItem As Telerik.Web.UI.GridDataItem = TryCast(e.Item, Telerik.Web.UI.GridDataItem)
        ' Commands from non-data items such as headers or footers leave the saved id unchanged.
        If gridDataItem IsNot Nothing Then
            Session("Dictationid") = gridDataItem("Dictationid").Text
        End If


    End Sub

End Class
