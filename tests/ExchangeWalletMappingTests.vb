''' <summary>
''' Drives the wallet-mapping page through Browser: each test signs in as its own client, clicks
''' buttons with typed input, then checks the box, button label and message. The stored mappings
''' outlive each request and are shared by all, so distinct client ids keep tests apart, and a fresh
''' Browser for an id reads back what was stored.
''' </summary>
Public Class ExchangeWalletMappingTests
    <Fact>
    Public Sub OpenShowsOnlyTheClientsOwnMapping()
        Dim client As New Browser(101)
        ' The button reads Save while no mapping is stored and Update once one is.
        Assert.Equal({"", "Save"}, {client.Field("uxWalletAcc"), client.Field("uxSave")})
        client.Click("uxSave", "W-101")
        Dim reopened As New Browser(101)
        ' An empty message shows that merely opening the page shows none.
        Assert.Equal({"W-101", "Update", ""}, {reopened.Field("uxWalletAcc"), reopened.Field("uxSave"), reopened.Message()})
        Dim other As New Browser(102)
        Assert.Equal({"", "Save"}, {other.Field("uxWalletAcc"), other.Field("uxSave")})
    End Sub

    <Fact>
    Public Sub SaveStoresANewWalletAccount()
        Dim client As New Browser(201)
        client.Click("uxSave", "W-201")
        Assert.Equal({"success: Record Saved Successfully.", "W-201", "Update"}, {client.Message(), client.Field("uxWalletAcc"), client.Field("uxSave")})
    End Sub

    <Fact>
    Public Sub UpdateReplacesTheStoredWalletAccount()
        Dim client As New Browser(301)
        client.Click("uxSave", "W-301")
        client.Click("uxSave", "W-302")
        Assert.Equal({"success: Record Updated Successfully.", "W-302", "Update"}, {client.Message(), client.Field("uxWalletAcc"), client.Field("uxSave")})
        Assert.Equal("W-302", New Browser(301).Field("uxWalletAcc"))
    End Sub

    <Fact>
    Public Sub EmptyBoxIsRefusedAndStoresNothing()
        Dim client As New Browser(401)
        client.Click("uxSave")
        Assert.Equal("error: Enter Wallet Account", client.Message())
        ' A fresh sign-in reads the store, so its empty box proves nothing was saved.
        Assert.Equal({"", "Save"}, {New Browser(401).Field("uxWalletAcc"), client.Field("uxSave")})
    End Sub

    <Fact>
    Public Sub CancelDropsWhatWasTyped()
        Dim client As New Browser(501)
        client.Click("uxCancel", "typed")
        Assert.Equal({"", "Save"}, {client.Field("uxWalletAcc"), client.Field("uxSave")})
        client.Click("uxSave", "W-501")
        ' With W-501 stored, cancelling restores it rather than clearing the box.
        client.Click("uxCancel", "typed")
        Assert.Equal({"W-501", "Update", ""}, {client.Field("uxWalletAcc"), client.Field("uxSave"), client.Message()})
    End Sub
End Class
