' Namespace Odberatele holds a customer enquiry dialog that edits one existing row of POPTAVKY,
' chosen by its ID. The constructors store the IDs and the new-record flag, and then Nacist fills
' the header labels, the customer and business-case controls, and the items control. In new mode
' the header shows default values, and in edit mode it shows the stored values. Closing the dialog
' with OK runs Ulozit, which writes the chosen people, the IDs and copies of the supplier,
' customer and recipient address data back to the same row. Closing it any other way in new mode
' passes the ID to PCL.Delete.
Namespace Odberatele
    Partial Class Poptavka

        ''' <summary>
        ''' ID of the POPTAVKY row this dialog works on. Every query here and the items control use
        ''' it, so it must point to an existing row even in new mode, because Nacist reads that row.
        ''' </summary>
        Dim iID As Integer = -1
        ''' <summary>
        ''' Contact ID given to the constructor, or -1. In new mode only values above 0 are put into
        ''' AX_Zakaznik1. The contact-change handler does not update this field, so printing keeps
        ''' using the constructor value.
        ''' </summary>
        Dim iIDKontakt As Integer = -1
        ''' <summary>
        ''' Business case ID given to the constructor, or -1. In new mode only values above 0 are
        ''' put into AX_ObchodniPripad1.
        ''' </summary>
        Dim iIDPripad As Integer = -1
        ''' <summary>
        ''' Decides three things: whether Nacist shows defaults or stored values, which UPDATE
        ''' Ulozit runs, and whether a non-OK close passes the ID to PCL.Delete.
        ''' </summary>
        Dim AddNewMode As Boolean = False

        ''' <summary>
        ''' Opens the dialog with no preset contact or business case. InitializeComponent must run
        ''' before Nacist, because Nacist writes into the controls.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
            MyBase.New()
            Me.InitializeComponent()
            iID = ID
            iIDKontakt = -1
            iIDPripad = -1
            Me.AddNewMode = AddNewMode
            Call Nacist()
        End Sub

        ''' <summary>
        ''' Same as the first constructor, but presets the customer contact. In new mode it is used
        ''' only when it is above 0.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
            MyBase.New()
            Me.InitializeComponent()
            iID = ID
            iIDKontakt = IDKontakt
            iIDPripad = -1
            Me.AddNewMode = AddNewMode
            Call Nacist()
        End Sub

        ''' <summary>
        ''' Presets both the contact and the business case. In new mode each one is used only when
        ''' it is above 0.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean)
            MyBase.New()
            Me.InitializeComponent()
            iID = ID
            iIDKontakt = IDKontakt
            iIDPripad = IDPripad
            Me.AddNewMode = AddNewMode
            Call Nacist()
        End Sub

        Private Sub Nacist()
            ' Loads the header row. If no row has this ID, the labels keep their designer values,
            ' but the items are still loaded below.
            Dim cmd As New SqlClient.SqlCommand("SELECT * from POPTAVKY WHERE ID=" & iID, Core.NETCore.Database.Connection)
            Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader
            If rd.Read Then
                ' In new mode the row's own columns are not read. Its existence is enough, and the
                ' header gets defaults from the session and the current user.
                If AddNewMode Then
                    ' Only a temporary number is shown here. The final number is requested in
                    ' Ulozit when a new record is saved.
                    Me.LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Poptavka)
                    Me.LblDatum.Text = Core.DateTime.ServerDateTime.ServerDate
                    Me.LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                    Me.LblZavedl.Text = Core.CurrentConnection.mdCurrent.User.UserName
                    Me.LblVyrizuje.Text = Core.CurrentConnection.mdCurrent.User.UserName
                    ' The Tag holds the responsible user's ID. Btn_Vyrizuje_Click and both UPDATEs
                    ' read it back.
                    Me.LblVyrizuje.Tag = Core.CurrentConnection.mdCurrent.User.ID
                    If iIDKontakt > 0 Then
                        Me.AX_Zakaznik1.IDKontakt = iIDKontakt
                    Else
                        Me.AX_Zakaznik1.IDKontakt = -1
                    End If
                    If iIDPripad > 0 Then
                        Me.AX_ObchodniPripad1.IDPripad = iIDPripad
                    Else
                        Me.AX_ObchodniPripad1.IDPripad = -1
                    End If
                Else
                    ' Appending "" turns DBNull into an empty string, so Trim and Val do not fail
                    ' on NULL columns. Val("") gives 0, so a NULL ID becomes 0.
                    Me.LblCislo.Text = Trim(rd("Cislo") & "")
                    Me.LblDatum.Text = Trim(rd("Datum") & "")
                    Me.LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(CInt(Val(rd("ID_Stredisko") & "")), True)
                    Me.LblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(rd("ID_Zavedl") & "")), "")
                    Me.LblVyrizuje.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(rd("ID_Vyrizuje") & "")), "")
                    ' Val returns a Double, while new mode stores an Integer. Both kinds are read
                    ' back through Val or CInt, so either works.
                    Me.LblVyrizuje.Tag = (Val(rd("ID_Vyrizuje") & ""))
                    Me.AX_Zakaznik1.IDKontakt = CInt(Val(rd("ID_Kontakt") & ""))
                    Me.AX_ObchodniPripad1.IDPripad = CInt(Val(rd("ID_Pripad") & ""))
                End If
            End If
            Core.NETCore.Database.Close(rd, cmd)

            ' The items are loaded after the header, so the contact and business case handed to
            ' the items control are the values just put into the controls, not the raw constructor
            ' arguments.
            Me.Poptavka_Polozky1.Nacist(iID)
            Me.Poptavka_Polozky1.iIDKontakt = Me.AX_Zakaznik1.IDKontakt
            Me.Poptavka_Polozky1.iIDPripad = Me.AX_ObchodniPripad1.IDPripad
        End Sub

        Private Sub Ulozit()
            ' bOK is never changed, so it stays True. As a Case label it selects the new-record
            ' branch.
            Dim bOK As Boolean = True

            ' The headquarters address, the customer (from AX_Zakaznik1.IDKontakt) and the
            ' recipient (from AX_Zakaznik1.IDPrijemce) are read once. Their fields are copied into
            ' the row, so it keeps the values they have at save time.
            Dim AdrSidla As Core.Shared.Setting.Structures.Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo)
            Dim Odberatel As Core.NETCore.Partneri.Partner.PartnerData = Core.NETCore.Partneri.Partner.PartnerInfo(Me.AX_Zakaznik1.IDKontakt, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
            Dim Prijemce As Core.NETCore.Partneri.Partner.PartnerData = Core.NETCore.Partneri.Partner.PartnerInfo(Me.AX_Zakaznik1.IDPrijemce, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)

            ' Select Case on a Boolean. With False the first branch runs, and with True the branch
            ' labelled bOK runs.
            Select Case AddNewMode
                Case False
                    ' Edit mode rewrites only the responsible user, the contact, the business case
                    ' and the address and bank columns. Cislo, Datum, ID_Stredisko and ID_Zavedl
                    ' keep their stored values. The recipient block has no Okres, Kraj, ICO or DIC
                    ' columns.
                    Dim cmd As New SqlClient.SqlCommand("UPDATE POPTAVKY SET ID_Typ=" & 2 & _
                                                                    ", ID_Vyrizuje=" & Val(Me.LblVyrizuje.Tag & "") & _
                                                                    ", ID_Kontakt=" & Me.AX_Zakaznik1.IDKontakt & _
                                                                    ", ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & _
                                                                    ", Adresa_DOD_Nazev='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.Nazev, 500) & _
                                                                    "', Adresa_DOD_Ulice='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrUlice, 500) & _
                                                                    "', Adresa_DOD_PSC='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrPSC, 10) & _
                                                                    "', Adresa_DOD_Mesto='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrMesto, 500) & _
                                                                    "', Adresa_DOD_ICO='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.ICO, 30) & _
                                                                    "', Adresa_DOD_DIC='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.DIC, 30) & _
                                                                    "', DOD_Banka_Ucet='" & Core.NETCore.Database.CorrectSQLString(Core.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).CisloUctuProTisk, 150) & _
                                                                    "', DOD_Banka_Nazev='" & Core.NETCore.Database.CorrectSQLString(Core.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).NazevBanky, 500) & _
                                                                    "', Adresa_DOD_Okres='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrOkres, 500) & _
                                                                    "', Adresa_DOD_Kraj='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrKraj, 500) & _
                                                                    "', Adresa_DOD_Stat='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrStat, 500) & _
                                                                    "', Adresa_ODB_Nazev='" & Core.NETCore.Database.CorrectSQLString(Odberatel.NazevFirmy, 500) & _
                                                                    "', Adresa_ODB_Ulice='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Ulice, 500) & _
                                                                    "', Adresa_ODB_PSC='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adesa_PSC, 10) & _
                                                                    "', Adresa_ODB_Mesto='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Mesto, 500) & _
                                                                    "', Adresa_ODB_Okres='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Okres, 500) & _
                                                                    "', Adresa_ODB_Kraj='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Kraj, 500) & _
                                                                    "', Adresa_ODB_Stat='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Stat, 500) & _
                                                                    "', Adresa_ODB_ICO='" & Core.NETCore.Database.CorrectSQLString(Odberatel.nums_ICO, 30) & _
                                                                    "', Adresa_ODB_DIC='" & Core.NETCore.Database.CorrectSQLString(Odberatel.nums_DIC, 30) & _
                                                                    "', Adresa_ODB_Tel='" & Core.NETCore.Database.CorrectSQLString(Odberatel.kontakt_Telefon, 50) & _
                                                                    "', ODB_Banka_Ucet='" & Core.NETCore.Database.CorrectSQLString(Odberatel.BankovniUcet.Ucet_Kompletni, 150) & _
                                                                    "', ODB_Banka_Nazev='" & Core.NETCore.Database.CorrectSQLString(Odberatel.BankovniUcet.NazevBanky, 500) & _
                                                                    "', Adresa_PRJ_Nazev='" & Core.NETCore.Database.CorrectSQLString(Prijemce.NazevFirmy, 500) & _
                                                                    "', Adresa_PRJ_Ulice='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Ulice, 500) & _
                                                                    "', Adresa_PRJ_PSC='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adesa_PSC, 10) & _
                                                                    "', Adresa_PRJ_Mesto='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Mesto, 500) & _
                                                                    "', Adresa_PRJ_Stat='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Stat, 500) & _
                                                                    "' WHERE ID=" & iID, Core.NETCore.Database.Connection
                                                )

                    cmd.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmd)
                Case bOK
                    ' The final series number is requested only on this path, so a new enquiry
                    ' that is closed without OK never requests one.
                    Dim acis As String = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Poptavka).Number
                    ' Besides the edit-mode columns, this also writes the final number, the
                    ' database server's current date (not the date shown in LblDatum), the
                    ' session's centre and the current user as ID_Zavedl.
                    Dim cmd As New SqlClient.SqlCommand("UPDATE POPTAVKY SET ID_Typ=" & 2 & _
                                                                    ", Cislo='" & acis & _
                                                                    "', Datum=getdate(), ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & _
                                                                    ", ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                                                    ", ID_Vyrizuje=" & Val(Me.LblVyrizuje.Tag & "") & _
                                                                    ", ID_Kontakt=" & Me.AX_Zakaznik1.IDKontakt & _
                                                                    ", ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & _
                                                                    ", Adresa_DOD_Nazev='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.Nazev, 500) & _
                                                                    "', Adresa_DOD_Ulice='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrUlice, 500) & _
                                                                    "', Adresa_DOD_PSC='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrPSC, 10) & _
                                                                    "', Adresa_DOD_Mesto='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrMesto, 500) & _
                                                                    "', Adresa_DOD_ICO='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.ICO, 30) & _
                                                                    "', Adresa_DOD_DIC='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.DIC, 30) & _
                                                                    "', DOD_Banka_Ucet='" & Core.NETCore.Database.CorrectSQLString(Core.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).CisloUctuProTisk, 150) & _
                                                                    "', DOD_Banka_Nazev='" & Core.NETCore.Database.CorrectSQLString(Core.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.Setting.SettingForMenaKurz.HlavniObchodniMena).NazevBanky, 500) & _
                                                                    "', Adresa_DOD_Okres='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrOkres, 500) & _
                                                                    "', Adresa_DOD_Kraj='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrKraj, 500) & _
                                                                    "', Adresa_DOD_Stat='" & Core.NETCore.Database.CorrectSQLString(AdrSidla.AdrStat, 500) & _
                                                                    "', Adresa_ODB_Nazev='" & Core.NETCore.Database.CorrectSQLString(Odberatel.NazevFirmy, 500) & _
                                                                    "', Adresa_ODB_Ulice='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Ulice, 500) & _
                                                                    "', Adresa_ODB_PSC='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adesa_PSC, 10) & _
                                                                    "', Adresa_ODB_Mesto='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Mesto, 500) & _
                                                                    "', Adresa_ODB_Okres='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Okres, 500) & _
                                                                    "', Adresa_ODB_Kraj='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Kraj, 500) & _
                                                                    "', Adresa_ODB_Stat='" & Core.NETCore.Database.CorrectSQLString(Odberatel.Adresa_Stat, 500) & _
                                                                    "', Adresa_ODB_ICO='" & Core.NETCore.Database.CorrectSQLString(Odberatel.nums_ICO, 30) & _
                                                                    "', Adresa_ODB_DIC='" & Core.NETCore.Database.CorrectSQLString(Odberatel.nums_DIC, 30) & _
                                                                    "', Adresa_ODB_Tel='" & Core.NETCore.Database.CorrectSQLString(Odberatel.kontakt_Telefon, 50) & _
                                                                    "', ODB_Banka_Ucet='" & Core.NETCore.Database.CorrectSQLString(Odberatel.BankovniUcet.Ucet_Kompletni, 150) & _
                                                                    "', ODB_Banka_Nazev='" & Core.NETCore.Database.CorrectSQLString(Odberatel.BankovniUcet.NazevBanky, 500) & _
                                                                    "', Adresa_PRJ_Nazev='" & Core.NETCore.Database.CorrectSQLString(Prijemce.NazevFirmy, 500) & _
                                                                    "', Adresa_PRJ_Ulice='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Ulice, 500) & _
                                                                    "', Adresa_PRJ_PSC='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adesa_PSC, 10) & _
                                                                    "', Adresa_PRJ_Mesto='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Mesto, 500) & _
                                                                    "', Adresa_PRJ_Stat='" & Core.NETCore.Database.CorrectSQLString(Prijemce.Adresa_Stat, 500) & _
                                                                    "' WHERE ID=" & iID, Core.NETCore.Database.Connection
                                                )

                    cmd.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmd)
            End Select
        End Sub

        '---------------------------------------------------------------------------------------
        ' Storno
        '---------------------------------------------------------------------------------------
        Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
            ' The DialogResult set here drives Poptavka_Closing. Cancel in new mode leads to the
            ' ID being passed to PCL.Delete.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

        '---------------------------------------------------------------------------------------
        ' OK
        '---------------------------------------------------------------------------------------
        Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
            ' Saving is not done here but in Poptavka_Closing, which runs because of Close and
            ' sees the OK result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End Sub

        ''' <summary>
        ''' Runs on every close, including the window's close button. Any result other than OK goes
        ''' to the Case Else branch.
        ''' </summary>
        Private Sub Poptavka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
            Select Case Me.DialogResult
                Case DialogResult.OK
                    ' ValidateForm always returns True, so an OK close always saves.
                    If ValidateForm() Then
                        Call Ulozit()
                    Else
                        e.Cancel = False
                    End If
                Case Else
                    If AddNewMode Then
                        ' Only in new mode. An existing enquiry closed without OK is left as it
                        ' was last saved.
                        Call PCL.Delete(iID)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Has no checks, so every OK close proceeds to Ulozit.
        ''' </summary>
        Private Function ValidateForm() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Passes a newly chosen customer to the business-case control and to the items control, so
        ''' both work with the same contact. The form's iIDKontakt is not changed.
        ''' </summary>
        Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
            Me.AX_ObchodniPripad1.IDKontakt = IDKontakt
            Me.Poptavka_Polozky1.iIDKontakt = IDKontakt
        End Sub

        ''' <summary>
        ''' The items control gets the new case ID before the question, so it holds it even when the
        ''' user answers No.
        ''' </summary>
        Private Sub AX_ObchodniPripad1_SelectPripad(ByVal ID As Integer) Handles AX_ObchodniPripad1.SelectPripad
            Me.Poptavka_Polozky1.iIDPripad = ID
            If Ixleza.Controls.UI.MsgboxTranslated("Obchodní případ byl změněn. Přejete si všechny položky poptávky zahrnout no nově zvoleného obchodního případu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            ' After Yes, every item row of this enquiry is moved to the business case currently
            ' shown in the control. The items are then reloaded so the grid shows the change.
            Dim cmd As New SqlClient.SqlCommand("UPDATE POPTAVKY_Polozky SET ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & " WHERE ID_Poptavka=" & iID, Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
            Me.Poptavka_Polozky1.Nacist(iID)
        End Sub

        Private Sub Btn_Vyrizuje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vyrizuje.Click
            ' Opens the user picker with the current responsible user preselected. CInt(Nothing)
            ' gives 0 when no row was loaded. A result of 0 or less leaves the label and Tag
            ' unchanged.
            Dim ID_Uzivatele As Integer = Core.NETCore.Users.UI.List(CInt(Me.LblVyrizuje.Tag), Core.NETCore.Users.Enums.UserTypes.All, False, False)
            If ID_Uzivatele > 0 Then
                Me.LblVyrizuje.Tag = ID_Uzivatele
                Me.LblVyrizuje.Text = Core.NETCore.Users.User.JmenoUzivatele(ID_Uzivatele, "")
            End If
        End Sub

        Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
            ' Passes the saved record's ID and the contact given to the constructor (-1 with the
            ' first constructor). Any unsaved changes in the dialog are not written before
            ' printing.
            Core.Printing.UI.PrintDialog(303, Me.iID, "Poptávka odběratele", Me, iIDKontakt)
        End Sub
    End Class
End Namespace
