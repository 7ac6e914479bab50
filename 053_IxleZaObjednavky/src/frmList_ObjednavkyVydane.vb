' On load, picks which order lists to fill from the configured order-closing type. Default loads
' two list controls. ByItems loads the by-items control and switches the tab control to wizard
' style on its third tab.
Imports Core.NETCore
Imports Core.Config

Public Class frmList_ObjednavkyVydane

    Public Sub New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

    Private Sub Seznam_Objednavky_Vydane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any other closing type matches no case, so nothing is loaded.
        Select Case Core.Config.Global.Orders.OrderSupplier.O.OrderClosing
            Case Core.Config.Global.Orders.OrderClosingTypes.Default
                Synaptic_Objednavky_Vydane1.Nacist()
                CtlObjednavkyDodavatelP1.Nacist()
            Case Core.Config.Global.Orders.OrderClosingTypes.ByItems
                CtlObjednavkyDodavatelByItems1.Nacist()
                Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
                ' Tabs is zero-based, so index 2 is the third tab.
                Me.ITabControl1.Tabs(2).Selected = True
                Me.ITabControl1.Tabs(2).Active = True

        End Select

    End Sub

End Class
