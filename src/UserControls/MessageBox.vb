Namespace UserControls
    Public Class MessageBox
        Public Enum eMessageType
            [Error]
            Success
        End Enum

        ''' <summary>Shows the message in the form of the page that answers this request.</summary>
        Public Shared Sub Show(ByVal message As String, Optional ByVal type As eMessageType = eMessageType.Error)
            Dim page As Page = CType(HttpContext.Current.Handler, Page)
            page.Form.Controls.Add(New LiteralControl(String.Format("<div class=""message {0}"">{1}</div>", type.ToString().ToLower(), HttpUtility.HtmlEncode(message))))
        End Sub
    End Class
End Namespace
