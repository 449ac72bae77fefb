' Stand-in: Mono's GridView numbers the rows of every page from 0 in DataItemIndex, where .NET gives the row's
' index in the whole data source; the page's Sl# column is DataItemIndex + 1. This class (in Namespace ASP, so the
' page's "New GridView()" binds to it) is the real grid with the row's index in the data source handed on.
Namespace ASP
    Public Class GridView
        Inherits System.Web.UI.WebControls.GridView

        Protected Overrides Function CreateRow(ByVal rowIndex As Integer, ByVal dataSourceIndex As Integer, ByVal rowType As DataControlRowType, ByVal rowState As DataControlRowState) As GridViewRow
            If rowType = DataControlRowType.DataRow AndAlso AllowPaging Then dataSourceIndex += PageIndex * PageSize
            Return MyBase.CreateRow(rowIndex, dataSourceIndex, rowType, rowState)
        End Function
    End Class
End Namespace
