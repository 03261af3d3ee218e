Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class exchangewalletmapping_aspx
        Inherits Global.ExchangeWalletMapping

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/ExchangeWalletMapping.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/ExchangeWalletMapping.aspx"
                dependencies(1) = "~/ExchangeWalletMapping.aspx.vb"
                dependencies(2) = "~/HelpDesk.master"
                dependencies(3) = "~/HelpDesk.master.vb"
                dependencies(4) = "~/UserControls/HorizontalMenu.ascx"
                dependencies(5) = "~/UserControls/HorizontalMenu.ascx.vb"
                dependencies(6) = "~/UserControls/VerticalMenu.ascx"
                dependencies(7) = "~/UserControls/VerticalMenu.ascx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlucWalletAcclbl() As Label
            Dim ctrl As New Label()
            Me.ucWalletAcclbl = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ucWalletAcclbl"
            ctrl.Text = "Wallet Account :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxWalletAcc() As TextBox
            Dim ctrl As New TextBox()
            Me.uxWalletAcc = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.CssClass = "form-control"
            ctrl.ID = "uxWalletAcc"
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            ctrl.MaxLength = 100
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-bottom: -15px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxSave() As Button
            Dim ctrl As New Button()
            Me.uxSave = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxSave"
            ctrl.CssClass = "btn btn-default"
            ctrl.Text = "Save"
            ctrl.Width = New Unit(80.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCancel() As Button
            Dim ctrl As New Button()
            Me.uxCancel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxCancel"
            ctrl.CssClass = "btn btn-default"
            ctrl.Text = "Cancel"
            ctrl.Width = New Unit(80.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxExchangeWalletMapView() As View
            Dim ctrl As New View()
            Me.uxExchangeWalletMapView = ctrl
            ctrl.ID = "uxExchangeWalletMapView"
            Dim walletLabel As Label
            Dim walletText As TextBox
            Dim saveButton, cancelButton As Button
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 391, True))
            walletLabel = Me.__BuildControlucWalletAcclbl()
            parser.AddParsedSubObject(walletLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <span style=""color: #ff0000"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            walletText = Me.__BuildControluxWalletAcc()
            parser.AddParsedSubObject(walletText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr class=""bg2"">" & vbCrLf & "                            <td colspan=""2"" style=""text-align: right;"">" & vbCrLf & "                                "))
            saveButton = Me.__BuildControluxSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                " & vbCrLf & "                              "))
            cancelButton = Me.__BuildControluxCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "            </fieldset>" & vbCrLf & "        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxExchangeWalletMap() As MultiView
            Dim ctrl As New MultiView()
            Me.uxExchangeWalletMap = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "uxExchangeWalletMap"
            Dim mapView As View
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            mapView = Me.__BuildControluxExchangeWalletMapView()
            parser.AddParsedSubObject(mapView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim mapMultiView As MultiView
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            mapMultiView = Me.__BuildControluxExchangeWalletMap()
            parser.AddParsedSubObject(mapMultiView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As exchangewalletmapping_aspx)
            __ctrl.MasterPageFile = "~/HelpDesk.master"
            __ctrl.Title = "Exchange Wallet Mapping"
            __ctrl.Theme = "bank_theme1"
            Me.InitializeCulture()
            Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -850838536
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
