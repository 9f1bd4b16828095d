' Stand-in for Telerik UI for ASP.NET AJAX (Telerik.Web.UI), a commercial library that no registry serves.
' Only the three controls that the page creates, each handing its work to System.Web's own control.
Namespace Telerik.Web.UI
    ''' <summary>Renders its children as they are.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>ASP.NET AJAX's ScriptManager; AsyncPostBackTimeout is its own.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>A plain Panel: a div with the panel's size and CSS class around its content.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class
End Namespace
