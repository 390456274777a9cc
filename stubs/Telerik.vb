' Stand-ins for Telerik's RadScriptManager and RadAjaxManager (Telerik.Web.UI), which no registry here serves.
' They carry only what the page uses: a plain ScriptManager, and a WebControl that takes the page's attribute.
Namespace Telerik.Web.UI
    Public Class RadScriptManager
        Inherits System.Web.UI.ScriptManager
    End Class

    Public Class RadAjaxManager
        Inherits System.Web.UI.WebControls.WebControl
    End Class
End Namespace
