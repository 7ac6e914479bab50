' Loads, shows and saves the recipient address of one record in one of three tables, chosen by
' TableEnum. Nacist reads the record's counterparty ID, recipient ID and stored address text, then
' NacistTypyPrijemce fills the combo with "same as customer", the counterparty's branch contacts
' and "other address" and preselects one. After loading, a combo change refills the six text boxes
' from partner data and toggles whether they can be edited. UlozitPrijemce writes the chosen ID
' and the box texts back to the same record, so Nacist must run first to set iIDDoklad and iTable.
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports Ixleza.Controls.UI

Public Class ctlPrijemce
    Private iLocked As Boolean = False
    ''' <summary>
    ''' Setting True locks the combo and the text boxes. Setting False unlocks only the combo, so
    ''' the boxes stay as they were until the combo selection changes them.
    ''' </summary>
    Public Property Locked() As Boolean
        Get
            Return iLocked
        End Get
        Set(ByVal value As Boolean)
            iLocked = value
            If iLocked = True Then
                Me.CboTypPrijemce.ReadOnly = True
                MakeReadOnly()
            Else
                Me.CboTypPrijemce.ReadOnly = False
            End If
        End Set
    End Property


    Private iTable As TableEnum = TableEnum.DOKLADY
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

    ''' <summary>
    ''' Supplies the table name that is concatenated into both SQL statements. Any value outside the
    ''' three members gives an empty string.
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
        Return ""
    End Function

    ''' <summary>
    ''' Counterparty contact ID read by Nacist, or -1 before loading or when the record is missing.
    ''' It is the parent in the branch query, the partner shown for "same address", and the ID saved
    ''' for that choice.
    ''' </summary>
    Private iIDOdberatel As Integer = -1

    ''' <summary>
    ''' Stored recipient ID. After UlozitPrijemce it equals iIDOdberatel for "same address", -2 for
    ''' a typed address, or a branch contact ID.
    ''' </summary>
    Private iIDPrijemce As Integer = -1
    Public ReadOnly Property IDPrijemce() As Integer
        Get
            Return iIDPrijemce
        End Get
    End Property


    Private iIDDoklad As Integer = -1
    Public ReadOnly Property IDDoklad() As Integer
        Get
            Return iIDDoklad
        End Get
    End Property

    ''' <summary>
    ''' False while the combo is being filled, so CboTypPrijemce_ValueChanged does not overwrite the
    ''' text just loaded from the record.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal Table As TableEnum)
        Me.iTable = Table
        Me.iIDDoklad = IDDoklad

        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        ' Receipts keep their counterparty in ID_Dodavatel. The other two tables use ID_Kontakt,
        ' and all three use ID_Prijemce.
        Dim NazevPoleOdberatel As String = ""
        Dim NazevPolePrijemce As String = ""
        Select Case iTable
            Case TableEnum.DOKLADY
                NazevPoleOdberatel = "ID_Kontakt"
                NazevPolePrijemce = "ID_Prijemce"
            Case TableEnum.DOKLADY_Prijemky
                NazevPoleOdberatel = "ID_Dodavatel"
                NazevPolePrijemce = "ID_Prijemce"
            Case TableEnum.OBJEDNAVKY
                NazevPoleOdberatel = "ID_Kontakt"
                NazevPolePrijemce = "ID_Prijemce"
        End Select

        ' Only column and table names from the fixed Select Case are concatenated. The document ID
        ' goes in as a parameter.
        cmd = New SqlCommand("SELECT        " & NazevPoleOdberatel & " as IDOdberatel,        " & NazevPolePrijemce & " as IDPrijemce,        Adresa_PRJ_Nazev,        Adresa_PRJ_Ulice,        Adresa_PRJ_Mesto,        Adresa_PRJ_PSC,        Adresa_PRJ_Stat,        PRJ_Telefon FROM " & Me.TableToString & " WITH (nolock) WHERE ID=@IDDoklad", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@IDDoklad", IDDoklad)
        dr = cmd.ExecuteReader
        If dr.Read = True Then

            ' Appending "" turns DBNull into "", and Val("") is 0. If both IDs are null, both
            ' become 0, they compare equal, and "same address" is selected.
            iIDOdberatel = Val(dr.Item("IDOdberatel") & "")
            iIDPrijemce = Val(dr.Item("IDPrijemce") & "")

            Me.txtNazev.Text = Trim(dr.Item("Adresa_PRJ_Nazev") & "")
            Me.txtAdresa.Text = Trim(dr.Item("Adresa_PRJ_Ulice") & "")
            Me.txtMesto.Text = Trim(dr.Item("Adresa_PRJ_Mesto") & "")
            Me.txtPSC.Text = Trim(dr.Item("Adresa_PRJ_PSC") & "")
            Me.txtStat.Text = Trim(dr.Item("Adresa_PRJ_Stat") & "")
            Me.txtTelefon.Text = Trim(dr.Item("PRJ_Telefon") & "")
        Else
            ' A missing record resets both IDs to -1, so the equality branch below selects the
            ' "same address" entry.
            iIDOdberatel = -1
            iIDPrijemce = -1
            Me.txtNazev.Text = ""
            Me.txtAdresa.Text = ""
            Me.txtMesto.Text = ""
            Me.txtPSC.Text = ""
            Me.txtStat.Text = ""
            Me.txtTelefon.Text = ""
        End If

        Close(dr, cmd)

        Loaded = False
        ' Example: counterparty 15 with recipient 15 selects -1. Recipient 42 asks for entry 42,
        ' and if 42 is not a branch of 15 the fallback selects -2. A stored -2 or 0 goes to the -2
        ' branch.
        If iIDOdberatel = iIDPrijemce Then
            Call NacistTypyPrijemce(-1) ''Stejna adresa jako odberatel

        ElseIf iIDOdberatel <> iIDPrijemce And iIDPrijemce > 0 Then
            Call NacistTypyPrijemce(iIDPrijemce)

        Else
            Call NacistTypyPrijemce(-2) ''Jina adresa
        End If


        ' Set only after the selection is made, so later user changes do refill the boxes.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Builds the list as -1 first, then branches of iIDOdberatel, then -2 last. iIDOdberatel must
    ''' already be set.
    ''' </summary>
    Private Sub NacistTypyPrijemce(ByVal SelectedID As Integer)
        CboTypPrijemce.Items.Clear()
        CboTypPrijemce.Items.Add(-1, "Adresa příjemce je stejná jako odběratele")

        Dim cmd As New SqlCommand("SELECT * FROM SYSTEM_Kontakty with (nolock) WHERE ID_Centraly=@IDCentraly AND Je_Provozovna=1 ", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@IDCentraly", Me.iIDOdberatel)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            Me.CboTypPrijemce.Items.Add(dr("ID"), "Provozovna:" & dr("NazevFirmy") & " (" & dr("Mesto") & ", " & dr("Ulice") & ")")
        End While
        Close(dr, cmd)
        Me.CboTypPrijemce.Items.Add(-2, "Jiná adresa příjemce...")


        ' The first pass selects the requested value. Because -2 is always added, the second pass
        ' always finds a fallback entry.
        For i As Integer = 0 To Me.CboTypPrijemce.Items.Count - 1
            If Me.CboTypPrijemce.Items.Item(i).DataValue = SelectedID Then
                Me.CboTypPrijemce.SelectedIndex = i
                Exit Sub
            End If
        Next

        For i As Integer = 0 To Me.CboTypPrijemce.Items.Count - 1
            If Me.CboTypPrijemce.Items.Item(i).DataValue = -2 Then
                Me.CboTypPrijemce.SelectedIndex = i
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' -1 shows the counterparty's partner data read-only. -2 makes the boxes editable and keeps
    ''' their current text as a starting point. Any other value shows that branch's data read-only.
    ''' </summary>
    Private Sub CboTypPrijemce_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboTypPrijemce.ValueChanged
        If Me.Loaded = False Then Exit Sub
        If Not (Me.CboTypPrijemce.SelectedItem Is Nothing) Then

            Dim IDPrjemce As Double = Val(Me.CboTypPrijemce.SelectedItem.DataValue)
            If IDPrjemce = -1 Then

                Call MakeReadOnly()
                Dim O As Partner.PartnerData = Partner.PartnerInfo(iIDOdberatel, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
                Me.txtNazev.Text = O.NazevFirmy
                Me.txtAdresa.Text = O.Adresa_Ulice
                Me.txtMesto.Text = O.Adresa_Mesto
                Me.txtPSC.Text = O.Adesa_PSC
                Me.txtStat.Text = O.Adresa_Stat
                Me.txtTelefon.Text = O.kontakt_Telefon
                Exit Sub
            ElseIf IDPrjemce = -2 Then
                Call MakeWritable()

            Else
                Call MakeReadOnly()
                Dim P As Partner.PartnerData = Partner.PartnerInfo(CType(Me.CboTypPrijemce.SelectedItem.DataValue, Integer), Core.Setting.SettingForMenaKurz.HlavniObchodniMena)

                Me.txtNazev.Text = P.NazevFirmy
                Me.txtAdresa.Text = P.Adresa_Ulice
                Me.txtMesto.Text = P.Adresa_Mesto
                Me.txtPSC.Text = P.Adesa_PSC
                Me.txtStat.Text = P.Adresa_Stat
                Me.txtTelefon.Text = P.kontakt_Telefon
            End If

        End If
    End Sub

    ''' <summary>
    ''' Silver text marks boxes whose content comes from partner data. MakeWritable restores black.
    ''' </summary>
    Private Sub MakeReadOnly()
        Me.txtNazev.ReadOnly = True : Me.txtNazev.Appearance.ForeColor = Color.Silver
        Me.txtAdresa.ReadOnly = True : Me.txtAdresa.Appearance.ForeColor = Color.Silver
        Me.txtMesto.ReadOnly = True : Me.txtMesto.Appearance.ForeColor = Color.Silver
        Me.txtPSC.ReadOnly = True : Me.txtPSC.Appearance.ForeColor = Color.Silver
        Me.txtStat.ReadOnly = True : Me.txtStat.Appearance.ForeColor = Color.Silver
        Me.txtTelefon.ReadOnly = True : Me.txtTelefon.Appearance.ForeColor = Color.Silver
    End Sub

    Private Sub MakeWritable()
        Me.txtNazev.ReadOnly = False : Me.txtNazev.Appearance.ForeColor = Color.Black
        Me.txtAdresa.ReadOnly = False : Me.txtAdresa.Appearance.ForeColor = Color.Black
        Me.txtMesto.ReadOnly = False : Me.txtMesto.Appearance.ForeColor = Color.Black
        Me.txtPSC.ReadOnly = False : Me.txtPSC.Appearance.ForeColor = Color.Black
        Me.txtStat.ReadOnly = False : Me.txtStat.Appearance.ForeColor = Color.Black
        Me.txtTelefon.ReadOnly = False : Me.txtTelefon.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Empties the six boxes without touching the IDs, the combo or editability.
    ''' </summary>
    Private Sub Clear()
        Me.txtNazev.Text = ""
        Me.txtAdresa.Text = ""
        Me.txtMesto.Text = ""
        Me.txtPSC.Text = ""
        Me.txtStat.Text = ""
        Me.txtTelefon.Text = ""
    End Sub

#Region "Ulozit doklad"
    ''' <summary>
    ''' Converts the combo choice into the stored ID so Nacist picks the same entry on reload. -1
    ''' stores the counterparty ID so the IDs compare equal, and -2 stores -2 so it falls through to
    ''' "other". A missing selection throws and goes to the error handler.
    ''' </summary>
    Public Sub UlozitPrijemce()
        Try

            Dim IDPrjemce As Double = Val(Me.CboTypPrijemce.SelectedItem.DataValue)
            If IDPrjemce = -1 Then
                iIDPrijemce = iIDOdberatel
            ElseIf IDPrjemce = -2 Then
                iIDPrijemce = -2
            Else
                iIDPrijemce = CType(Me.CboTypPrijemce.SelectedItem.DataValue, Integer)

            End If

            Dim cmd As New SqlCommand("UPDATE     " & Me.TableToString & " " & _
            "SET                   ID_Prijemce=@IDPrijemce " & _
            ",            Adresa_PRJ_Nazev=@Nazev" & _
            ",           Adresa_PRJ_Ulice=@Ulice" & _
            ",           Adresa_PRJ_Mesto=@Mesto" & _
            ",           Adresa_PRJ_PSC=@PSC" & _
            ",           Adresa_PRJ_Stat=@Stat" & _
            ",           PRJ_Telefon=@Telefon" & _
            " FROM       " & Me.TableToString & " " & _
            "WHERE      ID=@IDDoklad", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@IDPrijemce", iIDPrijemce)
            ' Each text is cut to a fixed number of characters. For example, a 12-character PSC
            ' saves only its first 10.
            cmd.Parameters.AddWithValue("@Nazev", Strings.Left(Me.txtNazev.Text, 120))
            cmd.Parameters.AddWithValue("@Ulice", Strings.Left(Me.txtAdresa.Text, 100))
            cmd.Parameters.AddWithValue("@Mesto", Strings.Left(Me.txtMesto.Text, 140))
            cmd.Parameters.AddWithValue("@PSC", Strings.Left(Me.txtPSC.Text, 10))
            cmd.Parameters.AddWithValue("@Stat", Strings.Left(Me.txtStat.Text, 50))
            cmd.Parameters.AddWithValue("@Telefon", Strings.Left(Me.txtTelefon.Text, 30))
            cmd.Parameters.AddWithValue("@IDDoklad", Me.iIDDoklad)
            cmd.ExecuteNonQuery()
            Close(cmd)
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' The "Show" button opens the counterparty's partner record and passes a caller tag built from
    ''' the module and method names. Without a positive counterparty ID it only shows a message.
    ''' </summary>
    Private Sub txtNazev_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtNazev.EditorButtonClick
        Select Case e.Button.Key
            Case "Show"
                If iIDOdberatel > 0 Then
                    Core.NETCore.Partneri.Partner.GetNew.Open(iIDOdberatel, Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString + "_" + Reflection.MethodBase.GetCurrentMethod.Name.ToString)
                Else
                    Call MsgboxTranslated("Partner není zaveden v systému.", MsgBoxStyle.Information, Nothing, "")
                End If

        End Select
    End Sub


    Private Sub txtNazev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazev.ValueChanged

    End Sub

End Class
