Namespace ASP
''' <summary>
''' Compiled class of ~/UIComponents/ToolBar.ascx. It holds the settings the master gives it and
''' renders nothing of its own.
''' </summary>
Public Class uicomponents_toolbar_ascx
    Inherits System.Web.UI.UserControl

    Public Property Autohide As Boolean
    Public Property ShowCaption As Boolean

End Class
End Namespace
