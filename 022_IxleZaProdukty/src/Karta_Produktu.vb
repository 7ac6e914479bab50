' Opens a product card form either for an existing record, looking up its group and supplier ids
' from the ID, or with the ids and add-new flag supplied by the caller. Both constructors set the
' id fields before calling Nacist, so loading sees them.
Imports Core
Imports Core.NETCore.AppConfiguration
Imports ADODB
Imports IxleZa.Produkty.Cross
Imports Core.Shared.Interface
Imports IxleZa.Dodavatele
Imports Ixleza.Controls
Imports Core.Shared
Imports IxleZa.Cross.Strukturovane_Adresy
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore
Imports Core.NETCore.SharedShop
Imports Core.NETCore.Sklady
Imports Core.NETCore.Cross_DocumentServices
Imports System.Data.SqlClient
Imports Core.Security

Partial Public Class Karta_Produktu
    Inherits Ixleza.Controls.IForm

#Region "Constructors"

    Public Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.iID = ID
        ' Group and supplier are looked up from the ID, so this path expects an existing product.
        Me.iIDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(ID)
        Me.iIDDodavatel = Core.NETCore.Produkty.Produkt.IDDodavatel(ID)
        Me.AddNewMode = False
        Me.Nacist()
        Me.Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Unlike the other constructor, this one neither registers the form with the resource manager
    ''' nor calls Set_Tlacitka.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.iID = ID
        Me.iIDSkupina = IDSkupina
        Me.iIDDodavatel = IDDodavatel

        Me.AddNewMode = AddNewMode
        Me.Nacist()

    End Sub

#End Region

#Region "Properties"
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' These stay -1 until a constructor assigns them.
    ''' </summary>
    Protected iID As Integer = -1
    Protected iIDSkupina As Integer = -1
    Protected iIDDodavatel As Integer = -1
#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The components container may be Nothing, so it is checked before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
