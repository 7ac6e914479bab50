' Implements IxlezaInterface_Manager by forwarding each call to the Manager module and its default
' contact-center form. The class holds no state of its own, so every instance behaves the same.
Imports Core.NETCore.Manager

Public Class PCL

    Implements IxlezaInterface_Manager

    ''' <summary>
    ''' Returns a fresh object on every read; since the class is stateless, this costs nothing
    ''' beyond the allocation.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCL
        Get
            Return New PCL()
        End Get
    End Property

    Public Sub AddItemByGroup(ByVal IDSkupina As Integer) Implements IxlezaInterface_Manager.AddItemByGroup
        ' Nacist follows the Add so the basket reloads and the new line appears. The product
        ' variant passes its ID in the same first argument.
        Manager.DefaultManagerInterface.AX_Manager_Kosik1.Add(IDSkupina, 0, 0, 0, False, 0, 0, 0)
        Manager.DefaultManagerInterface.AX_Manager_Kosik1.Nacist(0, "", False)
    End Sub

    Public Sub AddItemByProduct(ByVal IDProdukt As Integer) Implements IxlezaInterface_Manager.AddItemByProduct
        Manager.DefaultManagerInterface.AX_Manager_Kosik1.Add(IDProdukt, 0, 0, 0, False, 0, 0, 0)
        Manager.DefaultManagerInterface.AX_Manager_Kosik1.Nacist(0, "", False)
    End Sub

    Public Sub ShowDefaultInterface() Implements IxlezaInterface_Manager.ShowDefaultInterface
        Manager.ShowDefaultManagerInterface()
    End Sub

    Public Sub ShowNewInterface() Implements IxlezaInterface_Manager.ShowNewInterface
        Manager.ShowNewManagerInterface()
    End Sub

    Public Sub ShowDefaultInterface(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) Implements IxlezaInterface_Manager.ShowDefaultInterface
        Manager.ShowDefaultManagerInterface()
        ' The branch is chosen by IDProvozovna: with IDProvozovna 5 and IDPartner 12 the contact
        ' is 5, and with IDProvozovna 0 it is 12. The search history records the partner ID in
        ' both cases.
        Manager.DefaultManagerInterface.AX_Zakaznik1.IDKontakt = CInt(IIf(IDProvozovna > 0, IDProvozovna, IDPartner))
        Manager.DefaultManagerInterface.AX_Zakaznik1.AddSearchHistory(IDPartner)
    End Sub

    Public Sub UIShowPriceInfo(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal CurrentPrice As Double) Implements IxlezaInterface_Manager.UIShowPriceInfo
        Dim frmHistory As New frmItemPriceHistory(IDSkupina, IDPartner, CurrentPrice)
        frmHistory.ShowDialog()
        ' ShowDialog blocks until the window closes. A modal form is not disposed on close, so it
        ' is disposed explicitly here.
        frmHistory.Dispose()
    End Sub

End Class
