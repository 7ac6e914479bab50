' Displays the amounts, exchange rates, currencies and per-rate VAT rows of one document from the
' DOKLADY and DOKLADY_DPH tables, and lets the user change its rounding and price type. The public
' Nacist(IDDoklad) must be called first: it fills the price-type combo, then runs the private
' Nacist, which reads rates and currencies and calls NacistCastky and NacistRozpisDPH, and only
' then sets Loaded. A change in any of the three combos writes the combo values back to DOKLADY,
' has PrepocetDokladu recalculate the document, reloads the whole view and raises event_OnChange.
' The Loaded and IsLoading flags stop the combo handlers from writing while the code itself is
' filling the combos.
Imports Core.NETCore
Imports Core
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady
Imports Core.NETCore.Database
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UI.ErrorHandler
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class Rozpis_DPH
    ''' <summary>
    ''' Raised after the user changes a rounding combo or the price type, once the document has been
    ''' rewritten and reloaded, so a host can refresh its own view.
    ''' </summary>
    Event event_OnChange()
    Public Event OnExRateChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)
    ''' <summary>
    ''' Raised only by the rate-change button, after the reload, with the currency ids and rate just
    ''' read from DOKLADY.
    ''' </summary>
    Public Event OnCurrencyChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)

    '##Promìnné##
    'IDDokladuPromìnná
    Private iIDDoklad As Integer = -1
    'Promìnná pro kurz
    Private iKurz As Double = 1
    'Promìnná pro kurz úètování
    Private iKurzUcto As Double = 1
    'Promìnná pro id_Mena
    Private iIDMena As Integer = -1
    'Promìnná pro id_Mena_Cizi
    Private iIDMenaCizi As Integer = -1
    'Promìnná pro TypCeny
    Private iTypCeny As Core.NETCore.Doklady.Vydane.Enums.TypCeny = Enums.TypCeny.sDani
    ''' <summary>
    ''' False until the public Nacist finishes. The combo handlers and RefreshDPHList test it so
    ''' that selections made while loading are not written back to the document.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True only while the TypCeny setter refills CboTypCeny, so that CboTypCeny_ValueChanged
    ''' ignores the refill even after Loaded is set.
    ''' </summary>
    Private IsLoading As Boolean = False

    '##Enums##
    Private Property TypCeny() As Enums.TypCeny
        Get
            Return iTypCeny
        End Get
        Set(ByVal value As Enums.TypCeny)
            ' Any value other than the three known price types falls back to sDani before it is
            ' stored or shown.
            If value <> Enums.TypCeny.sDani And value <> Enums.TypCeny.bezDani And value <> Enums.TypCeny.Manual Then
                value = Enums.TypCeny.sDani
            End If
            iTypCeny = value
            ' The combo is refilled under IsLoading so that its ValueChanged handler returns at
            ' once instead of calling back into this setter.
            IsLoading = True
            Core.NETCore.Doklady.UI.LoadList_TypCeny(CboTypCeny, value)
            IsLoading = False

            ' Once loaded, a new price type is written together with the current rounding choices,
            ' and the document is recalculated and reloaded through RefreshDPHList.
            If Loaded = True Then RefreshDPHList()
        End Set
    End Property

    '##Public Properties##
    Public Property ViewTypCeny() As Boolean
        Get
            Return pnTypCeny.Visible
        End Get
        Set(ByVal value As Boolean)
            pnTypCeny.Visible = value
        End Set
    End Property
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        CboZaokrouhlit.Items.Add(-1000, "0.000")
        CboZaokrouhlit.Items.Add(-100, "0.00")
        CboZaokrouhlit.Items.Add(1, "0.0")
        CboZaokrouhlit.Items.Add(3, "1")
        CboZaokrouhlit.Items.Add(4, "10")
        CboZaokrouhlit.Items.Add(5, "100")
        CboZaokrouhlit.Items.Add(6, "1000")
        CboZaokrouhlit.Items.Add(0, "Nezaokrouhlovat")
        ' Each item's data value is the code matched against and written to Zaokrouhleni_Styl, and
        ' its text is what the user sees. Index 2 makes data value 1 the default until
        ' NacistCastky finds a stored code.
        CboZaokrouhlit.SelectedIndex = 2

        CboZaokrouhlitTyp.Items.Add(1, "5")
        CboZaokrouhlitTyp.Items.Add(2, "6")
        CboZaokrouhlitTyp.Items.Add(3, "a")
        ' The type combo's data values are matched against and written to Zaokrouhleni_Typ in the
        ' same way; index 0 makes data value 1 the default.
        CboZaokrouhlitTyp.SelectedIndex = 0
    End Sub

    '##Public Methods##
    'Metoda Pro Naètení Položek Rozpisu DPH
    Public Sub Nacist(ByVal IDDoklad As Integer)
        ' Loaded is cleared first so that the combo updates made during loading do not trigger
        ' writes.
        Loaded = False
        Me.iIDDoklad = IDDoklad

        ' -1 means no document: nothing is read and the controls keep their current contents, yet
        ' Loaded still ends up True.
        If iIDDoklad <> -1 Then
            ' Loaded was cleared above, so this only fills the combo and does not save the
            ' previous document's settings into this one.
            Me.TypCeny = Core.NETCore.Doklady.Vydane.Doklad.TypCeny(iIDDoklad)
            'Naètení Cen
            Nacist()
        End If

        ' Users who are not supervisors can see the rounding settings but cannot change them from
        ' these combos.
        If CurrentConnection.mdCurrent.User.IsSupervisor = False Then
            CboZaokrouhlit.Enabled = False
            CboZaokrouhlitTyp.Enabled = False
        End If
        Loaded = True
    End Sub
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            cmd.CommandText = "SELECT * FROM DOKLADY with (nolock) WHERE ID=" & iIDDoklad
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' Val of an empty field gives 0, so only a stored -1 reaches the
                ' Currency.Currency.ID fallback below.
                Me.iIDMena = Val(dr("ID_Mena") & "")
                Me.iIDMenaCizi = Val(dr("ID_Mena_Cizi") & "")
                Me.iKurz = cSysnum(dr("Kurz2") & "")
                Me.iKurzUcto = cSysnum(dr("Kurz_Ucto2") & "")
                ' A zero rate becomes 1, and a zero accounting rate copies the document rate. With
                ' both fields stored as 0, the result is iKurz = 1 and iKurzUcto = 1.
                If iKurz = 0 Then iKurz = 1
                If iKurzUcto = 0 Then iKurzUcto = iKurz
                If iIDMena = -1 Then iIDMena = Currency.Currency.ID
                ' A foreign currency id below 1 is replaced by the document currency id.
                If iIDMenaCizi < 1 Then Me.iIDMenaCizi = Me.iIDMena
            End If
            ' These also run when no row matched. In that case the grid is bound to an empty
            ' table, while the labels keep their previous text.
            NacistCastky()
            NacistRozpisDPH()
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

    End Sub
    Private Sub NacistCastky()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim iItem As Integer

        Try
            cmd.CommandText = "SELECT * from DOKLADY with (nolock) where ID=" & iIDDoklad
            cmd.Connection = Database.Connection
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' Both rates are shown rounded to four decimals. The fields are read again rather
                ' than taken from iKurz, so a stored 0 shows as 0.0000 here even though iKurz
                ' became 1.
                Me.lblKurz.Text = Format(Math.Round(cSysnum(dr("Kurz2") & ""), 4), "#0.0000")
                Me.lblKurzUcto.Text = Format(Math.Round(cSysnum(dr("Kurz_Ucto2") & ""), 4), "#0.0000")

                ' The label shows ID_Mena_Cizi only when it is set and differs from ID_Mena; in
                ' every other case it shows the item for ID_Mena.
                If Val(dr("ID_Mena_Cizi") & "") > 0 Then
                    If Val(dr("ID_Mena_Cizi") & "") <> Val(dr("ID_Mena") & "") Then
                        Me.lblCiziMenaDokladu.Text = Ciselnik.GetItem(CInt(Val(dr("ID_Mena_Cizi") & "")), 2)
                    Else
                        Me.lblCiziMenaDokladu.Text = Ciselnik.GetItem(CInt(Val(dr("ID_Mena") & "")), 2)
                    End If
                Else
                    Me.lblCiziMenaDokladu.Text = Ciselnik.GetItem(CInt(Val(dr("ID_Mena") & "")), 2)
                End If

                ' This label and lblMenaCizi below fall back to the HlavniObchodniMena setting
                ' when the field is 0 or empty.
                If Val(dr("ID_Mena") & "") > 0 Then
                    Me.LblMenaZakladni.Text = Ciselnik.GetItem(CInt(Val(dr("ID_Mena") & "")), 2)
                Else
                    Me.LblMenaZakladni.Text = Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
                End If
                If Val(dr("ID_Mena_Cizi") & "") > 0 Then
                    Me.lblMenaCizi.Text = Ciselnik.GetItem(CInt(Val(dr("ID_Mena_Cizi") & "")), 2)
                Else
                    Me.lblMenaCizi.Text = Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
                End If

                'Nastavení komba Typu zaokrouhlení
                For iItem = 0 To CboZaokrouhlit.Items.Count - 1
                    ' Selects the item whose data value equals the stored code; if nothing
                    ' matches, the current selection stays. When this is called from the public
                    ' Nacist, Loaded is False, so a changed selection does not write.
                    If CboZaokrouhlit.Items(iItem).DataValue = Val(dr("Zaokrouhleni_Styl") & "") Then CboZaokrouhlit.SelectedIndex = iItem
                Next
                For iItem = 0 To CboZaokrouhlitTyp.Items.Count - 1
                    If CboZaokrouhlitTyp.Items(iItem).DataValue = Val(dr("Zaokrouhleni_Typ") & "") Then CboZaokrouhlitTyp.SelectedIndex = iItem
                Next

                Me.nm_Castka_Zaklad.Text = Format(cSysnum(dr("Castka_Zaklad") & ""), "# ### ##0.00")
                ' The with-VAT total adds the VAT field to the base read back from the label just
                ' written, so it uses the base as formatted to two decimals, not the raw field.
                Me.nm_Castka_sDPH.Text = Format(cSysnum(dr("Castka_DPH") & "") + cSysnum(Me.nm_Castka_Zaklad.Text), "# ### ##0.00")
                Me.nm_Zaloha.Text = Format(cSysnum(dr("Castka_Zaloha") & ""), "# ### ##0.00")
                Me.nm_Castka_Zaokrouhleni.Text = Format(cSysnum(dr("Castka_Zaokrouhleni") & ""), "# ### ##0.00")
                Me.nm_Castka_kUhrade.Text = Format(cSysnum(dr("Castka") & ""), "# ### ##0.00")
                Me.nm_Castka_Zaklad_Cizi.Text = Format(cSysnum(dr("Castka_Zaklad_Cizi") & ""), "# ### ##0.00")
                Me.nm_Castka_sDPH_Cizi.Text = Format(cSysnum(dr("Castka_DPH_Cizi") & "") + cSysnum(Me.nm_Castka_Zaklad_Cizi.Text), "# ### ##0.00")
                Me.nm_Zaloha_Cizi.Text = Format(cSysnum(dr("Castka_Zaloha_Cizi") & ""), "# ### ##0.00")
                Me.nm_Castka_Zaokrouhleni_Cizi.Text = Format(cSysnum(dr("Castka_Zaokrouhleni_Cizi") & ""), "# ### ##0.00")
                Me.nm_Castka_kUhrade_Cizi.Text = Format(cSysnum(dr("Castka_Cizi") & ""), "# ### ##0.00")
            End If
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try
    End Sub
    'Metoda Pro Uložení Typu Ceny -Stará
    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' Writes only the price type, as the enum's numeric value. The rounding settings are
            ' left untouched and nothing is recalculated.
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY SET" & vbTab & vbTab & vbTab & vbTab & _
                                                "ID_TypCeny=" & TypCeny & _
                                            " WHERE" & vbTab & vbTab & "ID=" & iIDDoklad
            cmd.ExecuteNonQuery()
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    '##Private Methods##
    'Metoda Pro Naètení Grid s rozpisem
    Private Sub NacistRozpisDPH()
        Dim da As SqlClient.SqlDataAdapter = Nothing
        Try
            Dim sQry As String
            ' Rows come sorted by VAT rate. The column names must match the ones
            ' Grd_InitializeLayout looks up by name.
            sQry = "SELECT " & _
                    " Sazba_Nazev, " & _
                    "       Sazba, " & _
                    "       Zaklad, " & _
                    "       Dan, " & _
                    "       sDani, " & _
                    vbTab & vbTab & "VATRound " & _
                    "FROM " & _
                    "  DOKLADY_DPH " & _
                    "WHERE " & _
                    " ID_Doklad=" & iIDDoklad & _
                    " order by Sazba"
            da = New System.Data.SqlClient.SqlDataAdapter(sQry, Core.NETCore.Database.Connection)
            Dim ds As New DataSet
            Dim dv As New DataView
            da.Fill(ds, "Tbl")
            dv.Table = ds.Tables("Tbl")
            ' The grid is bound to the filled table itself, so the DataView adds no sorting or
            ' filtering.
            Grd.DataSource = dv.Table
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(da)
        End Try
    End Sub
    'Metoda Pro Zpracování zmìny velikosti sloupcù
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'Pøi kliknutí na buòku se pøevezme vstup, takže se zašedne obsah
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        'Nastavení roztažení sloupcù podle šíky tabulky
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        'Nastavení zobrazení 1 rádku
        e.Layout.Bands(0).ColHeaderLines = 1

        e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        e.Layout.Bands(0).Override.HeaderAppearance.BackColor = Color.Transparent
        e.Layout.Bands(0).Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

        e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

        ' Every column except VATRound is set to NoEdit.
        e.Layout.Bands(0).Columns("Sazba_Nazev").CellActivation = Activation.NoEdit
        e.Layout.Bands(0).Columns("Sazba").CellActivation = Activation.NoEdit
        e.Layout.Bands(0).Columns("Zaklad").CellActivation = Activation.NoEdit
        e.Layout.Bands(0).Columns("Dan").CellActivation = Activation.NoEdit
        e.Layout.Bands(0).Columns("sDani").CellActivation = Activation.NoEdit

        ' Sazba_Nazev is loaded but hidden, so each row shows its rate only as the number in
        ' Sazba.
        e.Layout.Bands(0).Columns("Sazba_Nazev").Hidden = True
        e.Layout.Bands(0).Columns("Sazba").Hidden = False
        e.Layout.Bands(0).Columns("Zaklad").Hidden = False
        e.Layout.Bands(0).Columns("Dan").Hidden = False
        e.Layout.Bands(0).Columns("sDani").Hidden = False
        e.Layout.Bands(0).Columns("VATRound").Hidden = False

        e.Layout.Bands(0).Columns("Sazba_Nazev").Header.Caption = Translator.LocalizedString(431)
        e.Layout.Bands(0).Columns("Sazba").Header.Caption = Translator.LocalizedString(432)
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = Translator.LocalizedString(433)
        e.Layout.Bands(0).Columns("Dan").Header.Caption = Translator.LocalizedString(434)
        e.Layout.Bands(0).Columns("sDani").Header.Caption = Translator.LocalizedString(435)
        ' VATRound gets a fixed caption instead of a Translator string.
        e.Layout.Bands(0).Columns("VATRound").Header.Caption = "DIF-VAT"

        e.Layout.Bands(0).Columns("Sazba_Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sazba").Format = ""
        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("sDani").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VATRound").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Sazba_Nazev").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Sazba").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("sDani").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("VATRound").CellAppearance.TextHAlign = HAlign.Right
        ' VATRound is drawn grey and italic, which sets it apart from the other amount columns.
        e.Layout.Bands(0).Columns("VATRound").CellAppearance.ForeColor = Color.Gray
        e.Layout.Bands(0).Columns("VATRound").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("Sazba_Nazev").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sazba").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("sDani").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
    End Sub
    'Metoda Pro zpracování zmìny øádkù
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    End Sub

    'Metoda Pro pøepoèet a aktualizaci DPH na Dokladu
    Public Sub RefreshDPHList()
        ' Called from the rounding handlers and the TypCeny setter; it does nothing before the
        ' public Nacist has finished.
        If Loaded = False Then Exit Sub
        Dim cmd As New IxlezaSQLCommand
        Try
            ' Each combo's selected data value is written as it is. If a combo has no selected
            ' item, SelectedItem is Nothing and the exception goes to HandleErr.
            cmd.CommandText = "UPDATE" & _
                                "   DOKLADY SET" & _
                                "" & _
                                "" & vbTab & vbTab & _
                                "Zaokrouhleni_Styl=" & CboZaokrouhlit.SelectedItem.DataValue & " , " & vbTab & vbTab & vbTab & _
                                "Zaokrouhleni_Typ=" & CboZaokrouhlitTyp.SelectedItem.DataValue & " , " & vbTab & vbTab & vbTab & _
                                "ID_TypCeny=" & CboTypCeny.SelectedItem.DataValue & " " & _
                                "WHERE " & _
                                "   ID=" & iIDDoklad
            cmd.ExecuteNonQuery(5)
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
            ' These run in Finally, so the document is recalculated and the view reloaded even
            ' when the update failed.
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(iIDDoklad)
            ' Nacist runs with Loaded still True, so any combo whose selection it changes raises
            ' its ValueChanged handler again.
            Nacist()
        End Try
    End Sub

    'Metoda Pro zpracování udalosti na ComboBoxu - Zaokrouhlení
    Private Sub CboZaokrouhlit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboZaokrouhlit.ValueChanged
        'Pokud nejsou naètena data, pak se metoda nevykoná
        If Loaded = False Then Exit Sub

        ' The change is written and the document recalculated before hosts are told through
        ' event_OnChange.
        RefreshDPHList()
        RaiseEvent event_OnChange()
    End Sub
    'Metoda Pro zpracování udalosti na ComboBoxu - Zaokrouhlení Typ
    Private Sub CboZaokrouhlitTyp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboZaokrouhlitTyp.ValueChanged
        'Pokud nejsou naètena data, pak se metoda nevykoná
        If Loaded = False Then Exit Sub

        ' Follows the same sequence as the rounding combo: write, recalculate, reload, then
        ' notify.
        RefreshDPHList()
        RaiseEvent event_OnChange()
    End Sub
    'Metoda Pro zpracování udalosti na ComboBoxu - Typ Ceny
    Private Sub CboTypCeny_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTypCeny.ValueChanged
        'Pokud nejsou naètena data pøi listování a IsLoading=true, pak se metoda nevykoná
        If Loaded = False Or IsLoading = True Then Exit Sub

        'Pøedání hodnoty do promìnné
        Me.TypCeny = CType(CboTypCeny.SelectedItem.DataValue, Enums.TypCeny)

        'Uložení typu ceny do dokladù
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY SET" & vbTab & vbTab & vbTab & vbTab & _
                                                "ID_TypCeny=" & TypCeny & _
                                            " WHERE" & vbTab & vbTab & "ID=" & iIDDoklad
            cmd.ExecuteNonQuery()
        Catch exc As Exception
            HandleErr(exc, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

        Nacist()
        RaiseEvent event_OnChange()

    End Sub

    'Metoda pro zpracování uìdalosti na tlaèítku - ZmìnitKurz
    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' The dialog gets only the document id. Only on OK are the rates read again, and the event
        ' carries the reloaded currency ids and rate.
        Using childForm As New frmZmenaKurzu(iIDDoklad)
            If childForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
                'Pøi zmìnì kurzu státní nebo cizí mìna
                RaiseEvent OnCurrencyChange(iIDMena, iIDMenaCizi, iKurz)
            End If
        End Using

    End Sub
End Class
