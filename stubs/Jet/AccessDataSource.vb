' Stand-in for the Access engine, which Mono lacks: reads the data file with SQLite.
Public Class AccessDataSource
    Inherits System.Web.UI.WebControls.AccessDataSource

    Protected Overrides Function CreateDataSourceView(viewName As String) As SqlDataSourceView
        Return New SqlDataSourceView(Me, viewName, Context)
    End Function

    Protected Overrides Function GetDbProviderFactory() As Common.DbProviderFactory
        Return Common.DbProviderFactories.GetFactory("Mono.Data.Sqlite")
    End Function
End Class
