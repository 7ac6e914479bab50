''' <summary>
''' Loads a counterparty's name, address, registration numbers, phone and bank details from one row
''' of a selectable document table into the control's text boxes, and lets the user open the linked
''' partner record. Nacist stores the table and document ID, picks the partner-reference column for
''' that table, runs a single-row query, and then fills or clears the fields. It also keeps the
''' partner ID that the Show button on the name box uses later. Until Nacist runs, both IDs stay -1,
''' so Show reports that the partner is not registered.
''' </summary>
Public Class ctlOdberatel

    Public Enum TableEnum
        DOKLADY
        DOKLADY_Prijemky
        OBJEDNAVKY
    End Enum
    Public Property Table() As TableEnum
        Get
            Return iTable
        End Get
        Set(ByVal value As TableEnum)
            iTable = value
        End Set
    End Property
    Private iTable As TableEnum = TableEnum.DOKLADY
    ''' <summary>
    ''' Maps each enum member to the table name used in the FROM clause that Nacist builds.
    ''' </summary>
    Private Function TableToString() As String
        Select Case iTable
            Case TableEnum.DOKLADY
                Return "DOKLADY"
            Case TableEnum.DOKLADY_Prijemky
                Return "DOKLADY_Prijemky"
            Case TableEnum.OBJEDNAVKY
                Return "OBJEDNAVKY"
        End Select
    End Function
    ''' <summary>
    ''' A value of -1 means no partner is known; Nacist sets it when the reference column is NULL or
    ''' no row matches.
    ''' </summary>
    Private iIDOdberatel As Integer = -1
    Public ReadOnly Property IDOdberatel() As Integer
        Get
            Return iIDOdberatel
        End Get
    End Property
    Private iIDDoklad As Integer = -1
    Public ReadOnly Property IDDoklad() As Integer
        Get
            Return iIDDoklad
        End Get
    End Property

    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal Table As TableEnum)
        iTable = Table
        iIDDoklad = IDDoklad

        Dim cmd As SqlClient.SqlCommand
        ' DOKLADY_Prijemky refers to the partner through ID_Dodavatel, while DOKLADY and
        ' OBJEDNAVKY use ID_Kontakt. The chosen column is aliased as IDOdberatel, so the reading
        ' code below stays the same for every table.
        Dim sRefFieldName As String = ""
        Select Case iTable
            Case TableEnum.DOKLADY
                sRefFieldName = "ID_Kontakt"
            Case TableEnum.DOKLADY_Prijemky
                sRefFieldName = "ID_Dodavatel"
            Case TableEnum.OBJEDNAVKY
                sRefFieldName = "ID_Kontakt"
        End Select
        cmd = New SqlClient.SqlCommand("SELECT        " & sRefFieldName & " as IDOdberatel, " & _
            "       Adresa_ODB_Nazev, " & _
            "       Adresa_ODB_Ulice, " & _
            "       Adresa_ODB_Mesto, " & _
            "       Adresa_ODB_PSC, " & _
            "       Adresa_ODB_Stat, " & _
            "       Adresa_ODB_ICO, " & _
            "       Adresa_ODB_DIC, " & _
            "       ODB_Telefon, " & _
            "       ODB_Banka_Ucet, " & _
            "       ODB_Banka_Nazev " & _
            "FROM " & TableToString() & " WITH (nolock) WHERE ID=@ID", _
               Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Me.IDDoklad)
        Dim dt As SqlClient.SqlDataReader = cmd.ExecuteReader()
        Try
            If dt.Read Then
                ' A NULL reference column leaves the partner unknown (-1), the same as when no row
                ' is found.
                If IsDBNull(dt("IDOdberatel")) Then iIDOdberatel = -1 Else iIDOdberatel = CInt(dt("IDOdberatel"))
                ' Appending "" turns a DBNull field into an empty string instead of failing; for
                ' example, a NULL street shows as a blank box.
                Me.txtNazev.Text = dt("Adresa_ODB_Nazev") & ""
                Me.txtAdresa.Text = dt("Adresa_ODB_Ulice") & ""
                Me.txtMesto.Text = dt("Adresa_ODB_Mesto") & ""
                Me.txtPSC.Text = dt("Adresa_ODB_PSC") & ""
                Me.txtStat.Text = dt("Adresa_ODB_Stat") & ""
                Me.txtICO.Text = dt("Adresa_ODB_ICO") & ""
                Me.txtDIC.Text = dt("Adresa_ODB_DIC") & ""
                Me.txtTelefon.Text = dt("ODB_Telefon") & ""
                Me.txtBankUcet.Text = dt("ODB_Banka_Ucet") & ""
                Me.txtBanka.Text = dt("ODB_Banka_Nazev") & ""
            Else
                ' When no document has this ID, every field is cleared so values from an earlier
                ' load don't remain.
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
        Finally
            ' Runs even when reading throws, so the reader and command are closed after each load.
            Core.NETCore.Database.Close(dt, cmd)
        End Try
    End Sub

    Private Sub txtNazev_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtNazev.EditorButtonClick
        If e.Button.Key = "Show" Then
            ' Any ID of zero or below, including the -1 default, is treated as no partner.
            If iIDOdberatel > 0 Then
                Core.NETCore.Partneri.Partner.GetNew.Open(iIDOdberatel)
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Partner není zaveden v systému.", MsgBoxStyle.Information, Nothing, "")
            End If
        End If
    End Sub

    Private Sub txtNazev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazev.ValueChanged

    End Sub
End Class
