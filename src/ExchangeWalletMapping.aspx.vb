' Lets the logged-in client view and set a single wallet account number, reading and writing it
' through a help-desk service proxy. On Init the page fetches the client's mapping and, if a row
' exists, fills the text box and relabels the save button "Update". Saving checks for an empty
' entry, sends the text to the service, reports the outcome and then runs the cancel handler to
' reload the stored value. The save button's caption serves as the page's only record of whether a
' mapping already exists.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Configuration
Imports MelleLio.WsHelpDesk.Proxy
Imports Pelravia
Imports Pelravia.Bank

Public Class ExchangeWalletMapping
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Created with each page object, so each request gets its own proxy, which all three handlers
    ''' share.
    ''' </summary>
    Private proxyClient As ClientClient = New ClientClient
    Protected WithEvents ucWalletAcclbl As System.Web.UI.WebControls.Label
    Protected WithEvents uxWalletAcc As System.Web.UI.WebControls.TextBox
    Protected WithEvents uxSave As System.Web.UI.WebControls.Button
    Protected WithEvents uxCancel As System.Web.UI.WebControls.Button
    Protected WithEvents uxExchangeWalletMapView As System.Web.UI.WebControls.View
    Protected WithEvents uxExchangeWalletMap As System.Web.UI.WebControls.MultiView
    Protected Shadows ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return DirectCast(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property
    Protected Shadows ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return DirectCast(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        uxExchangeWalletMap.SetActiveView(uxExchangeWalletMapView)
        
            Try
                ' Only the first row of the first table is read, keyed by the session's logged-in
                ' client id.
                Dim ds As DataSet = proxyClient.GETExchangeWalletMappnig(SessionHelper.LoggedInClientId)
                If ds.Tables.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        uxWalletAcc.Text = ds.Tables(0).Rows(0).Item("WalletNo")

                        ' uxSave_Click later reads this caption to choose between the "Updated"
                        ' and "Saved" messages.
                        uxSave.Text = "Update"
                    End If
                End If

            Catch ex As Exception
                UserControls.MessageBox.Show(ex.Message)
            End Try
    End Sub
    Private Sub uxSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxSave.Click
        Dim result As Integer

        Try
            ' An empty box stops here without calling the service, but a box holding only spaces
            ' is still sent.
            If uxWalletAcc.Text = "" Then
                UserControls.MessageBox.Show("Enter Wallet Account")
                Return
            End If
            result = proxyClient.SaveExchangeWalletMappnig(SessionHelper.LoggedInClientId, uxWalletAcc.Text)


            ' A result of zero or less shows an error and leaves the fields as entered.
            If result > 0 Then
                ' Both branches make the same save call, and the caption changes only the wording
                ' of the message.
                If uxSave.Text = "Update" Then
                    UserControls.MessageBox.Show("Record Updated Successfully.", UserControls.MessageBox.eMessageType.Success)
                    ' The cancel handler ignores its arguments, so passing Nothing is enough to
                    ' reload the stored value and reset the caption.
                    uxCancel_Click(Nothing, Nothing)
                Else
                    UserControls.MessageBox.Show("Record Saved Successfully.", UserControls.MessageBox.eMessageType.Success)
                    uxCancel_Click(Nothing, Nothing)
                End If

            Else
                UserControls.MessageBox.Show("Record Not Saved.")
            End If
        Catch ex As Exception
            UserControls.MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub uxCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCancel.Click
        Try
            Dim ds As DataSet = proxyClient.GETExchangeWalletMappnig(SessionHelper.LoggedInClientId)
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    uxWalletAcc.Text = ds.Tables(0).Rows(0).Item("WalletNo")

                    uxSave.Text = "Update"
                Else
                    ' With no row, the box is cleared and the caption returns to "Save". With no
                    ' table at all, both are left as they were.
                    uxWalletAcc.Text = ""

                    uxSave.Text = "Save"
                End If
            End If

        Catch ex As Exception
            UserControls.MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
