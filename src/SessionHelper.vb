Namespace Pelravia
    Public Class SessionHelper
        ''' <summary>The signed-in client's id, kept in the ASP.NET session; 0 when nobody has signed in.</summary>
        Public Shared Property LoggedInClientId() As Integer
            Get
                Return CInt(HttpContext.Current.Session("LoggedInClientId"))
            End Get
            Set(ByVal value As Integer)
                HttpContext.Current.Session("LoggedInClientId") = value
            End Set
        End Property
    End Class
End Namespace
