' Shows one received document in a window whose heading depends on the document's kind. The
' constructor first builds the designer controls and registers the form with the resource manager.
' It then picks localized caption and description texts from the kind returned by
' Doklady.UniversalController.Druh and copies the description into the window title. Finally it
' hands the document, display mode and supplier to the embedded Prijem_Prejimka1 control, which
' loads the items.
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Prijate.Enums


Public Class FrmPrejimka


    '------------------------------------------------------
    ' Hodnota nastavuje celkové chování zobrazení položek výpisu dokladu.
    '------------------------------------------------------
    Dim iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = TypZobrazeniPolozek.Standartni


    Public Sub New(IDDoklad As Integer, TypZobrazeni As TypZobrazeniPolozek, IDDodavatel As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' jedině zde nad třídu core pro korektní načtení jazykových modulů z resource managera
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)


        '===========================================================================
        ' Apply Globalization
        '===========================================================================
        AxCaption1.Caption = Translator.LocalizedString(386)
        AxCaption1.Caption = Translator.LocalizedString(387)
        ' Each of the four kinds has its own localized prefix. The caption is that prefix, a space
        ' and the internal number, and the description adds localized string 1254 and the name of
        ' the IDDodavatel partner.
        Select Case Doklady.UniversalController.Druh(IDDoklad)
            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.PrijemkaKeZpracovani
                AxCaption1.Caption = Translator.LocalizedString(1253) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad)

                AxCaption1.Description = Translator.LocalizedString(1253) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & _
                                         Translator.LocalizedString(1254) & " " & Partner.Nazev(IDDodavatel)

            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.PrijemZeZahranici
                AxCaption1.Caption = Translator.LocalizedString(1255) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad)

                AxCaption1.Description = Translator.LocalizedString(1255) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & _
                                         Translator.LocalizedString(1254) & " " & Partner.Nazev(IDDodavatel)
            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.PrijemzObjednavky
                AxCaption1.Caption = Translator.LocalizedString(1256) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad)

                AxCaption1.Description = Translator.LocalizedString(1256) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & _
                                         Translator.LocalizedString(1254) & " " & Partner.Nazev(IDDodavatel)
            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Prejimka
                AxCaption1.Caption = Translator.LocalizedString(1257) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad)

                AxCaption1.Description = Translator.LocalizedString(1257) & " " & Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & _
                                         Translator.LocalizedString(1254) & " " & Partner.Nazev(IDDodavatel)
        End Select

        ' This runs after the Select, so the title shows the kind-specific description. For a kind
        ' outside the four cases, the description keeps its previous value.
        Me.Text = AxCaption1.Description


        ' Loading comes last, after the headings are set. The TypZobrazeni argument, not the
        ' iTypZobrazeni field, decides how the items are displayed.
        Prijem_Prejimka1.Nacist(IDDoklad, TypZobrazeni, IDDodavatel, False)

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
