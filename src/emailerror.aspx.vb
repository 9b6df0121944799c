''' <summary>
''' A web page class with no members of its own, relying on what System.Web.UI.Page provides.
''' </summary>
Public Class error_emailerror
    Inherits System.Web.UI.Page
End Class
