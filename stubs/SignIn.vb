' Stand-in for the hospital system's sign-in, which is not part of this screen. It checks nothing and reads no
' database: it puts the given user, hospital and outlet into the session and opens Result Delivery.
' /SignIn.axd?UserCode=U01&UserName=Lab%20User&HoCode=H01&OutletCode=OP1&Module=LAB[&LbCode=..][&PgCode=..][&SearchSelection=..]
Imports System.Web
Imports System.Web.SessionState

Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim query = context.Request.QueryString
        context.Session.Clear()
        For Each key As String In {"UserCode", "UserName", "HoCode", "OutletCode", "LbCode", "PgCode"}
            If query(key) IsNot Nothing Then context.Session(key) = query(key)
        Next
        Dim url As String = "~/LabResult/ResultDelivery.aspx?Module=" & HttpUtility.UrlEncode(query("Module"))
        If query("SearchSelection") IsNot Nothing Then url &= "&SearchSelection=" & HttpUtility.UrlEncode(query("SearchSelection"))
        context.Response.Redirect(url, False)
    End Sub
End Class
