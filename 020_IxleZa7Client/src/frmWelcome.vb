' Builds a welcome panel on an explorer bar. At construction it fills a birthday group with
' active, non-hidden employees born today, tomorrow and later in the year. It also fills a group
' with the headquarters address, adding the branch address when it differs, and loads the
' currently running product promotions as stacked info panels. Init_Layout then shows or hides the
' order-request, birthday and promotion groups from the current user's welcome-page settings, and
' runs again when private event 50001 arrives. A global refresh event reloads only the promotions,
' and a user close merely hides the form.
Imports Core.NETCore
Public Class frmWelcome
    Inherits Ixleza.Controls.IForm

#Region " Windows Form Designer generated code "


#End Region
    ''' <summary>
    ''' InitializeComponent must run first because every loader reads uBar and its containers;
    ''' Init_Layout runs last, so its visibility settings override the one NacistAkce sets for the
    ''' promotion group.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Toto volání je vyžadováno Návrhářem Windows Form.
        InitializeComponent()

        ' Now is read once here, so "today" and "tomorrow" stay fixed for the form's lifetime; no
        ' handler shown reloads this group.
        GetVyrociaSvatky(Now)
        GetSidlo()
        NacistAkce()

        'Přidá libovolný inicializační kód pro InitializeComponent

        Init_Layout()
    End Sub

    ''' <summary>
    ''' Reads per-user flags keyed by the current user's ID; because it also runs on event 50001,
    ''' each call restarts the asynchronous order-request load when that group is shown.
    ''' </summary>
    Private Sub Init_Layout()
        If Core.Settings.User.WelcomePage.Zobrazit_PotrebaObjednani(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            uBar.Groups("OrderRequests").Visible = True
            CtlOrderRequests1.InitListAsyncExternal()
            CtlOrderRequests1.AutoRefresh = Core.Settings.User.WelcomePage.PotrebaObjednani_AutoRefresh(Core.CurrentConnection.mdCurrent.User.ID)
        Else
            uBar.Groups("OrderRequests").Visible = False
            ' A hidden order-request group has its auto-refresh forced off rather than taken from
            ' the setting.
            CtlOrderRequests1.AutoRefresh = False
        End If

        If Core.Settings.User.WelcomePage.Zobrazit_Vyroci(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            uBar.Groups("SVATKYVYROCI").Visible = True
        Else
            uBar.Groups("SVATKYVYROCI").Visible = False
        End If

        If Core.Settings.User.WelcomePage.Zobrazit_Akce(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            uBar.Groups("gAkce").Visible = True
        Else
            uBar.Groups("gAkce").Visible = False
        End If

        ' The exchange-rate control is initialised on every call, whatever the flags say.
        CtlViewExRate1.InitControl()
    End Sub

#Region " SystemEvents "

    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' Detaching both handlers and disposing the event source stops it from calling into this form
    ''' after disposal.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf ehp_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    Private Sub ehp_NewPrivateEvent(ByVal IDEvent As Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' Only this private event is handled; it re-reads the welcome-page settings and reapplies
        ' group visibility.
        If IDEvent = 50001 Then
            Init_Layout()

        End If
    End Sub

    Private Sub eh_eEventHandled(ByVal IDEvent As Events.Enums.Events, ByVal ReceiveType As Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        ' A global event may still arrive after the form is disposed, so it is ignored then.
        If Me.IsDisposed Then Exit Sub
        'Urcuje kod události
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.Events.SKLADM_AKCE_REFRESHPANELU
                NacistAkce()
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Produces three sections, each a bold italic header followed either by one item per matching
    ''' employee or by a single placeholder item. Matching uses only month and day, so the birth
    ''' year never matters. The group is cleared first, so a repeat call does not add items with
    ''' duplicate keys.
    ''' </summary>
    Private Sub GetVyrociaSvatky(ByVal kDatu As Date)
        uBar.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.True
        uBar.Groups("SVATKYVYROCI").Items.Clear()
        Dim uItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        Dim sqlc As System.Data.SqlClient.SqlCommand
        Dim r As SqlClient.SqlDataReader
        ' AddDays rolls over months and years, e.g. 28 Feb 2023 gives 1 Mar 2023 and 31 Dec gives
        ' 1 Jan.
        Dim zitra As Date = kDatu.AddDays(1)

        'Dnes slaví
        uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_DNES", Translator.LocalizedString(42))
        uItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        uItem.Settings.AppearancesSmall.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

        ' The inner select keeps rows whose Je_Zamestnanec_Aktivni is 1 and whose SystemHidden is
        ' 0 or null, since isnull maps null to 0.
        sqlc = New SqlClient.SqlCommand("SELECT ID,Jmeno,Prijmeni  from (SELECT * FROM UZIVATELE with (nolock) where isnull(Je_Zamestnanec_Aktivni,0)=1 AND isnull(SystemHidden,0)=0) UZIVATELE WHERE month(Datum_Narozeni)=" & kDatu.Month & " AND day(Datum_Narozeni)=" & kDatu.Day & " ORDER BY month(Datum_Narozeni),day(Datum_Narozeni)", Core.NETCore.Database.Connection)
        r = sqlc.ExecuteReader

        If r.HasRows = True Then

            Do While r.Read
                uItem = uBar.Groups("SVATKYVYROCI").Items.Add("DNES_" & r("ID"), r("Jmeno") & " " & r("Prijmeni"))
            Loop
        Else
            uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_DNES_NIC", Translator.LocalizedString(43))
        End If

        ' The reader must be closed before the next command runs on the same connection, because a
        ' connection without multiple active result sets allows only one open reader.
        Database.Close(r, sqlc)

        'Zítra slaví
        uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_ZITRA", Translator.LocalizedString(44))
        uItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        uItem.Settings.AppearancesSmall.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

        sqlc = New SqlClient.SqlCommand("SELECT ID,Jmeno,Prijmeni  from (SELECT * FROM UZIVATELE with (nolock) where isnull(Je_Zamestnanec_Aktivni,0)=1 AND isnull(SystemHidden,0)=0) UZIVATELE WHERE month(Datum_Narozeni)=" & zitra.Month & " AND day(Datum_Narozeni)=" & zitra.Day & " ORDER BY month(Datum_Narozeni),day(Datum_Narozeni)", Core.NETCore.Database.Connection)
        r = sqlc.ExecuteReader

        If r.HasRows = True Then

            Do While r.Read
                uItem = uBar.Groups("SVATKYVYROCI").Items.Add("ZITRA_" & r("ID"), r("Jmeno") & " " & r("Prijmeni"))
            Loop
        Else
            uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_ZITRA_NIC", Translator.LocalizedString(45))
        End If

        Database.Close(r, sqlc)

        'Další za nějakou dobu
        uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_JINDY", Translator.LocalizedString(46))
        uItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        uItem.Settings.AppearancesSmall.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

        ' Matches birthdays after tomorrow up to the end of the year, sorted by month then day;
        ' with tomorrow 15 Mar, 20 Mar and 2 Apr match, while 15 Mar is left to the tomorrow
        ' section.
        sqlc = New SqlClient.SqlCommand("SELECT ID,Jmeno,Prijmeni,Datum_Narozeni  from (SELECT * FROM UZIVATELE with (nolock) where isnull(Je_Zamestnanec_Aktivni,0)=1 AND isnull(SystemHidden,0)=0) UZIVATELE WHERE (month(Datum_Narozeni)=" & zitra.Month & " AND day(Datum_Narozeni)>" & zitra.Day & ") OR (month(Datum_Narozeni)>" & zitra.Month & ")  ORDER BY month(Datum_Narozeni),day(Datum_Narozeni) ", Core.NETCore.Database.Connection)
        r = sqlc.ExecuteReader
        Dim zmena As Date
        Dim poc As Integer
        If r.HasRows = True Then
            ' The first row is always added, and its date is kept in zmena as the reference for
            ' the cut-off below.
            If r.Read Then
                ' Appending an empty string turns a DBNull birth date into an empty string before
                ' it is parsed.
                zmena = Core.DateTime.mdDateTime.DateTimeFromString(r("Datum_Narozeni") & "")
                uItem = uBar.Groups("SVATKYVYROCI").Items.Add("JINDY_" & r("ID"), Format(r("Datum_Narozeni"), "dd. MMMM") & " : " & r("Jmeno") & " " & r("Prijmeni"))
                poc += 1
            End If
            ' For example, rows dated 20 Mar, 22 Mar, 25 Mar, 1 Apr, 3 Apr give four items, and
            ' the loop stops at 3 Apr because "0403" > "0320"; zero-padded MMdd strings compare in
            ' calendar order.
            Do While r.Read
                ' The first four rows are always added. From the fifth row on, the loop stops at
                ' the first row whose Datum_Narozeni falls on a later month and day than the first row's value.
                If poc > 3 And Core.DateTime.mdDateTime.DateTimeFromString(r("Datum_Narozeni") & "").ToString("MMdd", Globalization.CultureInfo.InvariantCulture) > zmena.ToString("MMdd", Globalization.CultureInfo.InvariantCulture) Then
                    Exit Do
                End If
                uItem = uBar.Groups("SVATKYVYROCI").Items.Add("JINDY_" & r("ID"), Format(r("Datum_Narozeni"), "dd. MMMM") & " : " & r("Jmeno") & " " & r("Prijmeni"))
                poc += 1
            Loop
        Else
            uItem = uBar.Groups("SVATKYVYROCI").Items.Add("_JINDY_NIC", Translator.LocalizedString(47))
        End If

        Database.Close(r, sqlc)
    End Sub

    ''' <summary>
    ''' Rebuilds the promotion panels from up to ten promotions whose Datum_Od to Datum_Do range
    ''' contains the server's current time. Each panel is docked to the top, and the container
    ''' height becomes the sum of the panel heights plus 3. For example, three 60-pixel panels give
    ''' 183, and no rows give 3.
    ''' </summary>
    Private Sub NacistAkce()
        With CType(Me.UltraExplorerBarContainerControl2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl)
            ' Disposing a child removes it from Controls, so the loop runs downward to keep the
            ' remaining indices valid.
            For i As Integer = .Controls.Count - 1 To 0 Step -1
                .Controls(i).Dispose()
            Next
        End With
        CType(Me.UltraExplorerBarContainerControl2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl).Controls.Clear()
        Dim ObsahVyska As Integer = 0
        Dim sqlc As System.Data.SqlClient.SqlCommand
        sqlc = New SqlClient.SqlCommand("SELECT TOP 10 *, isnull(DATEDIFF(day, GetDate() , Datum_Do),0) as DnyDoKonce from SKLAD_Produkty_Akce with (nolock) WHERE Datum_Od<=GetDate() AND Datum_Do>=GetDate()", Core.NETCore.Database.Connection)
        Dim r As System.Data.SqlClient.SqlDataReader
        r = sqlc.ExecuteReader
        If r.HasRows = True Then
            ' When rows exist, the group's visibility follows the user's setting; with no rows it
            ' is always hidden.
            uBar.Groups("gAkce").Visible = Core.Settings.User.WelcomePage.Zobrazit_Akce(Core.CurrentConnection.mdCurrent.User.ID)
            Do While r.Read
                Dim ctlP As New ctlInfoPanel_Akce
                ' DnyDoKonce is the day count to Datum_Do, with null becoming 0; Val of the text
                ' also turns DBNull into 0.
                ctlP.Nacist(r("ID"), r("Nazev") & "", r("Datum_Od") & " do " & r("Datum_Do"), r("Popis") & "", Val(r("DnyDoKonce") & ""))
                ctlP.Dock = DockStyle.Top
                CType(Me.UltraExplorerBarContainerControl2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl).Controls.Add(ctlP)
                CType(Me.UltraExplorerBarContainerControl2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl).Padding = New System.Windows.Forms.Padding(0)
                ObsahVyska += ctlP.Height
            Loop
        Else
            uBar.Groups("gAkce").Visible = False
        End If
        Database.Close(r, sqlc)
        CType(Me.UltraExplorerBarContainerControl2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl).Height = ObsahVyska + 3
    End Sub

    ''' <summary>
    ''' Lists the headquarters name in bold italic, then street, postcode with city, country and
    ''' contact lines, each contact value prefixed by a localized label. The group is cleared first
    ''' so a repeat call does not duplicate item keys.
    ''' </summary>
    Private Sub GetSidlo()
        uBar.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.True
        uBar.Groups("SIDLO").Items.Clear()

        Dim uItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim adr As Core.Shared.Setting.Structures.Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo)
        uItem = uBar.Groups("SIDLO").Items.Add("_Nazev", adr.Nazev)
        uItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        uItem.Settings.AppearancesSmall.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

        uItem = uBar.Groups("SIDLO").Items.Add("_Ulice", adr.AdrUlice)
        uItem = uBar.Groups("SIDLO").Items.Add("_PSC_Mesto", adr.AdrPSC & " " & adr.AdrMesto)
        uItem = uBar.Groups("SIDLO").Items.Add("_Stat", adr.AdrStat)
        uItem = uBar.Groups("SIDLO").Items.Add("_Telefon", Translator.LocalizedString(48) & " " & adr.AdrTelefon)
        uItem = uBar.Groups("SIDLO").Items.Add("_Fax", Translator.LocalizedString(49) & " " & adr.AdrFax)
        uItem = uBar.Groups("SIDLO").Items.Add("_Mobil", Translator.LocalizedString(50) & " " & adr.AdrMobil)
        uItem = uBar.Groups("SIDLO").Items.Add("_Email", Translator.LocalizedString(51) & " " & adr.AdrEmail)
        uItem = uBar.Groups("SIDLO").Items.Add("_www", Translator.LocalizedString(52) & " " & adr.AdrWww)

        ' zobrazuje adresu provozovny pouze tehdy, pokud se lisi od adresy sidla firmy
        If Not Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaProvozovnyStejnaJakoSidlo(Core.CurrentConnection.mdCurrent.IDProvozovna) Then
            Dim adrProvozovny As Core.Shared.Setting.Structures.Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaProvozovny(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.CurrentConnection.mdCurrent.IDProvozovna)

            uItem = uBar.Groups("SIDLO").Items.Add("_pvLabelseparator", "")
            uItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
            uItem = uBar.Groups("SIDLO").Items.Add("_pvLabel", Translator.LocalizedString(53))
            uItem = uBar.Groups("SIDLO").Items.Add("_pvUlice", adrProvozovny.AdrUlice)
            uItem = uBar.Groups("SIDLO").Items.Add("_pvPscMesto", adrProvozovny.AdrPSC & " " & adrProvozovny.AdrMesto)
            uItem = uBar.Groups("SIDLO").Items.Add("_pvStat", adrProvozovny.AdrStat)
            uItem = uBar.Groups("SIDLO").Items.Add("_pvTelefon", Translator.LocalizedString(48) & " " & adrProvozovny.AdrTelefon)

        End If

    End Sub

    Private Sub frmWelcome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' misto skutecneho uzavreni formu tento formular pouze schova
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

#Region " Nevyřízené objednávky "

    Private Sub CtlOrderRequests1_OrderRequestChange(ByVal IDSuppliers As Integer, ByVal IDItems As Integer) Handles CtlOrderRequests1.OrderRequestChange
        Try

        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
