' Stand-in for Telerik's UI controls, which no registry here serves: only the three classes
' that the page names, each doing the work of the ASP.NET control it inherits.

Public Class RadScriptManager
    Inherits System.Web.UI.ScriptManager
End Class

Public Class RadAjaxPanel
    Inherits System.Web.UI.WebControls.Panel
End Class

Public Class RadCodeBlock
    Inherits System.Web.UI.Control
End Class
