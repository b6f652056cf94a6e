''' <summary>
''' Stand-in for the wider application's sign-in, which is not part of this site. It stores the
''' query string's UserName, UserRealName and Designation in the session, where the master reads
''' them, and goes on to the Sales and Marketing home page.
''' </summary>
Public Class Stubs_SignIn
    Inherits System.Web.UI.Page

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        For Each key As String In {"UserName", "UserRealName", "Designation"}
            Session(key) = Request.QueryString(key)
        Next
        Response.Redirect("~/SM/Default.aspx")
    End Sub

End Class
