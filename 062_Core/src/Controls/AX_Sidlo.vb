''' <summary>
''' Prvni strana dokladu: sidlo vlastni firmy (GLOBAL_SidloFirmy, 038 Sidla.Sidlo) - nazev, ICO/DIC,
''' ulice a mesto, podle View* vlastnosti. Nacist nacte udaje znovu.
''' </summary>
Public Class AX_Sidlo
    Inherits UserControl

    Friend ReadOnly LblNazev As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Top, .Height = 17}
    Friend ReadOnly LblText As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(LblText)
        Controls.Add(LblNazev)
    End Sub

    Public Property ViewNazev As Boolean = True
    Public Property ViewIcoDic As Boolean = True
    Public Property ViewAdresa As Boolean = True
    Public Property ViewMesto As Boolean = True

    Public Sub Nacist()
        Dim a As InterfaceDefinition.RALMETECPartners.Adresa = Core.Shared.Sidla.Sidlo.AdresaSidla
        LblNazev.Text = If(ViewNazev, a.Nazev, "")
        Dim Radky As New List(Of String)
        If ViewIcoDic Then Radky.Add("IČ: " & a.ICO & "  DIČ: " & a.DIC)
        If ViewAdresa Then Radky.Add(a.AdrUlice)
        If ViewMesto Then Radky.Add(Trim(a.AdrPSC & " " & a.AdrMesto))
        LblText.Text = String.Join(vbCrLf, Radky)
    End Sub
End Class
