' Shows a checkable list of open e-shop order items for the current session's branch and lets the
' user take them over. NacistPolozky fills lstPolozky from one SQL query and groups the rows by
' ordering contact and recipient. It runs once in the constructor and again whenever an
' evTransitionItemsEshopChange or evTransitionItemsEshopAccept global event arrives, and the form
' closes once nothing is left. On save, each checked item gets the current user as IDResitel and
' an accept event is raised for the branch's Skladnici recipients. The query only returns rows
' whose IDResitel is null or -1, so items that have been taken drop out on the next reload.
Imports System.Data.SqlClient
Imports Core.CurrentConnection
Imports Core.NETCore.UI
Imports Ixleza.Controls

Public Class frmEshopOrdersInfo
    Inherits NForm
#Region "Globalni promenne, eventy a konstanty"
#Region "Eventy"
    ''' <summary>
    ''' Delivers global events through GlobalEventHandled. Handling is switched on only at the end
    ''' of the constructor, and the object is disposed together with the form.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(False)
#End Region
#Region "Update UI"
    ''' <summary>
    ''' Detaches the handler and disposes the events object, so a disposed form no longer reacts to
    ''' global events.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf EventsGlobal_eEventHandled
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Both handled events lead to the same work: reload the list, then close the form if the
    ''' reload returned no rows. Any other event ID is ignored.
    ''' </summary>
    Private Sub EventsGlobal_eEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.Events, ByVal ReceiveType As Core.NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.Events.evTransitionItemsEshopChange
                NacistPolozky()

                If lstPolozky.Items.Count = 0 Then
                    Me.Close()
                End If
            Case Core.NETCore.Events.Enums.Events.evTransitionItemsEshopAccept
                NacistPolozky()

                If lstPolozky.Items.Count = 0 Then
                    Me.Close()
                End If
        End Select
    End Sub

#End Region
#End Region
    ''' <summary>
    ''' The list is filled before EventsEnabled is set, so the first load finishes before any global
    ''' event can start a reload.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        NacistPolozky()

        SystemEvents.EventsEnabled = True
    End Sub

#Region "Inicializace dat"
    ''' <summary>
    ''' Rebuilds lstPolozky from scratch: it clears items and groups, runs the query and adds one
    ''' item per row. The form stays disabled while loading and is re-enabled in Finally, even if
    ''' the query throws.
    ''' </summary>
    Private Sub NacistPolozky()

        Me.Enabled = False


        Dim Command As SqlCommand = New SqlCommand
        Dim Reader As SqlDataReader = Nothing
        Command.Connection = Core.NETCore.Database.Connection

        Try

            ' Zapnu hromadny checkbox pro radky
            lstPolozky.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox

            ' Smazu list 
            lstPolozky.Items.Clear()
            lstPolozky.Groups.Clear()

            lstPolozky.ViewSettingsDetails.ImageSize = Nothing

            lstPolozky.BeginUpdate()
            ' Filters to orders with ID_Typ 1 for the session's IDStredisko, dated from four days
            ' ago up to one hour ahead, with ID_Uzivatel -55 or -61, IDResitel null or -1, and a
            ' remaining quantity above zero. The remaining quantity is Mnozstvi minus
            ' Mnozstvi_Dodano minus Mnozstvi_Zruseno, with nulls taken as 0, e.g. 10 - 3 - 2 = 5.
            ' Products are the ID_Level 2 rows of SKLAD_Produkty, each joined to its ID_Level 1
            ' parent, which supplies Kod_Skupiny, Znacka and the item name.
            Command.CommandText = _
       "SELECT      OBJEDNAVKY_Polozky.ID , " & _
       "            OBJEDNAVKY_Polozky.ID as ID_Polozka, " & _
       "            OBJEDNAVKY_Polozky.ID_Objednavka, " & _
       "            OBJEDNAVKY.DistributedOrderID , " & _
       "            OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele, " & _
       "            OBJEDNAVKY_Polozky.ID_Produkt as    ID_Produkt, " & _
       "            Skupiny.ID as               ID_Skupina   , " & _
       "            Produkty.ID_Dodavatel as    ID_Dodavatel , " & _
       "            CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 0 WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 1 ELSE 1  END as IDStav, 	" & _
       "			 OBJEDNAVKY.Meziskladova , " & _
       "            CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav , " & _
       "            OBJEDNAVKY_Polozky.ID_MJednotka, " & _
       "            OBJEDNAVKY.ID_Typ, " & _
       "            OBJEDNAVKY.ID_Kontakt, " & _
       "            OBJEDNAVKY.ID_Prijemce, " & _
       "            OBJEDNAVKY_Polozky.ID_SkladKarta , " & _
       "            OBJEDNAVKY_Polozky.Uzavreno, " & _
       "            OBJEDNAVKY.Cislo_Objednavky as Cislo , " & _
       "            OBJEDNAVKY.Datum, " & _
       "            OBJEDNAVKY.Termin,             " & _
       "CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')'   END as Odberatel,             " & _
       "            DOPRAVA_CIS_SkupinyDoprav.NazevDopravy , " & _
       "            Skupiny.Kod_Zbozi   as    Kod_Skupiny , " & _
       "            Produkty.Kod_Zbozi   as    Kod_Produktu , " & _
       "            Dodavatele.JeDodavatel_Zkratka as Zkratka , " & _
       "            SKLAD_CIS_Nazvy.Nazev as Nazev_Polozky, " & _
       "            Skupiny.TecDoc_BrandName as  " & _
       "            Znacka   , " & _
       "            isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)           as Mnozstvi, " & _
       "            isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)    as Mnozstvi_Dodano, " & _
       "            isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)   as Mnozstvi_Zruseno, " & _
       "            isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat , " & _
       "            isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
       "            ''  as MJ , " & _
       "            CASE WHEN isnull(ID_OdeslaniZpusob,0)=" & 0 & " THEN 'Běžná' " & _
       "                 WHEN isnull(ID_OdeslaniZpusob,0)=" & 1 & " THEN 'Skladová'  " & _
       "                 WHEN isnull(ID_OdeslaniZpusob,0)=" & 2 & " THEN 'Intradenní'  " & _
       "                 ELSE 'Běžná' " & _
       "            END as DruhObjednavky, " & _
       "            OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve as Castka , " & _
       "			Meny.Val_2 as Mena , " & _
       "            OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve_Cizi as CastkaCizi , " & _
       "			MenyCizi.Val_2 as MenaCizi , " & _
       "            CASE WHEN OBJEDNAVKY.ID_Kontakt<>OBJEDNAVKY.ID_Prijemce AND OBJEDNAVKY.ID_Prijemce>0 THEN Prijemci.Objednavky_Skupina ELSE Odberatele.Objednavky_Skupina END as Objednavky_Skupina, " & _
       "            OBJEDNAVKY_Polozky.Poznamka, " & _
       "            OBJEDNAVKY.Poznamka as Poznamka_Objednavka, " & _
       "            CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 'Vyřízeno' WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 'Částečně' ELSE 'Nevyřízeno' END as Stav, " & _
       "            CASE WHEN isnull(ObjDod.cid,0)=0 THEN 'NE' ELSE 'ANO' END as ObjDodavText, " & _
       "            CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0)>0 THEN 'Expedovat' WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)>0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0)=0 THEN 'Čeká se na dodávku' ELSE 'Vyřízeno' END as Expedice, " & _
       "            v_UZIVATELE_Jmeno.Uzivatel, " & _
       "            CASE WHEN isnull(OBJEDNAVKY.Printed,0)=1 THEN 'ANO' ELSE 'NE' END as Tisknuto, " & _
       "        PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
       "            OBJEDNAVKY.DistributedPartnerInfo,  " & _
       "			OBJEDNAVKY_Polozky.ProformaDL, " & _
       "			isnull(SKLAD_Karty_Skupiny.MJ_FIFO,0.0) - (isnull(SKLAD_Karty_Skupiny.MJ_Rezervace,0.0) - (isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)))  as  MJSkladem " & _
       " FROM  " & _
       "             OBJEDNAVKY with (nolock) " & _
       "             INNER JOIN " & _
       "             OBJEDNAVKY_Polozky with (nolock) " & _
       "             ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & _
       "             JOIN " & _
       "             (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & _
       "             ON OBJEDNAVKY_Polozky.ID_Produkt = Produkty.ID " & _
       "             JOIN " & _
       "             (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & _
       "             ON Skupiny.ID = Produkty.ID_Parent " & _
       "             LEFT JOIN " & _
       "             SKLAD_CIS_Nazvy with (nolock)  " & _
       "             ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
       "             LEFT JOIN " & _
       "             SYSTEM_Kontakty Dodavatele with (nolock) " & _
       "             ON Produkty.ID_Dodavatel = Dodavatele.ID " & _
       "             LEFT JOIN " & _
       "             (SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby with (nolock) GROUP BY ID_PolozkaOdberatele) ObjDod " & _
       "             ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & _
       "             LEFT JOIN " & _
       "             v_UZIVATELE_Jmeno with (nolock) ON v_UZIVATELE_Jmeno.ID=OBJEDNAVKY.ID_Uzivatel " & _
       "             LEFT JOIN " & _
       "             SYSTEM_Kontakty Odberatele with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID " & _
       "             LEFT JOIN " & _
       "             SYSTEM_Kontakty Prijemci with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID " & _
       "             LEFT JOIN " & _
       "             PROVOZOVNY_CIS_Strediska with (nolock) ON OBJEDNAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
       "			LEFT JOIN " & _
       "			PROVOZOVNY_CIS_Strediska StrediskoZdroj with (nolock) ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
       "			LEFT JOIN " & _
       "			PROVOZOVNY_CIS_Sklady SkladZdroj with (nolock) ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
       "			LEFT JOIN " & _
       "			DOPRAVA_CIS_SkupinyDoprav with (nolock) ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & _
       "			LEFT JOIN " & _
       "			a_Ciselnik Meny with (nolock) ON Meny.ID=OBJEDNAVKY.ID_Mena " & _
       "			LEFT JOIN " & _
       "			a_Ciselnik MenyCizi with (nolock) ON MenyCizi.ID=OBJEDNAVKY.ID_MenaCizi " & _
       "						LEFT JOIN " & _
       "			(SELECT  SUM(isnull(MJ_FIFO,0.0)) as MJ_FIFO, SUM(isnull(MJ_Rezervace,0.0)) as MJ_Rezervace,  ID_Parent  FROM (SELECT SKLAD_Karty.MJ_FIFO,SKLAD_Karty.MJ_Rezervace,  SKLAD_Produkty.ID_Parent FROM SKLAD_Karty with (nolock) JOIN SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID WHERE SKLAD_Karty.ID_Sklad = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty_Skupiny GROUP BY ID_Parent ) SKLAD_Karty_Skupiny " & _
       "			ON Skupiny.ID = SKLAD_Karty_Skupiny.ID_Parent " & _
       "			WHERE       OBJEDNAVKY.ID_Typ=" & 1 & " AND  " & _
       "			OBJEDNAVKY.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " AND " & _
       "			OBJEDNAVKY.Datum	between	dateadd(day,-4, GetDate()) and dateadd(hour,1,GetDate())  AND " & _
       "			OBJEDNAVKY.ID_Uzivatel in (-55, -61) AND " & _
       "			isnull(OBJEDNAVKY_Polozky.IDResitel,-1) = -1 AND " & _
       "			isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 "


            ' Wrapping the query as the derived table DTBL lets it be sorted on the Datum column,
            ' newest orders first. Items are added to the list in that order.
            Command.CommandText = "SELECT * from (" & Command.CommandText & ")  DTBL  ORDER  BY Datum Desc  "
            Reader = Command.ExecuteReader

            Dim LVItem As Infragistics.Win.UltraWinListView.UltraListViewItem

            Do While Reader.Read

                ' The group key joins ID_Kontakt and ID_Prijemce with an underscore, e.g. contact
                ' 12 and recipient 34 give "12_34". Each pair's group is created on its first row,
                ' with the trimmed Odberatel as caption. Odberatel is the order's
                ' Adresa_ODB_Nazev, or, when Meziskladova is set, the source centre's Number-Nazev
                ' followed by the source warehouse name in brackets. Appending "" turns a DBNull
                ' into an empty string before CStr.
                If Not lstPolozky.Groups.Exists(CStr(Reader("ID_Kontakt") & "_" & Reader("ID_Prijemce") & "")) Then
                    lstPolozky.Groups.Add(CStr(Reader("ID_Kontakt") & "_" & Reader("ID_Prijemce") & ""), Trim(CStr(Reader("Odberatel") & "")))
                End If

                ' The item key is the order item ID. The save handler reads it back with Val to
                ' set IDResitel, so the key must stay that ID.
                LVItem = lstPolozky.Items.Add(Reader("ID"))
                LVItem.Group = lstPolozky.Groups.Item(Reader("ID_Kontakt") & "_" & Reader("ID_Prijemce") & "")
                LVItem.Value = Trim(CStr(Reader("Kod_Skupiny") & ""))
                LVItem.SubItems("Datum").Value = Reader("Datum")
                LVItem.SubItems("Vyrobce").Value = Trim(CStr(Reader("Znacka") & ""))
                LVItem.SubItems("Dodavatel").Value = Trim(CStr(Reader("Zkratka") & ""))
                LVItem.SubItems("Nazev").Value = Trim(CStr(Reader("Nazev_Polozky") & ""))

                ' Shows the remaining quantity rather than the ordered quantity.
                LVItem.SubItems("Mnozstvi").Value = Reader("Mnozstvi_Zbyva")
                ' MJSkladem is MJ_FIFO minus (MJ_Rezervace minus this item's remaining quantity).
                ' Both sums cover every stock card of the group's products in the session's
                ' IDSklad warehouse. E.g. FIFO 20, reserved 8 and remaining 5 give 20 - (8 - 5) =
                ' 17. A group with no stock cards there gets 0 for both sums, so it shows 0 - (0 -
                ' 5) = 5.
                LVItem.SubItems("Skladem").Value = Reader("MJSkladem")

                LVItem.SubItems("Doprava").Value = Trim(CStr(Reader("NazevDopravy") & ""))

                ' The item note and order note are joined by one space, which leaves a stray space
                ' when either note is empty.
                LVItem.SubItems("Poznamka").Value = Trim(CStr(Reader("Poznamka") & "")) & " " & Trim(CStr(Reader("Poznamka_Objednavka") & ""))

            Loop

            Reader.Close()

        Catch ex As Exception
            ' Errors go to ErrorHandler, and the list keeps whatever rows were added before the
            ' failure.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' On every path this releases the reader and command, closes the BeginUpdate bracket
            ' and re-enables the form.
            Core.NETCore.Database.Close(Reader, Command)
            lstPolozky.EndUpdate()

            Me.Enabled = True
        End Try


    End Sub
#End Region
#Region "UI od zákazníka"
    ''' <summary>
    ''' Writes the current user's ID as IDResitel for each checked item, using the item key, through
    ''' the Polozka helper. Those items then fail the IDResitel filter on any later load.
    ''' </summary>
    Private Sub frmEshopOrdersInfo_OnSaveForm() Handles Me.OnSaveForm

        For Each UItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstPolozky.CheckedItems

            Core.NETCore.Objednavky.Odberatele.Polozka.IDResitel(Val(UItem.Key & "")) = Core.CurrentConnection.mdCurrent.User.ID

        Next

        ' The accept event is raised once, after the loop, so receivers reload only after every
        ' assignment has been written. Open instances of this form react to it by reloading and
        ' closing when they become empty.
        Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.evTransitionItemsEshopAccept, Core.NETCore.Users.UI.GetMessageRecipientsByBranch(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, Core.NETCore.Communicator.Enums.MessageType.Skladnici), True)
    End Sub

    ''' <summary>
    ''' Stops a save with no checked items: it shows a translated message and sets Valid to False.
    ''' </summary>
    Private Sub frmEshopOrdersInfo_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If lstPolozky.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není označena žádná položka.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The SelectAll and DeselectAll keys check or uncheck every item, and any other tool key does
    ''' nothing.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                lstPolozky.Items.SetCheckState(CheckState.Checked)
            Case "DeselectAll"
                lstPolozky.Items.SetCheckState(CheckState.Unchecked)
        End Select
    End Sub
#End Region

End Class
