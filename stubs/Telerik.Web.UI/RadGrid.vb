' Stand-in for the Telerik controls, with the members this project uses.
Public Class RadStyleSheetManager : Inherits Control : End Class
''' <summary>
''' These three are empty controls here, so they render nothing and add no scripts, styles or
''' partial-page updates, unlike the Telerik controls of the same names.
''' </summary>
Public Class RadScriptManager : Inherits Control : End Class
Public Class RadAjaxManager : Inherits Control : End Class

Public Class RadGrid
    Inherits GridView

    Public Event ItemCreated(sender As Object, e As GridItemEventArgs)
    Public Event ItemCommand(sender As Object, e As GridCommandEventArgs)
    Public Property FormTemplate As ITemplate

    Public Sub New()
        ' Telerik's RadGrid adds no edit column unless told to, but this stub always shows
        ' GridView's generated Edit links.
        AutoGenerateEditButton = True
    End Sub

    Protected Overrides Function CreateRow(rowIndex As Integer, dataSourceIndex As Integer, rowType As DataControlRowType, rowState As DataControlRowState) As GridViewRow
        If rowType <> DataControlRowType.DataRow Then Return MyBase.CreateRow(rowIndex, dataSourceIndex, rowType, rowState)
        If (rowState And DataControlRowState.Edit) <> 0 Then Return New GridEditFormItem(rowIndex, dataSourceIndex, rowState)
        Return New GridDataItem(rowIndex, dataSourceIndex, rowState)
    End Function

    Protected Overrides Sub InitializeRow(row As GridViewRow, fields As DataControlField())
        If TypeOf row Is GridEditFormItem Then
            row.Cells.Add(New TableCell With {.ColumnSpan = fields.Length})
            FormTemplate.InstantiateIn(row.Cells(0))
        Else
            MyBase.InitializeRow(row, fields)
        End If
    End Sub

    Protected Overrides Sub OnRowCreated(e As GridViewRowEventArgs)
        MyBase.OnRowCreated(e)
        RaiseEvent ItemCreated(Me, New GridItemEventArgs With {.Item = e.Row})
    End Sub

    Protected Overrides Sub OnRowCommand(e As GridViewCommandEventArgs)
        ' Edit links post back to the grid with the row's index.
        Dim item = If(e.CommandSource Is Me, Rows(CInt(e.CommandArgument)), CType(e.CommandSource, Control).NamingContainer)
        RaiseEvent ItemCommand(Me, New GridCommandEventArgs With {.Item = item})
        MyBase.OnRowCommand(e)
    End Sub
End Class

Public Class GridDataItem
    Inherits GridViewRow

    Public Sub New(rowIndex As Integer, dataItemIndex As Integer, rowState As DataControlRowState)
        MyBase.New(rowIndex, dataItemIndex, DataControlRowType.DataRow, rowState)
    End Sub

    Default Public ReadOnly Property Item(columnName As String) As TableCell
        Get
            Return Cells.Cast(Of DataControlFieldCell).First(Function(cell) TryCast(cell.ContainingField, BoundField)?.DataField = columnName)
        End Get
    End Property
End Class

Public Class GridEditFormItem
    Inherits GridViewRow

    Public Sub New(rowIndex As Integer, dataItemIndex As Integer, rowState As DataControlRowState)
        MyBase.New(rowIndex, dataItemIndex, DataControlRowType.DataRow, rowState)
    End Sub
End Class

Public Class GridItemEventArgs
    Inherits EventArgs
    Public Item As Control
End Class

Public Class GridCommandEventArgs : Inherits GridItemEventArgs : End Class
