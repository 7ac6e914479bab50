' Edits the on-line service settings of one supplier for a chosen branch as plain text fields. The
' constructor picks the attribute names for the supplier, builds a label and a text box named
' after each one, and loads the stored XML through Nacist. Each change of branch reloads it. OK
' copies the boxes back into the same OnlineConfiguration object and stores its XML for the
' partner and branch, updating the row or inserting it when none exists.
Namespace NETCore.Partneri.Dodavatel.OnLine
''' <summary>
''' Nastaveni on-line sluzby dodavatele pro stredisko (UI.ShowConfig z karty partnera): atributy prvku
''' Configuration, ktere cte import dokladu a odeslani objednavky toho dodavatele (023), kazdy jako
''' popisek a textove pole. OK je zapise do SYSTEM_Kontakty_EDISettings.OnlineWSConfiguration partnera
''' a vybraneho strediska; ostatni atributy a sklady (prvky Stock) nastaveni zustanou.
''' </summary>
Public Class frmOnlineWSConfig
    Inherits Form

    Private ReadOnly iIDPartner As Integer
    ''' <summary>
    ''' The attribute names double as text box names, which Nacist and BtnOK_Click use to find the
    ''' boxes.
    ''' </summary>
    Private ReadOnly iAtributy As String()
    ''' <summary>
    ''' Shared between loading and saving, so attributes in the XML that have no text box are
    ''' carried over unchanged on save.
    ''' </summary>
    Private ReadOnly iNastaveni As New OnlineConfiguration
    Private ReadOnly CboStredisko As New Infragistics.Win.UltraWinEditors.UltraComboEditor With {.Name = "CboStredisko", .Dock = DockStyle.Top}
    Private ReadOnly Pole As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
    Private WithEvents BtnOK As New Button With {.Name = "BtnOK", .Text = "OK", .Dock = DockStyle.Bottom}

    Public Sub New(ByVal Supplier As Suppliers, ByVal IDPartner As Integer, ByVal IDStredisko As Integer)
        iIDPartner = IDPartner
        Select Case Supplier
            Case Suppliers.aci
                iAtributy = {"AciLogin", "AciPassword", "DeliveryAdress", "DeliveryAdressForOrder"}
            Case Suppliers.gallenex
                iAtributy = {"GallenexLogin", "GallenexPassword"}
            Case Suppliers.motoprofil
                iAtributy = {"fiks", "nr_kontrahenta_motonet"}
            Case Suppliers.geparts
                iAtributy = {"fiks", "nr_kontrahenta_motonet", "webServiceAdress"}
            Case Suppliers.polcar
                iAtributy = {"PolcarLogin", "PolcarPassword", "PolcarBranchID", "PolcarBrand", "PolcarDistributorCode", "PolcarLanguageID", "PolcarWZCustomerNumber",
                             "PolcarWZDistributorCode", "PolcarWZLanguageID", "PolcarWZShippingAddressCode", "PolcarWZWriteComment"}
            Case Else
                ' Suppliers not listed get no fields, so OK only writes back the XML as it was
                ' loaded.
                iAtributy = {}
        End Select
        Text = Ixleza.Controls.TSaver.TranslateObject("Konfigurace online služby EDI") & " (" & Supplier.ToString & ")"
        ' Height grows by 28 per field over a base of 110; the four ACI fields give 110 + 112 =
        ' 222.
        Size = New Size(480, 110 + 28 * iAtributy.Length)
        StartPosition = FormStartPosition.CenterParent
        For Each a In iAtributy
            Pole.Controls.Add(New Label With {.Text = a, .AutoSize = True, .Anchor = AnchorStyles.Left})
            Pole.Controls.Add(New TextBox With {.Name = a, .Width = 260})
        Next
        ' Pole is added before the top and bottom docked controls, so it fills the space they
        ' leave.
        Controls.Add(Pole)
        Controls.Add(CboStredisko)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
        ' Bez strediska (karta partnera predava -1) je vybrano stredisko relace.
        Strediska.UI.FillListOfStrediska(CboStredisko, If(IDStredisko > 0, IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
        ' Attached only after the combo is filled, so filling it does not trigger a load; the
        ' explicit call below loads the initial branch.
        AddHandler CboStredisko.ValueChanged, Sub() Nacist()
        Nacist()
    End Sub

    Private ReadOnly Property IDStredisko As Integer
        Get
            ' Reads the selected combo item, so a branch must be selected whenever Nacist or OK
            ' runs.
            Return CInt(CboStredisko.SelectedItem.DataValue)
        End Get
    End Property

    Private Sub Nacist()
        iNastaveni.LoadFromXML(Dodavatel.OnlineWSConfiguration(iIDPartner, IDStredisko))
        For Each a In iAtributy
            Pole.Controls(a).Text = iNastaveni.Value(a)
        Next
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        For Each a In iAtributy
            iNastaveni.Attributes(a) = Pole.Controls(a).Text
        Next
        Dim p As Object() = {"@ID", iIDPartner, "@IDStredisko", IDStredisko, "@Xml", iNastaveni.SaveToXML}
        ' When the update changes no row (returns 0), no settings row exists yet for that partner
        ' and branch, and the same parameter array inserts one.
        If Database.Execute("UPDATE SYSTEM_Kontakty_EDISettings SET OnlineWSConfiguration=@Xml WHERE IDPartner=@ID AND IDStredisko=@IDStredisko", p) = 0 Then
            Database.Execute("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, OnlineWSConfiguration) VALUES (@ID, @IDStredisko, @Xml)", p)
        End If
        ' Setting DialogResult closes the form when it is shown modally.
        DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
