' Form that shows a product's images and its cross properties. The caller sets i_ID_Produkt and
' then calls Nacist; both child controls load for that ID.
Imports Ixleza.Controls

Public Class Obrazek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' -1 means no product has been set yet; Nacist passes whatever value is here.
    ''' </summary>
    Public i_ID_Produkt As Integer = -1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

    End Sub

    Public Sub Nacist()
        AX_Obrazky1.Nacist(i_ID_Produkt)

        ' The card type and product ID must be set before Nacist_Vlastnosti, which loads using
        ' them.
        AX_Cross_Vlastnosti1.p_TypKarty = IxleZa.Cross.AX_Cross_Vlastnosti.crs_TypKarty.Produkt
        AX_Cross_Vlastnosti1.p_KrataProduktuID = i_ID_Produkt
        AX_Cross_Vlastnosti1.Nacist_Vlastnosti()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Close()
    End Sub

End Class
