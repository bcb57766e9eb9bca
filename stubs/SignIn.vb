''' <summary>
''' Stand-in for the application's sign-in, which is not part of this repository. It stores the
''' user name that it is given (SignIn.ashx?user=asha) in Session("UserName"), where the payment
''' page reads it, and sends the browser on to ~/Billing/PaymentMode.aspx.
''' </summary>
Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserName") = context.Request("user")
        context.Response.Redirect("~/Billing/PaymentMode.aspx")
    End Sub
End Class
