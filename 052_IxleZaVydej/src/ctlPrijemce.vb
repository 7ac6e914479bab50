' Loads the receiver name, street, city, postal code, state and phone of one row from the table
' chosen by TableEnum, lets the user choose the receiver's source in CboTypPrijemce, and writes
' the result back to that row. Nacist reads the row, keeps the customer and receiver IDs and fills
' the text boxes. It then calls NacistTypyPrijemce, which fills the combo and picks an entry by
' comparing the two IDs. While that runs, Loaded is False, so CboTypPrijemce_ValueChanged does not
' overwrite the stored address. UlozitPrijemce maps the selection back to ID_Prijemce and updates
' the row in iIDDoklad, so Nacist must have run first.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Users

Public Class ctlPrijemce

    Private iLocked As Boolean = False
    ''' <summary>
    ''' Setting True makes the combo read-only and locks all address boxes. Setting False unlocks
    ''' only the combo; the boxes keep their current lock state.
    ''' </summary>
    Public Property Locked() As Boolean
        Get
            Return iLocked
        End Get
        Set(ByVal value As Boolean)
            iLocked = value
            If iLocked = True Then
                CboTypPrijemce.ReadOnly = True
                MakeReadOnly()
            Else
                CboTypPrijemce.ReadOnly = False
            End If
        End Set
    End Property

    Private iTable As TableEnum = TableEnum.DOKLADY
    Public Property Table() As TableEnum
        Get
            Return iTable
        End Get
        Set(ByVal value As TableEnum)
            iTable = value
        End Set
    End Property
    ''' <summary>
    ''' The returned name is used as the table in both the SELECT in Nacist and the UPDATE in
    ''' UlozitPrijemce. A value outside the four cases returns Nothing.
    ''' </summary>
    Private Function TableToString() As String
        Select Case iTable
            Case TableEnum.DOKLADY
                Return "DOKLADY"
            Case TableEnum.DOKLADY_Prijemky
                Return "DOKLADY_Prijemky"
            Case TableEnum.OBJEDNAVKY
                Return "OBJEDNAVKY"
            Case TableEnum.NABIDKY
                Return "NABIDKY"
        End Select
    End Function

    Public Enum TableEnum
        DOKLADY = 0
        DOKLADY_Prijemky = 1
        OBJEDNAVKY = 2
        NABIDKY = 3
    End Enum

#Region "Vlastnosti"
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' This disables the Refresh and Edit buttons and the combo itself. It does not change the
    ''' ReadOnly state of the text boxes, which Locked and MakeReadOnly handle.
    ''' </summary>
    Public Property IsReadOnly() As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value 'pokud nemá pravo doklady=false
            Select Case iReadOnly
                Case True
                    txtNazev.ButtonsRight.Item("Refresh").Enabled = False
                    txtNazev.ButtonsRight.Item("Edit").Enabled = False
                    CboTypPrijemce.Enabled = False

                Case Else
                    txtNazev.ButtonsRight.Item("Refresh").Enabled = True
                    txtNazev.ButtonsRight.Item("Edit").Enabled = True
                    CboTypPrijemce.Enabled = True
            End Select
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Holds the customer ID read by Nacist, or -1 when no row was found. NacistTypyPrijemce uses
    ''' it as the ID_Centraly filter, and the -1 combo choice and the Show button use it as the
    ''' partner.
    ''' </summary>
    Private iIDOdberatel As Integer = -1
    ''' <summary>
    ''' Holds the stored ID_Prijemce. UlozitPrijemce writes the customer ID, -2 or a branch ID here,
    ''' and Nacist reads it back to choose the combo entry.
    ''' </summary>
    Private iIDPrijemce As Integer = -1
    Public ReadOnly Property IDPrijemce As Integer
        Get
            Return iIDPrijemce
        End Get
    End Property

    Private iIDDoklad As Integer = -1
    Public ReadOnly Property IDDoklad As Integer
        Get
            Return iIDDoklad
        End Get
    End Property

    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal Table As TableEnum)

        Try
            iTable = Table
            iIDDoklad = IDDoklad
            Dim sFLDOdberatel, sFLDPrijemce As String
            sFLDOdberatel = ""
            sFLDPrijemce = ""

            ' The customer column differs per table, but each case aliases it as IDOdberatel. The
            ' reading code below therefore stays the same for all four tables.
            Select Case iTable
                Case TableEnum.DOKLADY
                    sFLDOdberatel = "ID_Kontakt" ' výchozí hodnota z kontaktů
                    sFLDPrijemce = "ID_Prijemce"
                Case TableEnum.DOKLADY_Prijemky
                    sFLDOdberatel = "ID_Dodavatel" ' výchozí hodnota z kontaktů
                    sFLDPrijemce = "ID_Prijemce"
                Case TableEnum.OBJEDNAVKY
                    sFLDOdberatel = "ID_Kontakt" ' výchozí hodnota z kontaktů
                    sFLDPrijemce = "ID_Prijemce"
                Case TableEnum.NABIDKY
                    sFLDOdberatel = "ID_Odberatel"
                    sFLDPrijemce = "ID_Prijemce"
            End Select

            Dim cmd As New SqlClient.SqlCommand("SELECT        " & sFLDOdberatel & " as IDOdberatel, " & _
                                                "       " & sFLDPrijemce & " as IDPrijemce, " & _
                                                "       Adresa_PRJ_Nazev, " & _
                                                "       Adresa_PRJ_Ulice, " & _
                                                "       Adresa_PRJ_Mesto, " & _
                                                "       Adresa_PRJ_PSC, " & _
                                                "       Adresa_PRJ_Stat, " & _
                                                "       PRJ_Telefon " & _
                                                "FROM " & TableToString() & _
                                                " WITH (nolock) " & _
                                                "WHERE ID=" & IDDoklad, _
                                                Core.NETCore.Database.Connection)

            Dim rs As SqlClient.SqlDataReader = cmd.ExecuteReader
            If rs.Read Then
                ' Appending "" turns a DBNull into an empty string, so Val returns 0. A NULL
                ' column therefore gives 0, not -1.
                iIDOdberatel = CInt(Val(rs("IDOdberatel") & ""))
                iIDPrijemce = CInt(Val(rs("IDPrijemce") & ""))

                txtNazev.Text = Trim(rs("Adresa_PRJ_Nazev") & "")
                txtAdresa.Text = Trim(rs("Adresa_PRJ_Ulice") & "")
                txtMesto.Text = Trim(rs("Adresa_PRJ_Mesto") & "")
                txtPSC.Text = Trim(rs("Adresa_PRJ_PSC") & "")
                txtStat.Text = Trim(rs("Adresa_PRJ_Stat") & "")
                txtTelefon.Text = Trim(rs("PRJ_Telefon") & "")

            Else
                ' When no row exists, both IDs become -1. They are then equal, so the -1 entry is
                ' selected below.
                iIDOdberatel = -1
                iIDPrijemce = -1
                txtNazev.Text = ""
                txtAdresa.Text = ""
                txtMesto.Text = ""
                txtPSC.Text = ""
                txtStat.Text = ""
                txtTelefon.Text = ""
            End If
            ' The reader is closed here because NacistTypyPrijemce opens another reader on the
            ' same shared connection.
            Database.Close(rs, cmd)

            ' Filling and selecting in the combo raises ValueChanged, which exits while Loaded is
            ' False. The texts just read from the row therefore stay on screen.
            Loaded = False
            ' Example: customer 15 and receiver 15 select -1. Customer 15 and receiver 42 select
            ' 42 if 42 is one of the customer's branches; otherwise the search falls back to -2. A
            ' stored -2 or 0 goes to the last branch and selects -2.
            If iIDOdberatel = iIDPrijemce Then
                NacistTypyPrijemce(-1)
            ElseIf iIDOdberatel <> iIDPrijemce And iIDPrijemce > 0 Then
                NacistTypyPrijemce(iIDPrijemce)
            Else
                NacistTypyPrijemce(-2)
            End If

            ' The boxes stay locked even when -2 is selected after loading. Free text becomes
            ' editable only after the Edit button or a later change of the combo.
            MakeReadOnly()
            Loaded = True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub NacistTypyPrijemce(ByVal SelectedID As Integer)
        Dim cmd As New SqlClient.SqlCommand
        Dim rs As SqlClient.SqlDataReader = Nothing

        Try

            ' Entries are built in a fixed order: -1 first, then one entry per branch keyed by its
            ' contact ID, and -2 last.
            CboTypPrijemce.Items.Clear()
            CboTypPrijemce.Items.Add(-1, Translator.LocalizedString(1185))
            ' Branches are the SYSTEM_Kontakty rows whose ID_Centraly is the current customer and
            ' which have Je_Provozovna=1. With iIDOdberatel -1 or 0 the list normally holds only
            ' the two fixed entries.
            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) WHERE ID_Centraly=" & iIDOdberatel & " AND Je_Provozovna=1 "
            cmd.Connection = Database.Connection
            rs = cmd.ExecuteReader
            Do While rs.Read
                CboTypPrijemce.Items.Add(rs("ID"), "Provozovna:" & rs("NazevFirmy") & " (" & rs("Mesto") & ", " & rs("Ulice") & ")")
            Loop
            CboTypPrijemce.Items.Add(-2, "Jiná adresa příjemce...")

            ' The first loop looks for the exact ID. The second selects -2 when the ID is not in
            ' the list. Exit Sub inside Try still runs Finally, so the reader is closed on every
            ' path.
            For i As Integer = 0 To CboTypPrijemce.Items.Count - 1
                If CboTypPrijemce.Items(i).DataValue = SelectedID Then
                    CboTypPrijemce.SelectedIndex = i
                    Exit Sub
                End If
            Next

            For i As Integer = 0 To CboTypPrijemce.Items.Count - 1
                If CboTypPrijemce.Items(i).DataValue = -2 Then
                    CboTypPrijemce.SelectedIndex = i
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(rs, cmd)
        End Try
    End Sub

    Private Sub CboTypPrijemce_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTypPrijemce.ValueChanged
        ' This skips the programmatic selection made during Nacist, so the address loaded from the
        ' row is not replaced.
        If Loaded = False Then Exit Sub

        If CboTypPrijemce.SelectedItem IsNot Nothing Then

            Select Case Val(CboTypPrijemce.SelectedItem.DataValue)
                Case -1 'odběratel
                    MakeReadOnly()
                    ' For the customer choice, the texts are replaced by the partner data of
                    ' iIDOdberatel, read with the main trade currency setting.
                    Dim pData As Core.NETCore.Partneri.Partner.PartnerData = NETCore.Partneri.Partner.PartnerInfo(iIDOdberatel, Setting.SettingForMenaKurz.HlavniObchodniMena)
                    txtNazev.Text = pData.NazevFirmy
                    txtAdresa.Text = pData.Adresa_Ulice
                    txtMesto.Text = pData.Adresa_Mesto
                    txtPSC.Text = pData.Adesa_PSC
                    txtStat.Text = pData.Adresa_Stat
                    txtTelefon.Text = pData.kontakt_Telefon

                Case -2 'jina adresa, volny text
                    ' Choosing -2 keeps whatever text is shown and only unlocks the boxes for free
                    ' entry.
                    MakeWritable()

                Case Else 'jiná adresa z kontaktů
                    MakeReadOnly()
                    ' A branch entry's DataValue is its contact ID. That ID is loaded as a partner
                    ' the same way as the customer.
                    Dim pData As Core.NETCore.Partneri.Partner.PartnerData = NETCore.Partneri.Partner.PartnerInfo(CInt(CboTypPrijemce.SelectedItem.DataValue), Setting.SettingForMenaKurz.HlavniObchodniMena)
                    txtNazev.Text = pData.NazevFirmy
                    txtAdresa.Text = pData.Adresa_Ulice
                    txtMesto.Text = pData.Adresa_Mesto
                    txtPSC.Text = pData.Adesa_PSC
                    txtStat.Text = pData.Adresa_Stat
                    txtTelefon.Text = pData.kontakt_Telefon
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Silver text marks the locked state, and the state list button on txtStat is disabled as
    ''' well. The empty Catch keeps a missing button key from raising an error.
    ''' </summary>
    Private Sub MakeReadOnly()
        Try
            txtNazev.ReadOnly = True
            txtNazev.Appearance.ForeColor = Color.Silver
            txtAdresa.ReadOnly = True
            txtAdresa.Appearance.ForeColor = Color.Silver
            txtMesto.ReadOnly = True
            txtMesto.Appearance.ForeColor = Color.Silver
            txtPSC.ReadOnly = True
            txtPSC.Appearance.ForeColor = Color.Silver
            txtStat.ReadOnly = True
            txtStat.Appearance.ForeColor = Color.Silver
            txtTelefon.ReadOnly = True
            txtTelefon.Appearance.ForeColor = Color.Silver
            txtStat.ButtonsRight.Item("Get").Enabled = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Black text and the enabled Get button mark the editable state, mirroring MakeReadOnly step
    ''' for step.
    ''' </summary>
    Private Sub MakeWritable()
        Try
            txtNazev.ReadOnly = False
            txtNazev.Appearance.ForeColor = Color.Black
            txtAdresa.ReadOnly = False
            txtAdresa.Appearance.ForeColor = Color.Black
            txtMesto.ReadOnly = False
            txtMesto.Appearance.ForeColor = Color.Black
            txtPSC.ReadOnly = False
            txtPSC.Appearance.ForeColor = Color.Black
            txtStat.ReadOnly = False
            txtStat.Appearance.ForeColor = Color.Black
            txtTelefon.ReadOnly = False
            txtTelefon.Appearance.ForeColor = Color.Black
            txtStat.ButtonsRight.Item("Get").Enabled = True
        Catch
        End Try
    End Sub

    Private Sub Clear()
        txtNazev.Text = ""
        txtAdresa.Text = ""
        txtMesto.Text = ""
        txtPSC.Text = ""
        txtStat.Text = ""
        txtTelefon.Text = ""
    End Sub

    Public Sub UlozitPrijemce()
        Try
            ' Round trip: saving -1 stores the customer's own ID, so the equal IDs select -1 again
            ' on reload. A stored -2 or branch ID reselects that same entry through
            ' NacistTypyPrijemce.
            Select Case Val(CboTypPrijemce.SelectedItem.DataValue)
                Case -1 'odběratel
                    iIDPrijemce = iIDOdberatel
                Case -2 'jina adresa, volny text
                    iIDPrijemce = -2
                Case Else 'jiná adresa příjemce
                    iIDPrijemce = CInt(CboTypPrijemce.SelectedItem.DataValue)
            End Select

            ' Each text passes through Database.CorrectSQLString with its own number per column
            ' before being quoted. Only the row whose ID equals iIDDoklad from the last Nacist is
            ' updated.
            Dim cmd As New SqlClient.SqlCommand("UPDATE     " & TableToString() & _
                                                " SET                   " & _
                                                "ID_Prijemce=" & iIDPrijemce & " , " & _
                                                "           Adresa_PRJ_Nazev='" & Database.CorrectSQLString(txtNazev.Text, 120) & "', " & _
                                                "          Adresa_PRJ_Ulice='" & Database.CorrectSQLString(txtAdresa.Text, 100) & "', " & _
                                                "          Adresa_PRJ_Mesto='" & Database.CorrectSQLString(txtMesto.Text, 140) & "', " & _
                                                "          Adresa_PRJ_PSC='" & Database.CorrectSQLString(txtPSC.Text, 10) & "', " & _
                                                "          Adresa_PRJ_Stat='" & Database.CorrectSQLString(txtStat.Text, 50) & "', " & _
                                                "          PRJ_Telefon='" & Database.CorrectSQLString(txtTelefon.Text, 30) & "'" & _
                                                "FROM       " & TableToString() & _
                                                " WHERE      " & _
                                                "ID=" & iIDDoklad, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub txtNazev_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtNazev.EditorButtonClick

        ' Show opens the partner card for the loaded customer. If no customer ID above zero was
        ' read, it shows a translated message instead.
        If e.Button.Key = "Show" Then
            If iIDOdberatel > 0 Then
                Core.NETCore.Partneri.Partner.GetNew.Open(iIDOdberatel, String.Concat(System.Reflection.MethodInfo.GetCurrentMethod.Module.Name.ToString, "_", System.Reflection.MethodInfo.GetCurrentMethod.Name.ToString))
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(796), MsgBoxStyle.Information, Nothing, "")
            End If

        ElseIf e.Button.Key = "Refresh" Then
            ' The action stops silently if the right check fails or the user does not confirm.
            If AccessRightManager.OveritOpravneni(347) = False Then Exit Sub

            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(797), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            ' The import uses the current combo selection. Nacist then reloads the row, so the
            ' boxes show the imported values and are locked again.
            Core.NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce(iIDDoklad, CInt(CboTypPrijemce.SelectedItem.DataValue), Core.NETCore.WorldRegions.Currency.Currency.ID)
            Nacist(iIDDoklad, iTable)
            txtNazev.ButtonsRight.Item("Edit").Enabled = True

        ElseIf e.Button.Key = "Edit" Then
            ' Edit passes the same right check, then unlocks the boxes whatever the combo shows.
            ' Its own button stays disabled until a Refresh re-enables it.
            If AccessRightManager.OveritOpravneni(347) = False Then Exit Sub
            txtNazev.ButtonsRight.Item("Edit").Enabled = False
            MakeWritable()
            txtNazev.Focus()
        End If
    End Sub

    Private Sub txtStat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtStat.EditorButtonClick
        If e.Button.Key = "Get" Then
            ' The state list opens with the ID kept in txtStat.Tag as its starting point. A
            ' returned cn_ID of -1 leaves both Tag and text unchanged.
            Dim IdxStr As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(Core.Ciselniky.Ciselnik.CoreTableEnum.SYSTEM_Statni_Seznam, CInt(Val(txtStat.Tag & "")), Nothing, "")
            If IdxStr.cn_ID <> -1 Then
                txtStat.Tag = IdxStr.cn_ID
                txtStat.Text = IdxStr.cn_Value_1
            End If
        End If
    End Sub

    Private Sub txtNazev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazev.ValueChanged

    End Sub

    ''' <summary>
    ''' False while Nacist loads, so selecting the receiver there keeps the stored address.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>The customer offer card (036) loads its offer by ID alone.</summary>
    Public Sub Nacist(ByVal IDNabidka As Integer)
        Nacist(IDNabidka, TableEnum.NABIDKY)
    End Sub
End Class
