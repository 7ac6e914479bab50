Namespace Settings.User
''' <summary>
''' Osobni nastaveni prodeje (GLOBAL_Setting_User): po uhrade v hotovosti okno odectu hotovosti,
''' vzdy volit zpusob uhrady pri tisku faktury, dotaz pred uhradou v pokladne. Nenastavene = ne.
''' </summary>
Public Class UserInterface
    Friend Const SET_CashDialog As Integer = 30000020
    Friend Const SET_AllwaysChosePayment As Integer = 30000021
    Friend Const SET_AskBeforeCashPayment As Integer = 30000022

    Friend Shared Function Hodnota(ByVal SetID As Integer, ByVal IDUzivatel As Integer) As Boolean
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "0")
        Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SetID, "@User", IDUzivatel) & "") = 1
    End Function

    ''' <summary>Po uhrade faktury v hotovosti otevrit okno odectu hotovosti (vraceni).</summary>
    Public Shared Function CashDialog(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_CashDialog, IDUzivatel)
    End Function

    ''' <summary>Pri tisku faktury vzdy volit zpusob uhrady (nic neni predvybrano).</summary>
    Public Shared Function AllwaysChosePayment(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_AllwaysChosePayment, IDUzivatel)
    End Function

    ''' <summary>Pred uhradou v pokladne se zeptat.</summary>
    Public Shared Function AskBeforeCashPayment(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_AskBeforeCashPayment, IDUzivatel)
    End Function

    Friend Const ID_FavoritesPanel As Integer = 30000040
    Friend Const ID_TerminalModeON As Integer = 30000041
    Friend Const ID_DotazPredUkoncenim As Integer = 30000042

    ''' <summary>Zapise osobni nastaveni uzivatele (1 = ano, 0 = ne).</summary>
    Friend Shared Sub Zapsat(ByVal SetID As Integer, ByVal IDUzivatel As Integer, ByVal Value As Boolean)
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "0")
        NETCore.Database.Execute("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Value WHERE SET_ID=@ID AND SET_IDUser=@User", "@Value", If(Value, "1", "0"), "@ID", SetID, "@User", IDUzivatel)
    End Sub

    ''' <summary>Hlavni okno (020 MainForm) ukazuje panel oblibenych polozek.</summary>
    Public Shared Property FavoritesPanel(ByVal IDUzivatel As Integer) As Boolean
        Get
            Return Hodnota(ID_FavoritesPanel, IDUzivatel)
        End Get
        Set(value As Boolean)
            Zapsat(ID_FavoritesPanel, IDUzivatel, value)
        End Set
    End Property

    ''' <summary>Hlavni okno (020 MainForm) bezi v rezimu terminalu (zapnuto nastrojem TerminalOn).</summary>
    Public Shared Property TerminalModeON(ByVal IDUzivatel As Integer) As Boolean
        Get
            Return Hodnota(ID_TerminalModeON, IDUzivatel)
        End Get
        Set(value As Boolean)
            Zapsat(ID_TerminalModeON, IDUzivatel, value)
        End Set
    End Property

    ''' <summary>Pred ukoncenim programu se zeptat (020 MainForm).</summary>
    Public Shared Function DotazPredUkoncenim(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(ID_DotazPredUkoncenim, IDUzivatel)
    End Function

    Friend Const ID_ShowEshopOrdersInMainHeader As Integer = 30000050

    ''' <summary>Hlavicka hlavniho okna ukazuje pocet neprevzatych objednavek z e-shopu (020 MainForm).</summary>
    Public Shared Function ShowEshopOrdersInMainHeader(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(ID_ShowEshopOrdersInMainHeader, IDUzivatel)
    End Function
    ''' <summary>Soubor s ulozenym rozvrzenim panelu hlavniho okna pro klic a pracovni plochu.</summary>
    Private Shared Function DockLayoutFile(ByVal Key As String, ByVal WorkingArea As Rectangle) As String
        Dim Name As String = Key & "_" & WorkingArea.Width & "x" & WorkingArea.Height
        For Each c As Char In Global.System.IO.Path.GetInvalidFileNameChars
            Name = Name.Replace(c, "_"c)
        Next
        Return Global.System.IO.Path.Combine(DockLayoutFolder, Name & ".xml")
    End Function

    Private Shared ReadOnly Property DockLayoutFolder As String
        Get
            Return Global.System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "IxleZa", "Panely", CStr(CurrentConnection.mdCurrent.User.ID))
        End Get
    End Property

    ''' <summary>Ulozi, ktere panely hlavniho okna jsou zavrene a pripnute (pro kazdou pracovni plochu zvlast).</summary>
    Public Shared Sub Save_MainFormDockmanager(ByVal Dock As Infragistics.Win.UltraWinDock.UltraDockManager, ByVal Key As String, ByVal WorkingArea As Rectangle)
        Dim Root As New Xml.Linq.XElement("Panely")
        For Each Pane As Infragistics.Win.UltraWinDock.DockableControlPane In Dock.ControlPanes
            Root.Add(New Xml.Linq.XElement("Panel", New Xml.Linq.XAttribute("Key", Pane.Key), New Xml.Linq.XAttribute("Closed", Pane.Closed), New Xml.Linq.XAttribute("Pinned", Pane.Pinned)))
        Next
        Global.System.IO.Directory.CreateDirectory(DockLayoutFolder)
        Root.Save(DockLayoutFile(Key, WorkingArea))
    End Sub

    ''' <summary>Pouzije ulozene rozvrzeni: panely, ktere uz jsou, dostanou ulozeny stav; chybejici se vytvori
    ''' nad ovladacim prvkem stejneho jmena v hostitelskem okne (bez oblasti, hlavni okno je zaradi).</summary>
    Public Shared Sub Load_MainFormDockmanager(ByVal Dock As Infragistics.Win.UltraWinDock.UltraDockManager, ByVal Key As String, ByVal WorkingArea As Rectangle)
        Dim File As String = DockLayoutFile(Key, WorkingArea)
        If Not Global.System.IO.File.Exists(File) Then Exit Sub
        For Each El As Xml.Linq.XElement In Xml.Linq.XElement.Load(File).Elements("Panel")
            Dim PaneKey As String = El.Attribute("Key").Value
            If Not Dock.ControlPanes.Exists(PaneKey) Then
                If Dock.HostControl Is Nothing OrElse Not Dock.HostControl.Controls.ContainsKey(PaneKey) Then Continue For
                Dim Ctl As Control = Dock.HostControl.Controls(PaneKey)
                Dock.ControlPanes.Add(New Infragistics.Win.UltraWinDock.DockableControlPane(PaneKey, Ctl.Text, Ctl))
            End If
            Dock.ControlPanes(PaneKey).Closed = CBool(El.Attribute("Closed").Value)
            Dock.ControlPanes(PaneKey).Pinned = CBool(El.Attribute("Pinned").Value)
        Next
    End Sub

    ''' <summary>Smaze ulozena rozvrzeni vsech oken, jejichz klic zacina BaseKey, pro danou pracovni plochu.</summary>
    Public Shared Sub Clear_MainFormDockManager(ByVal BaseKey As String, ByVal WorkingArea As Rectangle)
        If Not Global.System.IO.Directory.Exists(DockLayoutFolder) Then Exit Sub
        Dim Suffix As String = "_" & WorkingArea.Width & "x" & WorkingArea.Height & ".xml"
        For Each File As String In Global.System.IO.Directory.GetFiles(DockLayoutFolder)
            Dim Name As String = Global.System.IO.Path.GetFileName(File)
            If Name.StartsWith(BaseKey) AndAlso Name.EndsWith(Suffix) Then Global.System.IO.File.Delete(File)
        Next
    End Sub
    ''' <summary>Po vytvoreni dokladu z realizace objednavek nabidnout pridani nezbozovych polozek (053 FrmVydejObjednavekInfo).</summary>
    Public Shared Function ShowAddServiceDialog(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000220, IDUzivatel)
    End Function
End Class

''' <summary>Osobni nastaveni kontaktniho centra (GLOBAL_Setting_User): s fakturou tisknout i dodaci listy.</summary>
Public Class ConatactCenter
    Friend Const SET_PrintDeliveryNotesForInvoice As Integer = 30000023

    Public Shared Function PrintDeliveryNotesForInvoice(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_PrintDeliveryNotesForInvoice, IDUzivatel)
    End Function

    Friend Const SET_ZobrazovatVsechnaStrediska As Integer = 30000060
    Friend Const SET_VymazatAktivnihoPartnera As Integer = 30000061

    ''' <summary>Podoba seznamu produktu v kosiku kontaktniho centra.</summary>
    Public Enum EProductListInterface
        Compact = 0
        ''' <summary>Vyber karty produktu (016 GetPodProdukt) misto seznamu dodavatelu (frmListProducts).</summary>
        Classic = 280
    End Enum

    ''' <summary>Kosik ukazuje polozky vsech stredisek, ne jen aktualniho.</summary>
    Public Shared Function ZobrazovatVsechnaStrediska(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_ZobrazovatVsechnaStrediska, IDUzivatel)
    End Function

    ''' <summary>Po uzavreni kosiku vymazat aktivniho partnera (dalsi zakaznik).</summary>
    Public Shared Function VymazatAktivnihoPartnera(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_VymazatAktivnihoPartnera, IDUzivatel)
    End Function

    Friend Const ID_CallCenterModeActive As Integer = 30000047

    ''' <summary>Uzivatel pracuje v rezimu kontaktniho centra (hlavni okno 020 ukaze "(CC)").</summary>
    Public Shared Function CallCenterModeActive(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_CallCenterModeActive, IDUzivatel)
    End Function

    Friend Const SET_VystrahyJakoZalozka As Integer = 30000062

    ''' <summary>Vystrahy partnera ukazat jako zalozku kontaktniho centra (016).</summary>
    Public Shared Function VystrahyJakoZalozka(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_VystrahyJakoZalozka, IDUzivatel)
    End Function

    Friend Const SET_NahradyJenSkladem As Integer = 30000150

    ''' <summary>Seznam nahrad (022 ctlReplacing) ukazuje jen nahrady skladem.</summary>
    Public Shared Function NahradyJenSkladem(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_NahradyJenSkladem, IDUzivatel)
    End Function
End Class
End Namespace
