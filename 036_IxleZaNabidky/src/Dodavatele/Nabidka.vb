' Shows and edits one supplier quotation row of the NABIDKY table, selected by ID; the row must
' already exist, because both loading and saving touch the header only when the SELECT finds it.
' Each constructor stores the IDs and the add-new flag, then Nacist fills the labels and the
' contact, business-case and items controls. Closing with OK saves through Ulozit, which also
' copies supplier, head-office and premises address data into the row. A save error keeps the form
' open. Closing any other way in add-new mode calls DeleteConcept for the row.
Imports System.ComponentModel
Imports Ixleza.Controls
Imports InterfaceDefinition
Imports Infragistics.Win
Imports Core.NETCore.Nabidky
Imports Core.NETCore.Users
Imports Core.NETCore.Partneri
Imports Core.Setting

Namespace Dodavatele
Public Class Nabidka

    ''' <summary>
    ''' Key of the NABIDKY row that is loaded and saved; all SQL here concatenates it directly.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Contact to preset in add-new mode; only values above zero are used, anything else becomes
    ''' -1.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    ''' <summary>
    ''' Business case to preset in add-new mode, with the same above-zero rule as the contact.
    ''' </summary>
    Dim iIDPripad As Integer = -1
    ''' <summary>
    ''' Decides whether Nacist shows session defaults instead of stored values, whether Ulozit draws
    ''' a final document number, and whether closing without OK calls DeleteConcept.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    ''' <summary>
    ''' Each overload sets every field before calling Nacist, since Nacist reads them all.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDKontakt = -1
        iIDPripad = -1
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDKontakt = IDKontakt
        iIDPripad = -1
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDKontakt = IDKontakt
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

    ''' <summary>
    ''' Fills the header from the row or from session defaults, then hands the items control the
    ''' quotation ID and the contact and case IDs now held by the header controls.
    ''' </summary>
    Private Sub Nacist()
        Dim recSet As New ADODB.Recordset
        recSet.Open("SELECT * from NABIDKY WHERE ID=" & iID, _
                      Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not recSet.EOF Then
            ' In add-new mode the row's stored values are ignored and the current session supplies
            ' the number, date, centre and users.
            If AddNewMode Then
                'nastavim cislo dokladu
                LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.DodavatelskaNabidka)
                LblDatum.Text = Core.DateTime.ServerDateTime.ServerDate
                LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                LblZavedl.Text = Core.CurrentConnection.mdCurrent.User.UserName
                LblVyrizuje.Text = Core.CurrentConnection.mdCurrent.User.UserName
                ' Tag holds the user ID that Ulozit writes to ID_Vyrizuje, while Text is only for
                ' display.
                LblVyrizuje.Tag = Core.CurrentConnection.mdCurrent.User.ID

                ' For example, IDKontakt 0 is stored as -1, the same as when no contact was
                ' passed.
                If iIDKontakt > 0 Then
                    AX_Zakaznik1.IDKontakt = iIDKontakt
                Else
                    AX_Zakaznik1.IDKontakt = -1
                End If
                If iIDPripad > 0 Then
                    AX_ObchodniPripad1.IDPripad = iIDPripad
                Else
                    AX_ObchodniPripad1.IDPripad = -1
                End If
            Else

                ' Appending "" turns a DBNull into an empty string, and Val of "" gives 0, so null
                ' ID columns load as 0.
                LblCislo.Text = Trim(recSet.Fields.Item("Cislo").Value & "")
                LblDatum.Text = Trim(recSet.Fields.Item("Datum").Value & "")
                LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(recSet.Fields.Item("ID_Stredisko").Value & ""), True)
                LblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(recSet.Fields.Item("ID_Zavedl").Value & ""), "")
                LblVyrizuje.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(recSet.Fields.Item("ID_Vyrizuje").Value & ""), "")
                LblVyrizuje.Tag = Val(recSet.Fields.Item("ID_Vyrizuje").Value & "")

                AX_Zakaznik1.IDKontakt = Val(recSet.Fields.Item("ID_Kontakt").Value & "")
                AX_ObchodniPripad1.IDPripad = Val(recSet.Fields.Item("ID_Pripad").Value & "")
                txt_CisloDodavatele.Text = Trim(recSet.Fields.Item("Cislo_2").Value & "")
            End If
        End If
        recSet.Close()
        recSet = Nothing

        ' Runs after the header controls are set, because the items control copies its supplier
        ' and case IDs from them.
        Nabidka_Polozky1.Nacist(iID)
        Nabidka_Polozky1.iIDDodavatel = AX_Zakaznik1.IDKontakt
        Nabidka_Polozky1.iIDPripad = AX_ObchodniPripad1.IDPripad
    End Sub

    ''' <summary>
    ''' Writes the header fields and address snapshots to the existing row; if no row matches iID,
    ''' nothing is written.
    ''' </summary>
    Private Sub Ulozit()
        Dim recSet As New ADODB.Recordset
        recSet.Open("SELECT * from NABIDKY WHERE ID=" & iID, _
                     Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        If Not recSet.EOF Then
            ' The type is set to supplier on every save, not only for new records.
            recSet.Fields.Item("ID_Typ").Value = Core.NETCore.Nabidky.Enums.Typ.Dodavatel
            ' Number, date, centre and creator are written only in add-new mode, so later saves
            ' keep the first values.
            If AddNewMode Then
                'nastavim cislo dokladu
                recSet.Fields.Item("Cislo").Value = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.DodavatelskaNabidka).Number
                recSet.Fields.Item("Datum").Value = Core.DateTime.ServerDateTime.ServerDate
                recSet.Fields.Item("ID_Stredisko").Value = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
                recSet.Fields.Item("ID_Zavedl").Value = Core.CurrentConnection.mdCurrent.User.ID
            End If
            recSet.Fields.Item("ID_Vyrizuje").Value = Val(LblVyrizuje.Tag & "")
            recSet.Fields.Item("ID_Kontakt").Value = AX_Zakaznik1.IDKontakt
            recSet.Fields.Item("ID_Pripad").Value = AX_ObchodniPripad1.IDPripad
            recSet.Fields.Item("Cislo_2").Value = txt_CisloDodavatele.Text
            ' Supplier data is read at save time for the main trading currency and copied into the
            ' Adresa_DOD_* columns; later partner changes do not alter this quotation.
            Dim infoDodavatel As Partner.PartnerData = Partner.PartnerInfo(AX_Zakaznik1.IDKontakt, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
            Dim adresaSidla As Core.Shared.Setting.Structures.Adresa = SettingForProvozovnyStrediskaSklady.AdresaSidla(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo)
            Dim adresaProvozovna As Core.Shared.Setting.Structures.Adresa = SettingForProvozovnyStrediskaSklady.AdresaProvozovny(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.CurrentConnection.mdCurrent.IDProvozovna)
            recSet.Fields.Item("Adresa_DOD_Nazev").Value = infoDodavatel.NazevFirmy
            recSet.Fields.Item("Adresa_DOD_Ulice").Value = infoDodavatel.Adresa_Ulice
            recSet.Fields.Item("Adresa_DOD_PSC").Value = infoDodavatel.Adesa_PSC
            recSet.Fields.Item("Adresa_DOD_Mesto").Value = infoDodavatel.Adresa_Mesto
            recSet.Fields.Item("Adresa_DOD_ICO").Value = infoDodavatel.nums_ICO
            recSet.Fields.Item("Adresa_DOD_DIC").Value = infoDodavatel.nums_DIC
            recSet.Fields.Item("DOD_Banka_Ucet").Value = infoDodavatel.BankovniUcet.Ucet_Kompletni
            recSet.Fields.Item("DOD_Banka_Nazev").Value = infoDodavatel.BankovniUcet.NazevBanky
            recSet.Fields.Item("Adresa_DOD_Okres").Value = infoDodavatel.Adresa_Okres
            recSet.Fields.Item("Adresa_DOD_Kraj").Value = infoDodavatel.Adresa_Kraj
            recSet.Fields.Item("Adresa_DOD_Stat").Value = infoDodavatel.Adresa_Stat

            ' ODB columns get the head-office address of the current session.
            recSet.Fields.Item("Adresa_ODB_Nazev").Value = adresaSidla.Nazev
            recSet.Fields.Item("Adresa_ODB_Ulice").Value = adresaSidla.AdrUlice
            recSet.Fields.Item("Adresa_ODB_PSC").Value = adresaSidla.AdrPSC
            recSet.Fields.Item("Adresa_ODB_Mesto").Value = adresaSidla.AdrMesto
            recSet.Fields.Item("Adresa_ODB_Okres").Value = adresaSidla.AdrOkres
            recSet.Fields.Item("Adresa_ODB_Kraj").Value = adresaSidla.AdrKraj
            recSet.Fields.Item("Adresa_ODB_Stat").Value = adresaSidla.AdrStat
            recSet.Fields.Item("Adresa_ODB_ICO").Value = adresaSidla.ICO
            recSet.Fields.Item("Adresa_ODB_DIC").Value = adresaSidla.DIC
            recSet.Fields.Item("Adresa_ODB_Tel").Value = adresaSidla.AdrTelefon
            ' BankovniUcet is called once for the account number and again for the bank name, with
            ' the same arguments.
            recSet.Fields.Item("ODB_Banka_Ucet").Value = SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).CisloUctuProTisk
            recSet.Fields.Item("ODB_Banka_Nazev").Value = SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).NazevBanky

            ' PRJ columns get the address of the connection's IDProvozovna premises.
            recSet.Fields.Item("Adresa_PRJ_Nazev").Value = adresaProvozovna.Nazev
            recSet.Fields.Item("Adresa_PRJ_Ulice").Value = adresaProvozovna.AdrUlice
            recSet.Fields.Item("Adresa_PRJ_PSC").Value = adresaProvozovna.AdrPSC
            recSet.Fields.Item("Adresa_PRJ_Mesto").Value = adresaProvozovna.AdrMesto
            recSet.Fields.Item("Adresa_PRJ_Stat").Value = adresaProvozovna.AdrStat
            recSet.Update()
        End If
        Finally
            ' If a field assignment or Update threw, the pending edit is cancelled so the
            ' recordset can be closed; the EOF check skips this when no row was edited.
            If Not recSet.EOF AndAlso recSet.EditMode <> ADODB.EditModeEnum.adEditNone Then recSet.CancelUpdate()
            recSet.Close()
            recSet = Nothing
        End Try
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving happens here rather than in BtnOK_Click, so a failed save can cancel the close and
    ''' keep the user's input.
    ''' </summary>
    Private Sub Nabidka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Try
                        Ulozit()
                    Catch ex As Exception
                        Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.Critical, Nothing, "")
                        e.Cancel = True
                    End Try
                Else
                    e.Cancel = True
                End If
            ' Covers Cancel and any close with a result other than OK, including the window's
            ' close box.
            Case Else
                If AddNewMode Then
                    Core.NETCore.Nabidky.Odberatele.Nabidka.DeleteConcept(iID)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Zkontroluje vstupni udaje
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Keeps the supplier used by the items control in step with the selected contact.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Nabidka_Polozky1.iIDDodavatel = IDKontakt
    End Sub

    ''' <summary>
    ''' The items control always gets the new case ID; existing item rows are rewritten only if the
    ''' user answers Yes.
    ''' </summary>
    Private Sub AX_ObchodniPripad1_SelectPripad(ByVal ID As Integer) Handles AX_ObchodniPripad1.SelectPripad
        Nabidka_Polozky1.iIDPripad = ID
        If Ixleza.Controls.UI.MsgboxTranslated("Obchodní případ byl změněn. Přejete si všechny položky nabídky zahrnout no nově zvoleného obchodního případu?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            'ok updatujem obchodni pripad ID na vsech polozkach nabidky
            Dim recSet As New ADODB.Recordset
            ' Opening the recordset runs the UPDATE directly, and the items are then reloaded to
            ' show the new case.
            recSet.Open("UPDATE NABIDKY_Polozky SET ID_Pripad=" & AX_ObchodniPripad1.IDPripad & " WHERE ID_Nabidka=" & iID, _
                         Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Nabidka_Polozky1.Nacist(iID)
            recSet = Nothing
        End If
    End Sub
    Private Sub Btn_Vyrizuje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vyrizuje.Click
        ' The current Tag is passed as the preselected user; a result of zero or less means no
        ' choice was made, so the previous user stays.
        Dim IDUser As Integer = Core.NETCore.Users.UI.List(CInt(LblVyrizuje.Tag), Core.NETCore.Users.Enums.UserTypes.All, False, False)
        If IDUser > 0 Then
            LblVyrizuje.Tag = IDUser
            LblVyrizuje.Text = Core.NETCore.Users.User.JmenoUzivatele(IDUser, "")
        End If
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Passes the quotation ID, the form as owner and the contact ID to the shared print
        ' dialog.
        Core.Printing.UI.PrintDialog(304, iID, "Nabídka dodavatelů", Me, AX_Zakaznik1.IDKontakt)
    End Sub
End Class
End Namespace
