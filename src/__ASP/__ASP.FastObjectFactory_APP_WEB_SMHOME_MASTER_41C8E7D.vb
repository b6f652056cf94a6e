' Creates new instances of the SMHome master page class through one shared method typed as Object,
' while the private constructor keeps the factory itself from being instantiated.
Imports System.Web
Imports System.Web.Caching
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace __ASP
Friend Class FastObjectFactory_app_web_smhome_master_41c8e7d

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Fast creation of ASP.sm_smhome_master
    ''' </summary>
    Public Shared Function Create_ASP_sm_smhome_master() As Object
        Return New ASP.sm_smhome_master()
    End Function
End Class
End Namespace
