' Stand-in for the help-desk web service's client proxy and the service behind it, which can't be
' had here: it keeps each client's wallet mapping in memory for as long as the site runs.
Namespace MelleLio.WsHelpDesk.Proxy
    Public Class ClientClient
        Private Shared ReadOnly mappings As New Dictionary(Of Integer, String)

        Public Function GETExchangeWalletMappnig(ByVal clientId As Integer) As DataSet
            Dim table As New DataTable()
            table.Columns.Add("WalletNo", GetType(String))
            SyncLock mappings
                If mappings.ContainsKey(clientId) Then table.Rows.Add(mappings(clientId))
            End SyncLock
            Dim ds As New DataSet()
            ds.Tables.Add(table)
            Return ds
        End Function

        Public Function SaveExchangeWalletMappnig(ByVal clientId As Integer, ByVal walletNo As String) As Integer
            SyncLock mappings
                mappings(clientId) = walletNo
            End SyncLock
            Return 1
        End Function
    End Class
End Namespace
