Namespace ASP
''' <summary>
''' Compiled class of ~/UIComponents/Alerts.ascx. The master sets the module whose alerts it
''' hosts; the control renders nothing of its own.
''' </summary>
Public Class uicomponents_alerts_ascx
    Inherits System.Web.UI.UserControl

    Public Property CurrentModule As String

End Class
End Namespace
