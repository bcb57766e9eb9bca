''' <summary>
''' One test for each job of ~/Billing/PaymentMode.aspx, against the site that serve.sh serves.
''' </summary>
Public Class PaymentModeTests
    ''' <summary>
    ''' The port comes from the PORT environment variable and falls back to 8080 when it is unset,
    ''' so the tests can follow whatever port the served site uses.
    ''' </summary>
    Private Shared ReadOnly Site As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8080")
    Private Const PagePath As String = "/Billing/PaymentMode.aspx"

    Private Shared Function Field(ByVal html As String, ByVal id As String) As String
        ' The pattern needs the id attribute directly followed by the value attribute. When
        ' nothing matches, Groups(1).Value is an empty string, so a missing hidden field is posted
        ' as empty rather than failing here.
        Return Regex.Match(html, "id=""" & id & """ value=""([^""]*)""").Groups(1).Value
    End Function

    <Fact>
    Public Sub OpensTheFormWithTheAmount()
        Using client As New HttpClient()
            Dim html As String = client.GetStringAsync(Site & PagePath & "?amt=12.50").Result
            ' The amt query value is written into an inline script string.
            Assert.Contains("var amt = '12.50';", html)
            For Each id As String In {"txtPatpay", "txtCashAmt", "txtcashsettled", "txttotalsettled", "txtreturnamt",
                                      "txtChequeDDAmt", "txtCardAmt", "partpaytxtcash", "partpaytxtchq", "partpaytxtcredit"}
                ' Each of these ten amount inputs must start at 0.00, whatever amt holds.
                Assert.Matches("id=""" & id & """[^>]* value=""0.00""", html)
            Next
            Assert.Contains("<select name=""ddlBankpymt""", html)
            Assert.Contains("<div id=""divPartialpay"" style=""display: none;padding:20px;"">", html)
            Assert.DoesNotContain("<%", html)
            Assert.DoesNotContain("runat=", html)

            html = client.GetStringAsync(Site & PagePath & "?amt=" & Uri.EscapeDataString("1'\")).Result
            Assert.Contains("var amt = '1\u0027\\';", html)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheBankAnswersWithThePanelDelta()
        Using client As New HttpClient()
            Dim html As String = client.GetStringAsync(Site & PagePath & "?amt=12.50").Result
            Dim request As New HttpRequestMessage(HttpMethod.Post, Site & PagePath & "?amt=12.50")
            ' This header, with ScriptManager1 set to "UpdatePanel1|ddlBankpymt", makes the post
            ' an async postback of UpdatePanel1 raised by the bank dropdown.
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
            request.Content = New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"ScriptManager1", "UpdatePanel1|ddlBankpymt"}, {"__EVENTTARGET", "ddlBankpymt"},
                {"__EVENTARGUMENT", ""}, {"__ASYNCPOST", "true"},
                {"__VIEWSTATE", Field(html, "__VIEWSTATE")}, {"__EVENTVALIDATION", Field(html, "__EVENTVALIDATION")},
                {"txtPatpay", "0.00"}, {"txtCashAmt", "250.00"}, {"txtChequeDDAmt", "0.00"}, {"txtCardAmt", "0.00"}})
            Dim response As HttpResponseMessage = client.SendAsync(request).Result
            Dim delta As String = response.Content.ReadAsStringAsync().Result
            Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            ' The reply is a panel delta that starts with a length, then updatePanel and the panel
            ' id, not a full page.
            Assert.Matches("^\d+\|updatePanel\|UpdatePanel1\|", delta)
            Assert.Contains("id=""txtCashAmt"" type=""text"" value=""250.00""", delta)
            Assert.DoesNotContain("<html", delta)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsWhoTakesThePayment()
        Using client As New HttpClient()
            ' HttpClient follows the redirect and keeps the session cookie, so this is the payment
            ' page showing asha.
            Dim html As String = client.GetStringAsync(Site & "/stubs/SignIn.ashx?user=asha").Result
            Assert.Contains("<b>User Name : asha</b>", html)
        End Using
        Using client As New HttpClient()
            ' A new client has no session, so both the user name and amt render empty.
            Dim html As String = client.GetStringAsync(Site & PagePath).Result
            Assert.Contains("<b>User Name : </b>", html)
            Assert.Contains("var amt = '';", html)
        End Using
    End Sub

    <Fact>
    Public Sub RefusesMarkupInTheAmount()
        Using client As New HttpClient()
            ' Markup in the query trips ASP.NET request validation, which answers 500 with an
            ' error page and never renders the form.
            Dim response As HttpResponseMessage = client.GetAsync(Site & PagePath & "?amt=" & Uri.EscapeDataString("<script>alert(1)</script>")).Result
            Dim html As String = response.Content.ReadAsStringAsync().Result
            Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
            Assert.Contains("HttpRequestValidationException", html)
            Assert.DoesNotContain("id=""form1""", html)
        End Using
    End Sub
End Class
