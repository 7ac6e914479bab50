' Runs the client's life cycle around a hidden HeadForm. RunFramework shows it modally, and its
' Load raises the start-up event, whose handler sets the translation mode from the first
' command-line argument, connects to the server, loads licence and configuration, and calls LogIn.
' LogIn authenticates, enforces licence user limits, records the login, builds the main form
' behind a splash, registers implementations through MapClasses, starts the events watcher and
' shows the main form. Log-off closes every form but the head form, runs LogOut and then LogIn
' again inside the same modal loop. State is shared through the two fields and
' CurrentConnection.mdCurrent.
Imports System.Windows.Forms
Imports Ixleza.Controls.TSaver
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Events

Namespace IxlezaApplicationFramework
Public Class IxlezaAppFramework
    ''' <summary>
    ''' Created and wired in RunFramework; its Load drives start-up and its FormClosing drives exit.
    ''' </summary>
    Dim WithEvents MainHeadForm As HeadForm
    ''' <summary>
    ''' Assigned anew by each LogIn. ExitApplication and LogIn DirectCast it to Form, so each
    ''' IMainForm implementation used here has to be a Form.
    ''' </summary>
    Dim MainForm As IMainForm

    ''' <summary>
    ''' Startup ixleza aplikace
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub RunFramework()
        Me.MainHeadForm = New HeadForm
        AddHandler Me.MainHeadForm.ApplicationStartUp, AddressOf MainHeadForm_ApplicationStartUp
        AddHandler Me.MainHeadForm.ApplicationExit, AddressOf MainHeadForm_ApplicationExit
        AddHandler Me.MainHeadForm.ApplicationError, AddressOf MainHeadForm_ApplicationError
        ' ShowDialog blocks and runs the message loop that keeps every later form alive. The head
        ' form's Load starts the whole start-up sequence from inside this call.
        Me.MainHeadForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Co se ma stat pri logoutu uzivatele
    ''' </summary>
    ''' <param name="LogOffOnly"></param>
    ''' <remarks></remarks>
    Public Sub ExitApplication(ByVal LogOffOnly As Boolean)
        ' Closing the head form raises ApplicationExit, whose handler sets the ending state, saves
        ' the logout and ends the process with End.
        If Not LogOffOnly Then
            Me.MainHeadForm.Close()
            Me.MainHeadForm.Dispose()
            Application.Exit()
        Else
            ' Log-off only: the main window and every other form except the head form are closed.
            ' The watcher is stopped and the logout saved, then LogIn runs again while the head
            ' form's modal loop keeps the process running.
            DirectCast(Me.MainForm, Form).DialogResult = DialogResult.Retry
            DirectCast(Me.MainForm, Form).Close()
            DirectCast(Me.MainForm, Form).Dispose()
            Me.CloseOpendForms()
            Me.LogOut()
            ' LogIn runs inside this call. If the login is refused or a user limit is hit it ends
            ' the process; otherwise a new main form is shown and ExitApplication returns.
            Me.LogIn()
        End If
    End Sub

    ''' <summary>
    ''' Restartuje aplikaci
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestartApp()
        ' Starts a new instance from the fixed file name in the application folder. Kill ends this
        ' process at once, so no FormClosing handler or ApplicationExit logout runs; the logout
        ' is saved here first.
        Me.LogOut()
        Process.Start(My.Application.Info.DirectoryPath & "\IxleZa.7.Client.exe")
        Process.GetCurrentProcess.Kill()
    End Sub

    ''' <summary>
    ''' Co se ma stat pri startupu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MainHeadForm_ApplicationStartUp()
        'ROZHODNE REZIM PREKLADANI NEXTISU
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only the first argument is read. No argument and any unknown argument both give
            ' TR_Explorer, the same as "/tr".
            Select Case My.Application.CommandLineArgs(0).ToString
                Case "/tr"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_Explorer
                Case "/dtr"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_None
                Case "/str"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_ServerUpdate
                Case "/sutr"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_SemiUpdate
                Case "/wutr"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_WebUpdate
                Case "/tod"
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_CreateOutdays
                Case Else
                    Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_Explorer
            End Select
        Else
            Ixleza.Controls.TSaver.EnableTranslationMode = Ixleza.Controls.TSaver.TranslatorMode.TR_Explorer
        End If


        'nastavime zakladni a aktivni jazyk
        Ixleza.Controls.TSaver.BasicLanguage = Ixleza.Controls.TSaver.Languages.en

        ' GetSetting reads the stored language from the per-user VB program settings in the
        ' registry, defaulting to en. This value holds only until a successful connection replaces
        ' it with the connection's LangID.
        Ixleza.Controls.TSaver.ActiveLanguage = CInt(GetSetting("SYNAPTIC_CLIENT", "START_RUN_SCRIPT", "LANGUAGE", Ixleza.Controls.TSaver.Languages.en))
        CurrentConnection.mdCurrent.AppStyle = "nextisgrid.isl"
        ' Only the ConnectedToServer result lets start-up continue. Its connect file, ADODB
        ' objects and language ID then fill the session.
        Dim conResp As Core.DBConnector.DBConnector.ConnectResponse = Core.DBConnector.DBConnector.ConnectToServer(Ixleza.Controls.TSaver.Languages.en, My.Resources.seven)
        ' Any result other than ConnectedToServer ends the process with End. No form events or logout
        ' run.
        If conResp.Result <> Core.DBConnector.DBConnector.ConnectResult.ConnectedToServer Then
            End
        Else

            ' The connection is stored before the licence is loaded and before InitDatabase. The
            ' same connect file supplies server, database, credentials and pool limits to both.
            CurrentConnection.mdCurrent.SetConnection(conResp.ADODB, conResp.ActiveConnectFile, (conResp.ActiveConnectFile.Pooling))
            CurrentConnection.mdCurrent.SetConnectionFiles(conResp.ADODBFiles)
            CurrentConnection.mdCurrent.SetLicence(Licencing.Licence.LoadLicence)
            With conResp.ActiveConnectFile
                Core.[Shared].Database.InitDatabase(.DBServerName, .DBDatabaseName, .DBUserName, .DBUserPwd, "", conResp.ActiveConnectFile.Pooling, conResp.ActiveConnectFile.PoolMinSize, conResp.ActiveConnectFile.PoolMaxSize)
            End With
            Ixleza.Controls.TSaver.ActiveLanguage = conResp.LangID
        End If
        ' Configuration loads after the database is initialised and before the licence check
        ' below.
        Core.Config.Configuration.LoadConfiguration()
        ' The licence loaded above is checked here; if it did not load, the user sees the message
        ' and the process ends before any login.
        If Not CurrentConnection.mdCurrent.Licence.LicenceLoaded Then
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo sa načíst licenční informace!" & vbNewLine & "Kontaktuje dodavatele informačního systému.", MsgBoxStyle.Critical, "Chyba licence", "")
            End
        End If
        Me.LogIn()
    End Sub

    Private Sub MainHeadForm_ApplicationExit()
        ' Marks the system as ending before LogOut runs, then End stops the process. This handler
        ' runs on every head-form close, including the full exit in ExitApplication.
        CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_ENDING
        Me.LogOut()
        End
    End Sub

    ''' <summary>
    ''' Stops the watcher, marks the user logged out and deletes this session's login record.
    ''' </summary>
    Private Sub LogOut()
        ' The watcher is stopped first, then LogOutUser and SaveLogOut follow. This mirrors in
        ' reverse LogIn's SaveLogIn, LogInUser and StartWatch.
        Events.UI.StopWatch()
        Events.UI.LogOutUser()
        Users.User.SaveLogOut()
    End Sub

    Private Sub MainHeadForm_ApplicationError(ByVal Ex As System.Exception)
        ' Only shows the full exception text. The process keeps running with the head form open,
        ' so a start-up that throws part-way keeps whatever state was set before the exception.
        MsgBox("APP ERR:" & Ex.ToString)
    End Sub

#Region "Login"
    ''' <summary>
    ''' Used at start-up and again after each log-off. Any response other than UserLogedIn ends
    ''' the process, so the user is always set past this Select.
    ''' </summary>
    Private Sub LogIn()
        ' The login uses the connect file stored at start-up and the language taken from the
        ' connection.
        Dim LoginResp As Core.Login.Login.LoginReponse = Core.Login.Login.LogInIxleza(CurrentConnection.mdCurrent.ConnectFile, Ixleza.Controls.TSaver.ActiveLanguage)

        Select Case LoginResp.Response
            Case Core.Login.Enums.LoginResponseTypes.UserLogedIn
                CurrentConnection.mdCurrent.User = LoginResp.User
            Case Else
                End
        End Select
        ' Record locks held under this user's ID are cleared before the session starts work.
        NETCore.SystemRecordLocking.RecordLock.ClearLocks(LoginResp.User.ID)
        If Ixleza.Controls.TSaver.BasicLanguage = Ixleza.Controls.TSaver.ActiveLanguage Then
        End If
        ' Currency digits come from the currency settings here and are set again inside
        ' MapClasses.
        Ixleza.Controls.UI.CurrencyDigits = Setting.SettingForMenaKurz.CurrencyDigits


        'Osetrenie pre maximalny pocet pracujucich uzivatelov
        If Not CurrentConnection.mdCurrent.Licence.VerifySupportIDExist(CurrentConnection.mdCurrent.User.ID) AndAlso
            CurrentConnection.mdCurrent.Licence.UserLimitation.UseUserCountRestriction Then
            ' The limit checks are skipped when VerifySupportIDExist finds the user's ID or the
            ' licence has no user count restriction. Counts are taken before SaveLogIn, so this
            ' session is not yet included: with TotalUserCount 10, ten sessions online refuse the
            ' login, while nine let it go on.
            If (Core.NETCore.Licencing.UI.GetTotalUserOnline(Core.NETCore.Licencing.UI.AppType.AP_IXLEZA) >= CurrentConnection.mdCurrent.Licence.UserLimitation.TotalUserCount) Then
                Ixleza.Controls.UI.MsgboxTranslated("Přihlášení není možné. Byl překročen maximální počet současně pracujících uživatelů.",
                                                    MsgBoxStyle.Critical, "Chyba licence")
                End
            ElseIf (Core.NETCore.Licencing.UI.GetUniqueUserOnline(Core.NETCore.Licencing.UI.AppType.AP_IXLEZA) >= CurrentConnection.mdCurrent.Licence.UserLimitation.UniqueUserCount) Then
                ' The unique limit has been reached. With UniqueUserCount 5 and five unique users
                ' online, a user already logged in elsewhere adds no new unique user and may
                ' continue; any other user is refused.
                If Not Core.NETCore.Licencing.UI.IsUserLoggedIn(CurrentConnection.mdCurrent.User.ID, Core.NETCore.Licencing.UI.AppType.AP_IXLEZA) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Přihlášení není možné. Byl překročen maximální počet současně pracujících uživatelů.",
                                                    MsgBoxStyle.Critical, "Chyba licence")
                    End
                End If
            End If
        End If


        'Aktualizacia info prihlasenia
        Users.User.SaveLogIn()


        ' The first SetProgress argument stays 14 while the second climbs from 0 to 14 as each
        ' stage finishes. Some stages report the same step twice.
        Dim frmSplash As New frmSplash
        DirectCast(frmSplash, Form).Show()
        frmSplash.SetProgress(14, 0, "Preparing ixleza...")
        frmSplash.SetProgress(14, 1, Translator.LocalizedString(7))

        ' IDProvozovna is fixed at 1 for every login.
        CurrentConnection.mdCurrent.IDProvozovna = 1
        ' Session info is built from the user's IDStredisko and IDSklad, both looked up by user
        ' ID.
        CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID), NETCore.Users.User.IDSklad(CurrentConnection.mdCurrent.User.ID))

        frmSplash.SetProgress(14, 2, Translator.LocalizedString(8))

        Core.Translator.LocalizeIGComponents(Ixleza.Controls.TSaver.ActiveLanguage)
        frmSplash.SetProgress(14, 3, Translator.LocalizedString(9))
        ' The watcher is initialised here but started only near the end, after the main form
        ' exists and MapClasses has registered the implementations.
        NETCore.Events.UI.InitWatch()
        frmSplash.SetProgress(14, 3, Translator.LocalizedString(9))
        '3
        NETCore.Events.UI.LogInUser()

        frmSplash.SetProgress(14, 4, Translator.LocalizedString(10))
        ' Working state is set here; the exit handler later switches it to AP_ENDING.
        CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        IxleZa.Comunicator.md.InitKomunikator()

        '5
        UpdateLicenceInfo()
        ' Licence high-water marks are updated before the current connection is initialised.
        CurrentConnection.mdCurrent.InitCurrnetConnection()

        frmSplash.SetProgress(14, 5, Translator.LocalizedString(11))

        'CEED_CHANGE
        Select Case LoginResp.User.InterfaceType
            ' StandardV9 gets MainFormV9. Every other interface type gets MainForm. Both are
            ' used only through IMainForm.
            Case Core.Login.Enums.InterfaceTypes.StandardV9
                Me.MainForm = New MainFormV9
            Case Else
                Me.MainForm = New MainForm
        End Select

        ' The Load_ calls run on the new main form in this fixed order before it is shown.
        Me.MainForm.Load_HlavniNabidka()

        frmSplash.SetProgress(14, 6, Translator.LocalizedString(12))
        'nastaveni strediska a skladu

        '7
        Me.MainForm.Load_StrediskaSklady()
        frmSplash.SetProgress(14, 7, Translator.LocalizedString(13))

        Me.MainForm.Load_VisualStyles()

        frmSplash.SetProgress(14, 8, Translator.LocalizedString(14))

        Me.MainForm.Load_Favorites()

        frmSplash.SetProgress(14, 9, Translator.LocalizedString(15))

        Me.MainForm.Load_InterfaceSetting()
        '10
        frmSplash.SetProgress(14, 10, Translator.LocalizedString(16))
        Me.MainForm.Load_Communicator()
        '11
        frmSplash.SetProgress(14, 11, Translator.LocalizedString(17))
        Me.MainForm.Load_Welcome()
        frmSplash.SetProgress(14, 12, Translator.LocalizedString(18))

        frmSplash.SetProgress(14, 13, Translator.LocalizedString(20))
        ' MapClasses needs MainForm assigned. Because it runs on every LogIn, a log-off
        ' re-registers everything with the new main form.
        MapClasses()

        frmSplash.SetProgress(14, 13, Translator.LocalizedString(9))
        frmSplash.SetProgress(14, 14, "Starting events watcher")
        Events.UI.StartWatch()
        frmSplash.SetProgress(14, 14, Translator.LocalizedString(19))
        If CurrentConnection.mdCurrent.User.InterfaceType = Core.Login.Enums.InterfaceTypes.INTERFACE_IXLEZA_SECURED Then
        Else
        End If
        DirectCast(frmSplash, Form).Close()
        DirectCast(frmSplash, System.ComponentModel.Component).Dispose()
        PBX.UI.CurrentUserLine = -1
        NETCore.ThreadProcessing.ProcessManagerHolder.ActiveProcessManager.RefreshRemoteProcesses()
        ' Shown modeless: the head form's ShowDialog loop keeps it running, and LogIn returns to
        ' its caller once it is visible.
        DirectCast(Me.MainForm, Form).Show()
    End Sub

    ''' <summary>
    ''' Binds each NETCore abstraction to its IxleZa implementation. One Try wraps every
    ''' registration, so an exception skips all registrations after it. The error goes to
    ''' ErrorHandler and login still continues.
    ''' </summary>
    Private Sub MapClasses()
        Try
            NETCore.UserInterface.MainForm.SetNew(MainForm)
            NETCore.UserInterface.FormManager.MainForm = MainForm
            NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
            NETCore.Communicator.Controller.SetNew(IxleZa.Comunicator.PCL.GetNew)
            NETCore.Produkty.Skupina.SetNew(IxleZa.Produkty.PCLSkupiny.GetNew)
            NETCore.Produkty.Produkt.SetNew(IxleZa.Produkty.PCLProdukty.GetNew)
            NETCore.Produkty.UI.SetNew(IxleZa.Produkty.PCLUI.GetNew)
            NETCore.Prevodniky.Cross.SetNew(IxleZa.Cross.PCLCross.GetNew)
            NETCore.Warehouse.SkladoveKarty.Karta.SetNew(IxleZa.Sklad.PCLKarty.GetNew)
            NETCore.Warehouse.SkladoveKarty.Skupina.SetNew(IxleZa.Sklad.PCLSkupiny.GetNew)
            NETCore.Doklady.Prijate.Doklad.SetNew(IxleZa.Prijem.PCLDoklady.GetNew)
            NETCore.Warehouse.Prijemka.SetNew(IxleZa.Prijem.PCLPrijemky.GetNew)
            NETCore.Doklady.Vydane.Doklad.SetNew(IxleZa.Vydej.PCLDoklady.GetNew)
            NETCore.Warehouse.Vydejka.SetNew(IxleZa.Vydej.PCLVydejky.GetNew)
            NETCore.Warehouse.Transfer.SetNew(IxleZa.Prevod.PCLPrevody.GetNew)
            NETCore.Objednavky.Odberatele.Objednavka.SetNew(IxleZa.Objednavky.PCLObjednavkyOdberatele.GetInterface)
            NETCore.Objednavky.Dodavatele.Objednavka.SetNew(IxleZa.Objednavky.PCLObjednavkyDodavatele.GetInterface)
            NETCore.Objednavky.UI.SetNew(IxleZa.Objednavky.PCLUI.GetInterface)
            NETCore.Pokladna.PokladniDoklad.SetNew(IxleZa.Pokladna.PCLPokladniDoklady.GetInterface)
            NETCore.Reklamace.Reklamace.SetNew(IxleZa.Reklamace.PCLReklamace.GetInterface)
            NETCore.ZpetneListy.ZpetnyList.SetNew(IxleZa.Reklamace.PCLZpetneListy.GetInterface)
            NETCore.Banka.BankovniDoklad.SetNew(IxleZa.Banka.PCLBankovniDoklady.GetInterface)
            NETCore.Pokladna.PokladniDoklad.SetNew(IxleZa.Pokladna.PCLPokladniDoklady.GetInterface)
            NETCore.Banka.BankovniPrikaz.SetNew(IxleZa.Banka.PCLBankovniPrikazy.GetInterface)
            NETCore.PohledavkyBaliky.BalikPohledavek.SetNew(IxleZa.Pohledavky.PCLBalikyPohledavek.GetInterface)
            NETCore.Doklady.Ostatni.Factoring.SetNew(IxleZa.Factoring.PCLFactoring.GetNew)
            NETCore.Doklady.Ostatni.Zapocet.SetNew(IxleZa.Zapocty.PCLZapocty.GetNew)
            NETCore.Doklady.Ostatni.Smlouva.SetNew(IxleZa.Smlouvy.PCLSmlouvy.GetNew)
            NETCore.Doklady.Ostatni.InterniDoklad.SetNew(IxleZa.InterniDoklady.PCLInterniDoklady.GetNew)
            NETCore.InventuraSkladu.Inventura.SetNew(IxleZa.Inventura.PCLInventura.GetNew)
            NETCore.Communication.Email.Email.SetNew(IxleZa.Email.PCL.GetInterface)
            NETCore.Ceny.UI.SetNew(IxleZa.Ceny.PCL.GetInterface)
            NETCore.Eshop.EshopInterface.SetNew(IxleZa.Eshop.PCL.GetInterface)
            NETCore.Nabidky.Odberatele.Nabidka.SetNew(IxleZa.Nabidky.Odberatele.PCLNabidky.GetNew)
            NETCore.Dashboard.UI.SetNew(IxleZa._7.Dashboard.PCL.GetInterface)
            NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
            ' Unlike the SetNew calls, this registration and the two IFC ones below assign a new
            ' instance straight to a property.
            NETCore.ObchodniPripady.Pripad.ActiveClass = New IxleZa.ObchodniPripady.PCL
            NETCore.Manager.Manager.SetNew(IxleZa.Manager.PCL.GetNew)
            NETCore.Catalogs.Tecdoc.TecDocInterface.SetNew(Ixleza.Tecdoc.PCL.GetNew)
            BI.IUI.IFC = New IxleZa.Statistiky.PCL

            NETCore.Vyroba.IProductionOrder.IFC = New IxleZa.Prevod.PCLVyroba
            Ixleza.Controls.UI.CurrencyDigits = Setting.SettingForMenaKurz.CurrencyDigits
            NETCore.Logistics.Logistics.SetNew(New Ixleza._7.Logistics.PCL)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps high-water marks, so each stored count only rises. With UsedTotalCount 7, an online
    ''' total of 9 raises it to 9, while 5 leaves it at 7. Any exception is swallowed, so login goes
    ''' on.
    ''' </summary>
    Private Sub UpdateLicenceInfo()
        Try
            Dim TotalCount As Integer = NETCore.Licencing.UI.GetTotalUserOnline(NETCore.Licencing.UI.AppType.AP_IXLEZA)
            Dim UniqueCount As Integer = NETCore.Licencing.UI.GetUniqueUserOnline(Licencing.UI.AppType.AP_IXLEZA)

            Dim UsedTotal As Integer = Licencing.UI.UsedTotalCount
            Dim UsedUnique As Integer = Licencing.UI.UsedUniqueCount

            If TotalCount > UsedTotal Then
                Licencing.UI.UsedTotalCount = TotalCount
            End If
            If UniqueCount > UsedUnique Then
                Licencing.UI.UsedUniqueCount = UniqueCount
            End If

            TotalCount = 0
            UniqueCount = 0
            UsedTotal = 0
            UsedUnique = 0
        Catch
        End Try
    End Sub


#End Region

#Region " Close other dialogs"

    ''' <summary>
    ''' Nastavi vsechny pripadne formulare jako dialogresult cancel (zavrit je)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CloseOpendForms()
        ' The comparison is by type, so any open HeadForm stays. Each call closes the first other
        ' form found and restarts the scan in a new call, ending once only head forms remain. The
        ' recursion depth equals the number of forms closed.
        For Each item As System.Windows.Forms.Form In Application.OpenForms
            If item.GetType IsNot My.Forms.HeadForm.GetType Then
                item.Close()
                item.Dispose()
                CloseOpendForms() 'Neni moznost jak dynamicky upravit kolekci application.openforms, kolekce se tedy meni zavrenim okna a musi se pouzit rekurze
                Exit For
            End If
        Next
    End Sub

#End Region

End Class
End Namespace
