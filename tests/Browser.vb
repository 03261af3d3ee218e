''' <summary>A client signed in through SignIn.ashx that opens the page and posts its form back as a browser does.</summary>
Public Class Browser
    Private ReadOnly http As New HttpClient()
    Public Html As String

    Public Sub New(ByVal clientId As Integer)
        Html = http.GetStringAsync("http://127.0.0.1:8080/SignIn.ashx?ClientId=" & clientId).Result
    End Sub

    Public Sub Click(ByVal button As String, Optional ByVal walletAcc As String = "")
        Dim form As New Dictionary(Of String, String) From {
            {"__VIEWSTATE", Field("__VIEWSTATE")}, {"__EVENTVALIDATION", Field("__EVENTVALIDATION")},
            {"ctl00$CPH_HelpDesk$uxWalletAcc", walletAcc}, {"ctl00$CPH_HelpDesk$" & button, Field(button)}}
        Dim response = http.PostAsync("http://127.0.0.1:8080/ExchangeWalletMapping.aspx", New FormUrlEncodedContent(form)).Result
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    ''' <summary>The value of the input whose name is or ends in $name.</summary>
    Public Function Field(ByVal name As String) As String
        Dim tag = Regex.Match(Html, "<input[^>]*name=""([^""]*\$)?" & name & """[^>]*>").Value
        Return Net.WebUtility.HtmlDecode(Regex.Match(tag, "value=""([^""]*)""").Groups(1).Value)
    End Function

    ''' <summary>The shown message as "type: text", or "" when none shows.</summary>
    Public Function Message() As String
        Dim m = Regex.Match(Html, "<div class=""message (\w+)"">([^<]*)</div>")
        Return If(m.Success, m.Groups(1).Value & ": " & Net.WebUtility.HtmlDecode(m.Groups(2).Value), "")
    End Function
End Class
