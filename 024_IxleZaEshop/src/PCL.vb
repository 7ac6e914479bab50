''' <summary>
''' The shop's windows for other parts (Core.NETCore.Eshop.EshopInterface): the program hands a
''' new instance to EshopInterface.SetNew at start.
''' </summary>
Public Class PCL
    Implements Core.NETCore.Eshop.IxlezaInterface_Eshop

    Public Shared ReadOnly Property GetInterface() As PCL
        Get
            Return New PCL()
        End Get
    End Property

    ''' <summary>The brand selection (ESHOP_NASTAVENI) for one partner, as a dialog.</summary>
    Public Sub BrandConfiguration(ByVal IDPartner As Integer) Implements Core.NETCore.Eshop.IxlezaInterface_Eshop.BrandConfiguration
        Using F As New frmMarkSelection(IDPartner)
            F.ShowDialog()
        End Using
    End Sub
End Class
