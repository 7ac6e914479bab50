' Loads the customer address fields of one record into ten text boxes and writes them back with an
' UPDATE. Nacist reads the Adresa_ODB_* and ODB_* columns of the row whose ID is given, from the
' table picked by TableEnum. It also keeps the row ID and the contact ID in fields.
' UlozitOdberatele and the buttons on txtNazev use those fields, so Nacist must run first, as both
' IDs start at -1. The Show, Refresh and Edit buttons open the partner card, re-import the
' customer data and unlock the fields for editing.
Imports Core.NETCore.Database
Imports Core.NETCore.Doklady

Partial Public Class ctlOdberatel

    ''' <summary>
    ''' Each member picks the table that both SQL statements use, and in Nacist also the column that
    ''' supplies the contact ID.
    ''' </summary>
    Public Enum TableEnum
        DOKLADY = 0
        DOKLADY_Prijemky = 1
        OBJEDNAVKY = 2
        NABIDKY = 3
    End Enum

    ''' <summary>
    ''' Defaults to DOKLADY; Nacist overwrites it, so setting Table only matters for a save made
    ''' without a prior load.
    ''' </summary>
    Private iTable As TableEnum = TableEnum.DOKLADY
    Property Table() As TableEnum
        Get
            Return iTable
        End Get
        Set(ByVal value As TableEnum)
            iTable = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the table name spliced into the SELECT and UPDATE; a value outside the four members,
    ''' e.g. CType(9, TableEnum), falls back to "DOKLADY".
    ''' </summary>
    Private Function TableToString() As String
        Select Case iTable
            Case ctlOdberatel.TableEnum.DOKLADY
                Return "DOKLADY"
            Case ctlOdberatel.TableEnum.DOKLADY_Prijemky
                Return "DOKLADY_Prijemky"
            Case ctlOdberatel.TableEnum.OBJEDNAVKY
                Return "OBJEDNAVKY"
            Case ctlOdberatel.TableEnum.NABIDKY
                Return "NABIDKY"
            Case Else
                Return "DOKLADY"
        End Select
    End Function

    ''' <summary>
    ''' -1 means no contact is loaded; Nacist sets it from the read row, or back to -1 when no row
    ''' matches, and Show opens the partner only when it is above zero.
    ''' </summary>
    Private iIDOdberatel As Integer = -1
    ReadOnly Property IDOdberatel() As Integer
        Get
            Return iIDOdberatel
        End Get
    End Property


    ''' <summary>
    ''' Row ID of the loaded record, -1 until Nacist runs; the UPDATE WHERE clause and the Refresh
    ''' import both use it.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ReadOnly Property IDDoklad() As Integer
        Get
            Return iIDDoklad
        End Get
    End Property

    Private iReadOnly As Boolean = False
    Property IsReadOnly() As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Only the Refresh and Edit buttons follow this flag; the text boxes keep their
            ' ReadOnly state and the Show button stays enabled.
            iReadOnly = value
            Select Case iReadOnly
                Case True
                    Me.txtNazev.ButtonsRight("Refresh").Enabled = False
                    Me.txtNazev.ButtonsRight("Edit").Enabled = False
                Case False
                    Me.txtNazev.ButtonsRight("Refresh").Enabled = True
                    Me.txtNazev.ButtonsRight("Edit").Enabled = True
            End Select

        End Set
    End Property

    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal Table As TableEnum)

        ' Both arguments are stored before the query, so a later save or button click targets the
        ' same row and table.
        iTable = Table
        iIDDoklad = IDDoklad

        Dim cmd As SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader

        Dim sID_Kontakt As String = ""
        ' The contact column differs per table: ID_Dodavatel for DOKLADY_Prijemky, ID_Odberatel
        ' for NABIDKY and ID_Kontakt otherwise; the SELECT aliases it as IDOdberatel so the
        ' reading code stays the same.
        Select Case iTable
            Case ctlOdberatel.TableEnum.DOKLADY
                sID_Kontakt = "ID_Kontakt"
            Case ctlOdberatel.TableEnum.DOKLADY_Prijemky
                sID_Kontakt = "ID_Dodavatel"
            Case ctlOdberatel.TableEnum.OBJEDNAVKY
                sID_Kontakt = "ID_Kontakt"
            Case ctlOdberatel.TableEnum.NABIDKY
                sID_Kontakt = "ID_Odberatel"
        End Select


        'provedu jak pro doklady, tak i pro pøíjemky
        cmd = New SqlClient.SqlCommand("SELECT        " & sID_Kontakt & " as IDOdberatel,        " & _
                                       "Adresa_ODB_Nazev,        Adresa_ODB_Ulice,        Adresa_ODB_Mesto, " & _
                                       "       Adresa_ODB_PSC,        Adresa_ODB_Stat,        Adresa_ODB_ICO, " & _
                                       "       Adresa_ODB_DIC,        ODB_Telefon,        ODB_Banka_Ucet,        ODB_Banka_Nazev " & _
                                       "FROM " & TableToString() & " WITH (nolock) " & _
                                       "WHERE ID=" & IDDoklad, Connection)

        rd = cmd.ExecuteReader
        ' Only the first row is read; the WHERE on ID is expected to match at most one.
        If rd.Read = True Then
            iIDOdberatel = rd("IDOdberatel") & ""

            ' Appending "" turns a DBNull column into an empty string, so a missing value clears
            ' the box instead of throwing.
            Me.txtNazev.Text = rd("Adresa_ODB_Nazev") & ""
            Me.txtAdresa.Text = rd("Adresa_ODB_Ulice") & ""
            Me.txtMesto.Text = rd("Adresa_ODB_Mesto") & ""
            Me.txtPSC.Text = rd("Adresa_ODB_PSC") & ""
            Me.txtStat.Text = rd("Adresa_ODB_Stat") & ""
            Me.txtICO.Text = rd("Adresa_ODB_ICO") & ""
            Me.txtDIC.Text = rd("Adresa_ODB_DIC") & ""
            Me.txtTelefon.Text = rd("ODB_Telefon") & ""
            Me.txtBankUcet.Text = rd("ODB_Banka_Ucet") & ""
            Me.txtBanka.Text = rd("ODB_Banka_Nazev") & ""
        Else
            ' When no row matches, e.g. for an ID of 0, the contact resets to -1 and every box is
            ' cleared, so data from an earlier load does not linger.
            iIDOdberatel = -1

            Me.txtNazev.Text = ""
            Me.txtAdresa.Text = ""
            Me.txtMesto.Text = ""
            Me.txtPSC.Text = ""
            Me.txtStat.Text = ""
            Me.txtICO.Text = ""
            Me.txtDIC.Text = ""
            Me.txtTelefon.Text = ""
            Me.txtBankUcet.Text = ""
            Me.txtBanka.Text = ""

        End If

        Close(rd, cmd)

    End Sub

    ''' <summary>
    ''' Each button key is tested in turn; Show, Refresh and Edit act independently of one another.
    ''' </summary>
    Private Sub txtNazev_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtNazev.EditorButtonClick
        If e.Button.Key = "Show" Then
            ' A failed or missing load leaves -1 here, so the user gets a translated information
            ' message instead of a partner card.
            If iIDOdberatel > 0 Then
                Core.NETCore.Partneri.Partner.GetNew.Open(iIDOdberatel, System.Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod().Name.ToString)
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(794), MsgBoxStyle.Information)
            End If

        End If

        If e.Button.Key = "Refresh" Then
            ' Refresh and Edit both return silently when the access-right check fails, before any
            ' prompt or state change.
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(AccessRight.EditaceDokladovBezKontroly) = False Then Exit Sub

            Select Case Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(795), MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' The import gets the document ID, the current contact ID and the foreign
                    ' currency ID taken from UniversalController.Castka for the same document.
                    ' Nacist then rereads the same row and table, so the boxes show the row as it
                    ' is after the import call.
                    Vydane.Doklad.ImportInfoOdberatel(iIDDoklad, iIDOdberatel, UniversalController.Castka(iIDDoklad).IDMenaCizi)
                    Nacist(iIDDoklad, iTable)
                    ' Re-enables Edit after an earlier Edit click disabled it; the boxes' ReadOnly
                    ' state is not changed here.
                    Me.txtNazev.ButtonsRight("Edit").Enabled = True
            End Select
        End If
        If e.Button.Key = "Edit" Then
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(AccessRight.EditaceDokladovBezKontroly) = False Then Exit Sub

            ' Edit stays disabled while the fields are writable, so it cannot be pressed again
            ' until Refresh or IsReadOnly = False enables it.
            Me.txtNazev.ButtonsRight("Edit").Enabled = False
            MakeWritable()
            Me.txtNazev.Focus()
        End If
    End Sub

    Private Sub MakeReadOnly()
        ' An exception partway through stops the remaining boxes from being locked, with no error
        ' shown.
        Try
            Me.txtNazev.ReadOnly = True
            Me.txtNazev.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtAdresa.ReadOnly = True
            Me.txtAdresa.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtMesto.ReadOnly = True
            Me.txtMesto.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtPSC.ReadOnly = True
            Me.txtPSC.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtStat.ReadOnly = True
            Me.txtStat.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtTelefon.ReadOnly = True
            Me.txtTelefon.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtDIC.ReadOnly = True
            Me.txtDIC.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtICO.ReadOnly = True
            Me.txtICO.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtBankUcet.ReadOnly = True
            Me.txtBankUcet.Appearance.ForeColor = Drawing.Color.Silver

            Me.txtBanka.ReadOnly = True
            Me.txtBanka.Appearance.ForeColor = Drawing.Color.Silver

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MakeReadOnly: unlocks all ten boxes and sets their text to black; it is called
    ''' from the Edit button.
    ''' </summary>
    Private Sub MakeWritable()
        Try
            Me.txtNazev.ReadOnly = False
            Me.txtNazev.Appearance.ForeColor = Drawing.Color.Black

            Me.txtAdresa.ReadOnly = False
            Me.txtAdresa.Appearance.ForeColor = Drawing.Color.Black

            Me.txtMesto.ReadOnly = False
            Me.txtMesto.Appearance.ForeColor = Drawing.Color.Black

            Me.txtPSC.ReadOnly = False
            Me.txtPSC.Appearance.ForeColor = Drawing.Color.Black

            Me.txtStat.ReadOnly = False
            Me.txtStat.Appearance.ForeColor = Drawing.Color.Black

            Me.txtTelefon.ReadOnly = False
            Me.txtTelefon.Appearance.ForeColor = Drawing.Color.Black

            Me.txtDIC.ReadOnly = False
            Me.txtDIC.Appearance.ForeColor = Drawing.Color.Black

            Me.txtICO.ReadOnly = False
            Me.txtICO.Appearance.ForeColor = Drawing.Color.Black

            Me.txtBankUcet.ReadOnly = False
            Me.txtBankUcet.Appearance.ForeColor = Drawing.Color.Black

            Me.txtBanka.ReadOnly = False
            Me.txtBanka.Appearance.ForeColor = Drawing.Color.Black

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Saves the current box contents to row iIDDoklad of the chosen table, together with the
    ''' contact ID held in iIDOdberatel. Exceptions go to ErrorHandler and are not rethrown, so the
    ''' caller cannot tell from the call whether the save succeeded.
    ''' </summary>
    Public Sub UlozitOdberatele()
        Dim cmd As SqlClient.SqlCommand


        Try
            'provedu jak pro doklady, tak i pro pøíjemky
            cmd = New SqlClient.SqlCommand("UPDATE     " & TableToString() & " " & _
                                           "SET                   ID_Kontakt=" & iIDOdberatel & " ,            " & _
                                           "Adresa_ODB_Nazev=@Nazev, " & _
                                           "          Adresa_ODB_Ulice=@Ulice, " & _
                                           "          Adresa_ODB_Mesto=@Mesto, " & _
                                           "          Adresa_ODB_PSC=@PSC, " & _
                                           "          Adresa_ODB_Stat=@Stat, " & _
                                           "          Adresa_ODB_ICO=@ICO, " & _
                                           "          Adresa_ODB_DIC=@DIC, " & _
                                           "          ODB_Banka_Ucet=@BankaUcet, " & _
                                           "          ODB_Banka_Nazev=@BankaNazev, " & _
                                           "          ODB_Telefon=@Telefon " & _
                                           "FROM       " & TableToString() & " " & _
                                           "WHERE      ID=" & iIDDoklad, Connection)
            ' Each value is cut to a fixed length with Strings.Left; a 130-character name saves
            ' its first 120 characters, and shorter text, including empty text, passes unchanged.
            cmd.Parameters.AddWithValue("@Nazev", Strings.Left(Me.txtNazev.Text, 120))
            cmd.Parameters.AddWithValue("@Ulice", Strings.Left(Me.txtAdresa.Text, 100))
            cmd.Parameters.AddWithValue("@Mesto", Strings.Left(Me.txtMesto.Text, 140))
            cmd.Parameters.AddWithValue("@PSC", Strings.Left(Me.txtPSC.Text, 10))
            cmd.Parameters.AddWithValue("@Stat", Strings.Left(Me.txtStat.Text, 50))
            cmd.Parameters.AddWithValue("@ICO", Strings.Left(Me.txtICO.Text, 20))
            cmd.Parameters.AddWithValue("@DIC", Strings.Left(Me.txtDIC.Text, 20))
            cmd.Parameters.AddWithValue("@BankaUcet", Strings.Left(Me.txtBankUcet.Text, 50))
            cmd.Parameters.AddWithValue("@BankaNazev", Strings.Left(Me.txtBanka.Text, 120))
            cmd.Parameters.AddWithValue("@Telefon", Strings.Left(Me.txtTelefon.Text, 30))
            cmd.ExecuteNonQuery()
            Close(cmd)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>The customer offer card (036) loads its offer by ID alone.</summary>
    Public Sub Nacist(ByVal IDNabidka As Integer)
        ' Delegates with NABIDKY, so the contact ID is read from the ID_Odberatel column.
        Nacist(IDNabidka, TableEnum.NABIDKY)
    End Sub
End Class
