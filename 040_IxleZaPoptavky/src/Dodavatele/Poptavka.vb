' Implements a dialog form for viewing and editing one supplier inquiry row in the POPTAVKY table,
' identified by the ID passed to a constructor. Each constructor stores the IDs and the add-mode
' flag, then calls Nacist, which fills the header labels and the contact and case pickers and
' hands the same IDs to the Poptavka_Polozky1 items control. Closing with OK runs Ulozit, which
' writes the chosen handler, contact, case and address and bank snapshots back to that row. In add
' mode the save also assigns the final document number, date, centre and creator, while any other
' close passes the ID to PCL.Delete. Both modes save with UPDATE, so the row must already exist
' before the form opens.
Imports Core
Imports Core.NETCore
Imports Core.Shared.Setting.Structures

Namespace Dodavatele
''' <summary>
''' Modal editor form whose result is decided in the Closing handler from DialogResult, not in the
''' button handlers.
''' </summary>
Public Class Poptavka
    ''' <summary>
    ''' Inquiry row ID used by every query and update here; -1 until a constructor sets it.
    ''' </summary>
    Dim iID As Integer = -1   
    ''' <summary>
    ''' Preselected supplier contact; -1 means none, and Nacist only applies values above zero.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    ''' <summary>
    ''' Preselected business case; -1 means none, handled like iIDKontakt.
    ''' </summary>
    Dim iIDPripad As Integer = -1
    ''' <summary>
    ''' True when the row is newly created: Nacist shows session defaults instead of stored values,
    ''' Ulozit stamps number, date, centre and creator, and a non-OK close passes the ID to
    ''' PCL.Delete.
    ''' </summary>
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' Konstruktor formuláře
    ''' </summary>
    ''' <param name="ID">ID poptávky</param>
    ''' <param name="AddNewMode">Flag pro založení poptávky</param>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        ' Toto volání je vyžadováno pro Windows Form Designer.  
        InitializeComponent()
        ' Přidáme jakékoli inicializace po volání funkce InitializeComponent().  
        Try
            iID = ID
            iIDKontakt = -1
            iIDPripad = -1
            Me.AddNewMode = AddNewMode
            ' Fields must be set before Nacist, because it reads iID, iIDKontakt, iIDPripad and
            ' AddNewMode.
            Nacist()
        Catch
            ' Any exception from loading is caught here, so the form is still constructed and
            ' shown, possibly with empty labels; each overload reports a different code.
            Ixleza.Controls.UI.MsgboxTranslated("1", MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Overload that also preselects a supplier contact; the business case stays unset (-1).
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
        ' Toto volání je vyžadováno pro Windows Form Designer.  
        InitializeComponent()
        ' Přidáme jakékoli inicializace po volání funkce InitializeComponent().  
        Try
            iID = ID
            iIDKontakt = IDKontakt
            iIDPripad = -1
            Me.AddNewMode = AddNewMode
            Nacist()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated("2", MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Overload that preselects both the supplier contact and the business case.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean)
        ' Toto volání je vyžadováno pro Windows Form Designer.  
        InitializeComponent()
        ' Přidáme jakékoli inicializace po volání funkce InitializeComponent().  
        Try
            iID = ID
            iIDKontakt = IDKontakt
            iIDPripad = IDPripad
            Me.AddNewMode = AddNewMode
            Nacist()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated("3", MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the header of row iID into the labels and pickers, then loads the items and passes the
    ''' final contact and case IDs to the items control.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT * from POPTAVKY WHERE ID=" & iID, NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' With no matching row the labels stay blank, but the items control below is still loaded
        ' and configured from the pickers' current values.
        If dr.Read Then
            ' A new inquiry shows values from the current session and user, not the row's stored
            ' columns.
            If AddNewMode Then
                ' Only a temporary number is shown here; Ulozit asks for the final number when
                ' saving.
                LblCislo.Text = NETCore.DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.PoptavkaVydana)
                LblDatum.Text = Core.DateTime.ServerDateTime.ServerDate
                LblStredisko.Text = NETCore.Strediska.Stredisko.Nazev(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                LblZavedl.Text = CurrentConnection.mdCurrent.User.UserName
                LblVyrizuje.Text = CurrentConnection.mdCurrent.User.UserName
                ' The user ID is kept in Tag because Ulozit and Btn_Vyrizuje read the handler's ID
                ' from there rather than the displayed name.
                LblVyrizuje.Tag = CurrentConnection.mdCurrent.User.ID
                ' Zero or negative IDs are mapped to -1, so the pickers only ever receive a
                ' positive ID or -1.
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
                ' Appending "" turns a DBNull column into an empty string before Trim, so NULL
                ' columns display as blank.
                LblCislo.Text = Trim(dr("Cislo") & "")
                LblDatum.Text = Trim(dr("Datum") & "")
                LblStredisko.Text = NETCore.Strediska.Stredisko.Nazev(Val(dr("ID_Stredisko") & ""), True)
                LblZavedl.Text = NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Zavedl") & ""), "")
                LblVyrizuje.Text = NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Vyrizuje") & ""), "")
                LblVyrizuje.Tag = Val(dr("ID_Vyrizuje") & "")
                ' Val of a NULL column yields 0, so an inquiry without a stored contact gives the
                ' picker IDKontakt 0, not -1.
                AX_Zakaznik1.IDKontakt = Val(dr("ID_Kontakt") & "")
                AX_ObchodniPripad1.IDPripad = Val(dr("ID_Pripad") & "")
            End If
        End If
        ' The reader is closed before the items are loaded, because SqlClient allows only one open
        ' reader per connection without MARS and the shared connection is reused.
        NETCore.Database.Close(dr, cmd)
        Poptavka_Polozky1.Nacist(iID)
        ' Runs after the pickers are set in both branches, so the items control gets the IDs the
        ' pickers now hold.
        Poptavka_Polozky1.iIDDodavatel = AX_Zakaznik1.IDKontakt
        Poptavka_Polozky1.iIDPripad = AX_ObchodniPripad1.IDPripad
    End Sub

    ''' <summary>
    ''' Saves the header to row iID. Supplier details come from the selected partner, customer
    ''' details from the headquarters address and bank account in settings, and the PRJ address from
    ''' the current establishment.
    ''' </summary>
    Private Sub Ulozit()
        ' Partner data is read in the main trade currency, which also decides which of its bank
        ' accounts is copied.
        Dim ZakaznikData As NETCore.Partneri.Partner.PartnerData = NETCore.Partneri.Partner.PartnerInfo(AX_Zakaznik1.IDKontakt, Setting.SettingForMenaKurz.HlavniObchodniMena)
        Dim AdresaSidla As Adresa = Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(CurrentConnection.mdCurrent.GetCurrentSessionInfo)
        Dim AdresaProvozovny As Adresa = Setting.SettingForProvozovnyStrediskaSklady.AdresaProvozovny(CurrentConnection.mdCurrent.GetCurrentSessionInfo, CurrentConnection.mdCurrent.IDProvozovna)
        ' Both branches write the same handler, contact, case and address columns; only the
        ' add-mode branch also sets Cislo, Datum, ID_Stredisko and ID_Zavedl.
        Select Case AddNewMode 
            Case False
                ' Each text value goes through CorrectSQLString with a length cap matching its
                ' column: 10 for postcodes, 30 for company and VAT numbers, 50 for phone, 150 for
                ' account numbers and 500 for names and address parts. A missing handler Tag
                ' becomes 0 through Val.
                Dim cmd As New SqlClient.SqlCommand("UPDATE POPTAVKY SET" & _
                                                    " ID_Typ=" & 1 & _
                                                    ", ID_Vyrizuje=" & Val(LblVyrizuje.Tag & "") & _
                                                    ", ID_Kontakt=" & AX_Zakaznik1.IDKontakt & _
                                                    ", ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                                                    ", Adresa_DOD_Nazev='" & NETCore.Database.CorrectSQLString(ZakaznikData.NazevFirmy, 500) & "'" & _
                                                    ", Adresa_DOD_Ulice='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Ulice, 500) & "'" & _
                                                    ", Adresa_DOD_PSC='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adesa_PSC, 10) & "'" & _
                                                    ", Adresa_DOD_Mesto='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Mesto, 500) & "'" & _
                                                    ", Adresa_DOD_ICO='" & NETCore.Database.CorrectSQLString(ZakaznikData.nums_ICO, 30) & "'" & _
                                                    ", Adresa_DOD_DIC='" & NETCore.Database.CorrectSQLString(ZakaznikData.nums_DIC, 30) & "'" & _
                                                    ", DOD_Banka_Ucet='" & NETCore.Database.CorrectSQLString(ZakaznikData.BankovniUcet.Ucet_Kompletni, 150) & "'" & _
                                                    ", DOD_Banka_Nazev='" & NETCore.Database.CorrectSQLString(ZakaznikData.BankovniUcet.NazevBanky, 500) & "'" & _
                                                    ", Adresa_DOD_Okres='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Okres, 500) & "'" & _
                                                    ", Adresa_DOD_Kraj='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Kraj, 500) & "'" & _
                                                    ", Adresa_DOD_Stat='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Stat, 500) & "'" & _
                                                    ", Adresa_ODB_Nazev='" & NETCore.Database.CorrectSQLString(AdresaSidla.Nazev, 500) & "'" & _
                                                    ", Adresa_ODB_Ulice='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrUlice, 500) & "'" & _
                                                    ", Adresa_ODB_PSC='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrPSC, 10) & "'" & _
                                                    ", Adresa_ODB_Mesto='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrMesto, 500) & "'" & _
                                                    ", Adresa_ODB_Okres='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrOkres, 500) & "'" & _
                                                    ", Adresa_ODB_Kraj='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrKraj, 500) & "'" & _
                                                    ", Adresa_ODB_Stat='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrStat, 500) & "'" & _
                                                    ", Adresa_ODB_ICO='" & NETCore.Database.CorrectSQLString(AdresaSidla.ICO, 30) & "'" & _
                                                    ", Adresa_ODB_DIC='" & NETCore.Database.CorrectSQLString(AdresaSidla.DIC, 30) & "'" & _
                                                    ", Adresa_ODB_Tel='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrTelefon, 50) & "'" & _
                                                    ", ODB_Banka_Ucet='" & NETCore.Database.CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Setting.SettingForMenaKurz.HlavniObchodniMena).CisloUctuProTisk, 150) & "'" & _
                                                    ", ODB_Banka_Nazev='" & NETCore.Database.CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Setting.SettingForMenaKurz.HlavniObchodniMena).NazevBanky, 500) & "'" & _
                                                    ", Adresa_PRJ_Nazev='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.Nazev, 500) & "'" & _
                                                    ", Adresa_PRJ_Ulice='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrUlice, 500) & "'" & _
                                                    ", Adresa_PRJ_PSC='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrPSC, 10) & "'" & _
                                                    ", Adresa_PRJ_Mesto='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrMesto, 500) & "'" & _
                                                    ", Adresa_PRJ_Stat='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrStat, 500) & "'" & _
                                                    " WHERE ID=" & iID, NETCore.Database.Connection)
                ' Affects only the row with ID iID; if that row does not exist nothing is written.
                cmd.ExecuteNonQuery()
                NETCore.Database.Close(cmd)
            Case True
                ' The final series number is taken only here, on a confirmed save, so an inquiry
                ' closed another way does not get one.
                Dim sCislo As String = NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.PoptavkaVydana).Number
                ' Datum uses the database server's getdate(), and centre and creator come from the
                ' current session, not from the labels shown.
                Dim cmdNew As New SqlClient.SqlCommand("UPDATE POPTAVKY SET" & _
                                                       " ID_Typ=" & 1 & _
                                                       ", Cislo='" & sCislo & "'" & _
                                                       ", Datum=getdate(), ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & _
                                                       ", ID_Zavedl=" & CurrentConnection.mdCurrent.User.ID & _
                                                       ", ID_Vyrizuje=" & Val(LblVyrizuje.Tag & "") & _
                                                       ", ID_Kontakt=" & AX_Zakaznik1.IDKontakt & _
                                                       ", ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                                                       ", Adresa_DOD_Nazev='" & NETCore.Database.CorrectSQLString(ZakaznikData.NazevFirmy, 500) & "'" & _
                                                       ", Adresa_DOD_Ulice='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Ulice, 500) & "'" & _
                                                       ", Adresa_DOD_PSC='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adesa_PSC, 10) & "'" & _
                                                       ", Adresa_DOD_Mesto='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Mesto, 500) & "'" & _
                                                       ", Adresa_DOD_ICO='" & NETCore.Database.CorrectSQLString(ZakaznikData.nums_ICO, 30) & "'" & _
                                                       ", Adresa_DOD_DIC='" & NETCore.Database.CorrectSQLString(ZakaznikData.nums_DIC, 30) & "'" & _
                                                       ", DOD_Banka_Ucet='" & NETCore.Database.CorrectSQLString(ZakaznikData.BankovniUcet.Ucet_Kompletni, 150) & "'" & _
                                                       ", DOD_Banka_Nazev='" & NETCore.Database.CorrectSQLString(ZakaznikData.BankovniUcet.NazevBanky, 500) & "'" & _
                                                       ", Adresa_DOD_Okres='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Okres, 500) & "'" & _
                                                       ", Adresa_DOD_Kraj='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Kraj, 500) & "'" & _
                                                       ", Adresa_DOD_Stat='" & NETCore.Database.CorrectSQLString(ZakaznikData.Adresa_Stat, 500) & "'" & _
                                                       ", Adresa_ODB_Nazev='" & NETCore.Database.CorrectSQLString(AdresaSidla.Nazev, 500) & "'" & _
                                                       ", Adresa_ODB_Ulice='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrUlice, 500) & "'" & _
                                                       ", Adresa_ODB_PSC='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrPSC, 10) & "'" & _
                                                       ", Adresa_ODB_Mesto='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrMesto, 500) & "'" & _
                                                       ", Adresa_ODB_Okres='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrOkres, 500) & "'" & _
                                                       ", Adresa_ODB_Kraj='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrKraj, 500) & "'" & _
                                                       ", Adresa_ODB_Stat='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrStat, 500) & "'" & _
                                                       ", Adresa_ODB_ICO='" & NETCore.Database.CorrectSQLString(AdresaSidla.ICO, 30) & "'" & _
                                                       ", Adresa_ODB_DIC='" & NETCore.Database.CorrectSQLString(AdresaSidla.DIC, 30) & "'" & _
                                                       ", Adresa_ODB_Tel='" & NETCore.Database.CorrectSQLString(AdresaSidla.AdrTelefon, 50) & "'" & _
                                                       ", ODB_Banka_Ucet='" & NETCore.Database.CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Setting.SettingForMenaKurz.HlavniObchodniMena).CisloUctuProTisk, 150) & "'" & _
                                                       ", ODB_Banka_Nazev='" & NETCore.Database.CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Setting.SettingForMenaKurz.HlavniObchodniMena).NazevBanky, 500) & "'" & _
                                                       ", Adresa_PRJ_Nazev='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.Nazev, 500) & "'" & _
                                                       ", Adresa_PRJ_Ulice='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrUlice, 500) & "'" & _
                                                       ", Adresa_PRJ_PSC='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrPSC, 10) & "'" & _
                                                       ", Adresa_PRJ_Mesto='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrMesto, 500) & "'" & _
                                                       ", Adresa_PRJ_Stat='" & NETCore.Database.CorrectSQLString(AdresaProvozovny.AdrStat, 500) & "'" & _
                                                       " WHERE ID=" & iID, NETCore.Database.Connection)
                cmdNew.ExecuteNonQuery()
                NETCore.Database.Close(cmdNew)
        End Select
    End Sub

    ''' <summary>
    ''' Only sets the result; the work happens in Poptavka_Closing, which treats Cancel as
    ''' discarding.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Only sets the result; Poptavka_Closing saves when it sees OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Runs on every close path, including the window's close box, and branches only on
    ''' DialogResult.
    ''' </summary>
    Private Sub Poptavka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Ulozit runs only after ValidateForm approves the form.
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = False
                End If
            ' Any result other than OK, including Cancel, counts as discarding the dialog.
            Case Else
                If AddNewMode Then
                    ' In add mode the inquiry ID is passed to PCL.Delete; existing inquiries are
                    ' left as they were.
                    PCL.Delete(iID)
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Keeps the items control's supplier in step with the picker whenever the user changes the
    ''' contact.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Poptavka_Polozky1.iIDDodavatel = IDKontakt
    End Sub

    ''' <summary>
    ''' The items control receives the new case at once. The stored items are reassigned only if the
    ''' user answers Yes.
    ''' </summary>
    Private Sub AX_ObchodniPripad1_SelectPripad(ID As Integer) Handles AX_ObchodniPripad1.SelectPripad
        Poptavka_Polozky1.iIDPripad = ID
        If Ixleza.Controls.UI.MsgboxTranslated("Obchodní případ byl změněn. Přejete si všechny položky poptávky zahrnout no nově zvoleného obchodního případu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' This update runs immediately against POPTAVKY_Polozky, independent of whether the header
        ' is later saved by Ulozit.
        Dim cmd As New SqlClient.SqlCommand("UPDATE POPTAVKY_Polozky SET ID_Pripad=" & AX_ObchodniPripad1.IDPripad & " WHERE ID_Poptavka=" & iID, NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
        ' Reloads the items so the grid shows the reassigned case.
        Poptavka_Polozky1.Nacist(iID)
    End Sub

    Private Sub Btn_Vyrizuje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vyrizuje.Click
        ' Opens the user list preselected with the current handler and limited to sales
        ' representatives; a positive ID means the user chose someone.
        Dim ID As Integer = NETCore.Users.UI.List(Val(LblVyrizuje.Tag), NETCore.Users.Enums.UserTypes.ObchodníZástupce, False, False)
        ' A cancelled or empty choice leaves both Tag and the displayed name unchanged.
        If ID > 0 Then
            LblVyrizuje.Tag = ID
            LblVyrizuje.Text = NETCore.Users.User.JmenoUzivatele(ID, "")
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Prints this inquiry with the form as owner, passing the inquiry ID and the currently
        ' selected contact. Unsaved header edits are not written first.
        Printing.UI.PrintDialog(302, iID, "Poptávka u dodavatele", Me, AX_Zakaznik1.IDKontakt)
    End Sub


    Private Sub UltraTabControl6_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl6.SelectedTabChanged

    End Sub

    Private Sub AX_Zakaznik1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AX_Zakaznik1.Load
    End Sub
End Class
End Namespace
