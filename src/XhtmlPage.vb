Namespace Global.Telerik.QuickStart
    ''' <summary>
    ''' The site's base page: every example page derives from it.
    ''' </summary>
    Public Class XhtmlPage
        Inherits System.Web.UI.Page
    End Class
End Namespace
