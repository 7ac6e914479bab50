' Turns a menu or command key into the window it should open inside this MDI main form.
' RunModuleInternal trims the key and selects a case. Most cases first ask
' AccessRightManager.OveritOpravneni about a numbered right and leave the method at once when it
' is refused. They then either bring forward an open form of the same type, found by its full type
' name through ExistsForm and GetFormByTypeID, or build a new instance and return it through the
' ByRef Result for the caller to place. A few keys instead show a dialog, an owned window or a
' separate interface, or pass the form to AddFormInternal, and leave Result alone; any exception
' goes to the shared ErrorHandler and is not rethrown.
Imports Ixleza._7.Project
Imports Ixleza.Uzivatele
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Ixleza.Partneri
Imports IxleZa.Produkty
Imports IxleZa.Cross
Imports IxleZa.Ceny
Imports IxleZa.Sklad
Imports IxleZa.Prijem
Imports IxleZa.Vydej
Imports IxleZa.Prevod
Imports IxleZa.Pokladna
Imports IxleZa.Reklamace
Imports IxleZa.Banka
Imports IxleZa.Pohledavky
Imports IxleZa.Factoring
Imports IxleZa.Zapocty
Imports IxleZa.Smlouvy
Imports IxleZa.InterniDoklady
Imports IxleZa.Inventura
Imports IxleZa.Produkty.frmAdvancedComparator
Imports IxleZa.Email
Imports IxleZa.Settings
Imports IxleZa.Ceny.frmPriceManager
Imports Ixleza.Print
Imports IxleZa.Eshop
Imports IxleZa.Nabidky
Imports IxleZa.EDI
Imports Infragistics.Win.Misc
Imports IxleZa.ObchodniPripady
Imports Ixleza.Handlers
Imports IxleZa.Shared
Imports Ixleza.Manager
Imports Ixleza.Tecdoc
Imports IxleZa.Statistiky
Imports Ixleza.Mzdy
Imports IxleZa.Ucto
Imports IxleZa.Smernice
Imports ixleza.callrecords
Imports Ixleza.Dochazka
Imports IxleZa.Personalistika
Imports IxleZa.Objednavky
Imports IxleZa.Sklad.Sprava
Imports IxleZa.Poptavky
Imports Core.NETCore.Users
Imports Core.NETCore.Manager

Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm

    ''' <summary>
    ''' Key selects the module, and NewWindow asks for a fresh window even when one of the same type
    ''' is already open. Result is ByRef and only the cases that build a form for the caller assign
    ''' it. After a refused right, a reuse, an unmatched key or a directly shown window it keeps
    ''' whatever value the caller passed in. Trace: with NewWindow False and a matching window open,
    ''' that window comes to the front and Result is untouched. With NewWindow True a new instance
    ''' lands in Result.
    ''' </summary>
    Private Sub RunModuleInternal(ByVal Key As String, ByVal NewWindow As Boolean, ByRef Result As Object)
        ' Every case runs inside this Try, so a failure in a permission check, a form constructor
        ' or a cast reaches the Catch at the end rather than the caller.
        Try
            ' Trim strips leading and trailing spaces, so " USERS " selects the same case as
            ' "USERS". A key that no case lists falls through the Select without doing anything
            ' and leaves Result as it was.
            Select Case Trim(Key)

                ' This key opens nothing through the reuse pattern. It goes through the Manager
                ' interface, so Result is never assigned here.
                Case "MANAGER_1" 'Output manager, modul personalistiky

                    ' A False answer ends the whole method through Exit Sub. The Try has nothing
                    ' to undo, and Result keeps its incoming value. Right 2 gates this key alone
                    ' in this method.
                    If AccessRightManager.OveritOpravneni(2) = False Then Exit Sub

                    ' NewWindow False asks the shared Manager interface for its default view, and
                    ' True asks for a separate one. No form type lookup is made for this key.
                    If NewWindow = False Then
                        Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface()
                    Else
                        Core.NETCore.Manager.Manager.GetInterface.ShowNewInterface()
                    End If

                ' This catalog window opens with no AccessRightManager call, so any user who can
                ' reach the key gets it.
                Case "UNIPARTS" 'catalog

                    ' The Type object supplies FullName, the namespace-qualified class name. That
                    ' string is the key ExistsForm and GetFormByTypeID are asked about, here and
                    ' in most cases below.
                    Dim F As Type = GetType(frmUniPartsCatalog)
                    ' VB's And does not short-circuit, so ExistsForm runs even when NewWindow is
                    ' True, but its answer only counts when NewWindow is False. Trace: NewWindow
                    ' True gives Not True = False, so the Else builds a new form whether or not
                    ' one is open. NewWindow False with no match also reaches the Else.
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        ' GetFormByTypeID's result is cast to Control only to call BringToFront.
                        ' If it returned something that is not a Control, DirectCast throws and
                        ' the Catch reports it. Result is not set on this branch.
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' The new form is handed back through Result and this method does not show
                        ' it, so placing it is left to the caller.
                        Result = New frmUniPartsCatalog
                    End If

                ' OBCHPODMINKY_, DODACIPODMINKY and REKLAMACNIRAD each open a different Core form
                ' with the reuse pattern and no right check. Because the types differ, one window
                ' of each can be open side by side.
                Case "OBCHPODMINKY_" 'Obchodni podminky

                    ' The class is written with its Core prefix, so its FullName carries that
                    ' namespace. A class of the same short name elsewhere would not count as an
                    ' already open instance.
                    Dim F As Type = GetType(Core.FrmObchodniPodminkyHtml)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmObchodniPodminkyHtml
                    End If


                ' Like the Core forms above, FrmSmernice opens without consulting
                ' AccessRightManager, and it is reused by its own full type name.
                Case "FSMERNICE_" 'FS Směrnice

                    Dim F As Type = GetType(FrmSmernice)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSmernice
                    End If

                Case "HR_VYKAZY" 'výkazy pro úřady

                    If AccessRightManager.OveritOpravneni(198) = False Then Exit Sub


                Case "DODACIPODMINKY" 'dodaci podminky

                    ' Here the type lookup and the constructor name the same Core class, so a
                    ' window built by this branch is the one the next call with NewWindow False
                    ' brings forward.
                    Dim F As Type = GetType(Core.FrmDodaciPodminky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmDodaciPodminky
                    End If

                Case "REKLAMACNIRAD" 'reklamacni rad

                    ' No right is checked for this key. The reuse test is against the Core class's
                    ' full name only.
                    Dim F As Type = GetType(Core.FrmReklamacniRad)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmReklamacniRad
                    End If

                Case "KONTAKTY_SEZNAM_ALL"

                    ' Right 69 gates the partner list. The check comes before the type lookup, so
                    ' a refused user cannot even bring an already open window to the front. The
                    ' same order holds in every gated case.
                    If AccessRightManager.OveritOpravneni(69) = False Then Exit Sub

                    Dim F As Type = GetType(frmPartneri)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmPartneri
                    End If


                Case "KONTAKTY_LICENCE"

                    ' The licence manager has no right check. It follows the plain reuse pattern
                    ' keyed on frmLicenceManager's full name.
                    Dim F As Type = GetType(frmLicenceManager)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmLicenceManager
                    End If

                Case "PREHLED_BONUSY" 'přehled bodů

                    ' Right 486 gates the bonus points list. Its number appears in no other case
                    ' here, so revoking it affects this key alone.
                    If AccessRightManager.OveritOpravneni(486) = False Then Exit Sub

                    Dim F As Type = GetType(frmBonusPointsFullList)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmBonusPointsFullList
                    End If

                Case "KONTAKTY_CRM"

                    ' Right 333 gates the CRM list and right 334 the call records key below. They
                    ' are separate numbers, so a user can hold one without the other.
                    If AccessRightManager.OveritOpravneni(333) = False Then Exit Sub

                    Dim F As Type = GetType(SeznamCRMJednani)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New SeznamCRMJednani
                    End If

                Case "KONTAKTY_HOVORY"

                    ' This is the call records window, gated by its own right. Its reuse key is
                    ' the full name of frmCallRecords.
                    If AccessRightManager.OveritOpravneni(334) = False Then Exit Sub

                    Dim F As Type = GetType(frmCallRecords)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmCallRecords
                    End If

                Case "MZDY_NAVRH" 'návrh mzdových limitů

                    ' Right 339 gates both this key and MZDY_PLAN. Rights 340, 341 and 342 follow
                    ' for the next three wage keys in turn.
                    If AccessRightManager.OveritOpravneni(339) = False Then Exit Sub

                    Dim F As Type = GetType(frmNavrhMezd)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmNavrhMezd
                    End If

                Case "MZDY_PLAN" 'plán


                    ' MZDY_PLAN shares right 339 with MZDY_NAVRH above, so granting that one right
                    ' enables both keys.
                    If AccessRightManager.OveritOpravneni(339) = False Then Exit Sub

                    ' This case skips the reuse pattern and ignores NewWindow. Each call builds
                    ' another frmNastaveniPlanu, so repeated calls open several copies.
                    Dim F As New frmNastaveniPlanu
                    ' Show(Me) opens it modeless with MainForm as owner, which keeps it above
                    ' MainForm and closes it when MainForm closes. Result stays untouched.
                    F.Show(Me)


                Case "MZDY_HODNOTY" ' prehled hodnoceni

                    ' Right 340 gates the evaluation overview. It is the second in the 339 to 342
                    ' run of wage rights.
                    If AccessRightManager.OveritOpravneni(340) = False Then Exit Sub

                    Dim F As Type = GetType(frmHodnoceni)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmHodnoceni
                    End If

                Case "MZDY_ODMENYPOKUTY" 'prehled odmen a pokut

                    ' Right 341 gates the rewards and penalties overview, the third wage right in
                    ' the run.
                    If AccessRightManager.OveritOpravneni(341) = False Then Exit Sub

                    Dim F As Type = GetType(frmOdmenyPokuty)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmOdmenyPokuty
                    End If


                Case "MZDY_PRIPLATKYSRAZKY"

                    ' Right 342 gates this wage key, the last of the run that starts at 339.
                    If AccessRightManager.OveritOpravneni(342) = False Then Exit Sub

                    Dim F As Type = GetType(frmPriplatkySrazky)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmPriplatkySrazky

                    End If

                Case "DOCHAZKA_PREHLED" ' prehled dochazky po zamestnanich

                    ' The attendance overview by employee opens without a right check. It is a
                    ' different type from the bulk overview below, so both can be open at once.
                    Dim F As Type = GetType(FrmDochazkaPrehledDleZamestnance)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmDochazkaPrehledDleZamestnance

                    End If

                Case "DOCHAZKA_PREHLEDHROMADNY" 'hromadny přehled docházky

                    ' The bulk attendance overview also skips AccessRightManager. It is reused by
                    ' its own full name, separate from the per-employee one.
                    Dim F As Type = GetType(FrmDochazkaPrehledHromadny)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmDochazkaPrehledHromadny

                    End If

                Case "ZAMESTNANCI"

                    ' Right 64 gates the employee list. ZAMESTNANCI_KONTAKTY below opens a
                    ' different class with no right check, so its window is reused independently.
                    If AccessRightManager.OveritOpravneni(64) = False Then Exit Sub
                    Dim F As Type = GetType(frmZamestnanci)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmZamestnanci
                    End If

                Case "ZAMESTNANCI_KONTAKTY"

                    ' No right is checked for the employee contacts overview. Its reuse key is
                    ' frmZamestnanciPrehled, not the frmZamestnanci list above.
                    Dim F As Type = GetType(frmZamestnanciPrehled)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmZamestnanciPrehled

                    End If

                Case "ORGANIZ_SRUKTURA"

                    ' Right 211 gates the company structure window.
                    If AccessRightManager.OveritOpravneni(211) = False Then Exit Sub

                    ' The class is written with its full IxleZa.Personalistika path even though
                    ' that namespace is imported, which pins the lookup and the constructor to the
                    ' same class.
                    Dim F As Type = GetType(IxleZa.Personalistika.FrmStrukturaFirmy)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Personalistika.FrmStrukturaFirmy
                    End If

                Case "UZIVATELE_PRISTUPY" 'přístupy do aplikace

                    ' Right 141 gates the overview of application accesses.
                    If AccessRightManager.OveritOpravneni(141) = False Then Exit Sub

                    ' The type sits in a nested Uzivatele namespace under IxleZa.Uzivatele. The
                    ' same fully qualified name is used in the constructor below, so lookup and
                    ' creation agree.
                    Dim F As Type = GetType(IxleZa.Uzivatele.Uzivatele.FrmPrehledPristupu)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Uzivatele.Uzivatele.FrmPrehledPristupu
                    End If

                Case "USERS"

                    ' Right 322 gates the user list and right 323 the user groups key below. Both
                    ' forms come from Core.NETCore.Users.GUI.
                    If AccessRightManager.OveritOpravneni(322) = False Then Exit Sub

                    Dim F As Type = GetType(Core.NETCore.Users.GUI.frmUsersList)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.NETCore.Users.GUI.frmUsersList
                    End If

                Case "USERS_GROUPS"
                    ' The groups window has its own right number. A user with 322 but not 323 can
                    ' open the user list but not this one.
                    If AccessRightManager.OveritOpravneni(323) = False Then Exit Sub

                    Dim F As Type = GetType(Core.NETCore.Users.GUI.frmUserGroups)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.NETCore.Users.GUI.frmUserGroups
                    End If

                Case "USER_ROLE" 'role uživatelů

                    ' Right 201113 gates the user roles window. Its number is far outside the
                    ' range the other cases use, so the value must be kept exactly when rights are
                    ' changed.
                    If AccessRightManager.OveritOpravneni(201113) = False Then Exit Sub

                    ' This key skips the reuse pattern and ignores NewWindow. A fresh
                    ' frmUzivateleRole is built each time.
                    Dim Xhist As New Core.frmUzivateleRole
                    ' ShowDialog blocks this method until the user closes the window. Result stays
                    ' untouched.
                    Xhist.ShowDialog()
                    ' WinForms does not dispose a form shown with ShowDialog when it closes, so
                    ' this explicit Dispose releases it once the dialog returns.
                    Xhist.Dispose()

                Case "CROSS_FIND"

                    ' Right 89 gates the cross search, and the property search below uses right
                    ' 90. The two windows are different types and can be open together.
                    If AccessRightManager.OveritOpravneni(89) = False Then Exit Sub
                    Dim F As Type = GetType(FrmCross)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmCross
                    End If

                Case "CROSS_HLEDANIVLS"

                    ' Right 90 gates the property search. Its reuse key is FrmHledaniVlastnosti's
                    ' full name.
                    If AccessRightManager.OveritOpravneni(90) = False Then Exit Sub
                    Dim F As Type = GetType(FrmHledaniVlastnosti)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmHledaniVlastnosti
                    End If

                Case "EditVyrobci"

                    ' Right 224 gates this key, editorOE and IOS_MGM further down. Revoking it
                    ' hides all three at once.
                    If AccessRightManager.OveritOpravneni(224) = False Then Exit Sub

                    Dim F As Type = GetType(Editor_Vyrobci)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Editor_Vyrobci
                    End If


                Case "editorOE"

                    ' editorOE shares right 224 with EditVyrobci. It is a separate form type, so
                    ' the two are reused independently.
                    If AccessRightManager.OveritOpravneni(224) = False Then Exit Sub
                    Dim F As Type = GetType(frmEditorOE)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmEditorOE
                    End If

                Case "PriceMgm"

                    ' Right 227 gates the price manager, the cenpreh key and the supplier priority
                    ' key below. All three depend on that one right.
                    If AccessRightManager.OveritOpravneni(227) = False Then Exit Sub

                    Dim F As Type = GetType(frmPriceManager)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmPriceManager
                    End If

                Case "cenpreh"

                    ' cenpreh shares right 227 with PriceMgm, but it opens its own statistics
                    ' form, reused by that form's full name.
                    If AccessRightManager.OveritOpravneni(227) = False Then Exit Sub
                    Dim F As Type = GetType(frmStat_Rozdily_NC_SC)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmStat_Rozdily_NC_SC
                    End If

                Case "SKLAD_PRIORITA_DODAV" 'priorita dodavatele

                    ' This is the third key under right 227. It opens the supplier priority
                    ' settings with the usual reuse test.
                    If AccessRightManager.OveritOpravneni(227) = False Then Exit Sub

                    Dim F As Type = GetType(FrmNastaveniPriorityDodavatele)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmNastaveniPriorityDodavatele
                    End If

                Case "CENOVE_AKCE" 'cenove akce

                    ' Right 228 gates price promotions, one number above the 227 group before it.
                    If AccessRightManager.OveritOpravneni(228) = False Then Exit Sub

                    Dim F As Type = GetType(FrmCenoveAkce)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmCenoveAkce
                    End If

                Case "SKLAD_SEZNAM_CISEL"

                    If AccessRightManager.OveritOpravneni(27) = False Then Exit Sub
                    ' This frmList_Skupiny is the IxleZa.Produkty class. It differs by namespace
                    ' from the IxleZa.Sklad one under SKLAD_KARTY, so the two are reused
                    ' independently.
                    Dim F As Type = GetType(IxleZa.Produkty.frmList_Skupiny)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' Only this branch passes False to the frmList_Skupiny constructor.
                        ' SKLAD_KARTY builds its frmList_Skupiny class with no arguments.
                        Result = New IxleZa.Produkty.frmList_Skupiny(False)
                    End If


                Case "SKLAD_SEZNAM_PODCISEL"

                    ' Right 328 gates the product list opened under this key.
                    If AccessRightManager.OveritOpravneni(328) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_Produkty)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_Produkty
                    End If


                Case "ADVCOMP"
                    ' Right 27 gates the advanced comparator. It is the same right as
                    ' SKLAD_SEZNAM_CISEL above and SKLAD_STRUKTURA below.
                    If AccessRightManager.OveritOpravneni(27) = False Then Exit Sub

                    Dim F As Type = GetType(frmAdvancedComparator)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmAdvancedComparator
                    End If


                Case "SKLAD_STRUKTURA"
                    ' Right 27 again, so one grant opens the product groups list, the comparator
                    ' and this structure window.
                    If AccessRightManager.OveritOpravneni(27) = False Then Exit Sub

                    Dim F As Type = GetType(frmStruktura)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmStruktura()
                    End If

                Case "SKLAD_KARTY"
                    ' Right 26 gates the stock cards key, one below the right 27 group. A user can
                    ' hold one without the other.
                    If AccessRightManager.OveritOpravneni(26) = False Then Exit Sub

                    ' This is the IxleZa.Sklad.frmList_Skupiny. Its full name differs from the
                    ' IxleZa.Produkty one under SKLAD_SEZNAM_CISEL, so an open window of one
                    ' never counts as the other.
                    Dim F As Type = GetType(IxleZa.Sklad.frmList_Skupiny)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Sklad.frmList_Skupiny()
                    End If

                Case "WHSSTUDIO"
                    ' Right 366 gates the warehouse wizard.
                    If AccessRightManager.OveritOpravneni(366) = False Then Exit Sub

                    Dim F As Type = GetType(WHSWizard)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New WHSWizard()
                    End If


                Case "SKLAD_ZALOHY"
                    ' Right 202 gates this key. The class is written with its full
                    ' IxleZa.ASTZalohy path, which is not among this file's Imports.
                    If AccessRightManager.OveritOpravneni(202) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.ASTZalohy.FrmASTZalohy)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.ASTZalohy.FrmASTZalohy()
                    End If

                Case "SKLAD_PODKARTY"
                    ' Right 137 gates the sub-card list, reused by frmList_Karty's full name.
                    If AccessRightManager.OveritOpravneni(137) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_Karty)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_Karty()
                    End If

                Case "SKLAD_UMISTENI" 'správce umístění

                    ' Right 353 gates the location manager.
                    If AccessRightManager.OveritOpravneni(353) = False Then Exit Sub

                    Dim F As Type = GetType(frmSpravceUmisteni)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmSpravceUmisteni()
                    End If

                Case "PRIJEMKY" 'příjemky

                    ' Right 103 gates the receipts list.
                    If AccessRightManager.OveritOpravneni(103) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_Prijemky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_Prijemky()
                    End If

                Case "EXPEDICE"

                    ' Right 273 gates dispatch. PripravaVydeje is fully qualified with
                    ' IxleZa.Sklad in both the lookup and the constructor.
                    If AccessRightManager.OveritOpravneni(273) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Sklad.PripravaVydeje)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Sklad.PripravaVydeje()

                    End If


                Case "VYDEJKY"
                    ' Right 360 gates the issue slips list.
                    If AccessRightManager.OveritOpravneni(360) = False Then Exit Sub

                    Dim F As Type = GetType(frmVydejky)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmVydejky()
                    End If

                Case "STR_SORTIMENT" 'struktura skladu

                    ' Right 108 gates the warehouse structure form, taken from the Core namespace.
                    If AccessRightManager.OveritOpravneni(108) = False Then Exit Sub

                    Dim F As Type = GetType(Core.FrmStrukturaSkladu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmStrukturaSkladu()
                    End If

                Case "SERCISLA_EVIDENCE"


                Case "PREVODY_ZBOZI"
                    ' Right 29 gates transfers between stores.
                    If AccessRightManager.OveritOpravneni(29) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_Prevody)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_Prevody
                    End If

                Case "SKLAD_HODNOTA"
                    ' This is the same FrmHodnotaSkladu type that PREHLED_HOD_SKLADU opens, but
                    ' under right 121 instead of 143. Because reuse is keyed on the type name, a
                    ' window opened through either key is brought forward by the other.
                    If AccessRightManager.OveritOpravneni(121) = False Then Exit Sub

                    Dim F As Type = GetType(IxleZa.Statistiky.FrmHodnotaSkladu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.FrmHodnotaSkladu
                    End If

                Case "NAZVOSLOVI"
                    ' Right 125 gates the nomenclature editor from Core.
                    If AccessRightManager.OveritOpravneni(125) = False Then Exit Sub

                    Dim F As Type = GetType(Core.Editor_Nazvoslovi)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.Editor_Nazvoslovi
                    End If


                Case "INVENTURA" 'inventury

                    ' Right 28 gates the stocktaking list.
                    If AccessRightManager.OveritOpravneni(28) = False Then Exit Sub
                    Dim F As Type = GetType(FrmList_Inventury)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmList_Inventury
                    End If

                Case "PREHLED_HOD_SKLADU" 'hodnota skladu

                    ' Right 143 gates this key, BI_REPORT, INVENTARIZACE and both LOGIS keys
                    ' below. PREHLED_VYROBY, between them, has no check.
                    If AccessRightManager.OveritOpravneni(143) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Statistiky.FrmHodnotaSkladu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.FrmHodnotaSkladu
                    End If

                Case "BI_REPORT"

                    ' The BI report shares right 143 with the stock value key above.
                    If AccessRightManager.OveritOpravneni(143) = False Then Exit Sub

                    Dim F As Type = GetType(Core.frmBIReport)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.frmBIReport()
                    End If

                Case "INVENTARIZACE"
                    ' The stock card inventory window is another key under right 143.
                    If AccessRightManager.OveritOpravneni(143) = False Then Exit Sub

                    Dim F As Type = GetType(frmSkladKartyInventarizace)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmSkladKartyInventarizace()
                    End If

                Case "PREHLED_VYROBY"


                    ' The production overview opens without a right check, unlike the right 143
                    ' keys around it.
                    Dim F As Type = GetType(FLVyroba)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FLVyroba()
                    End If

                Case "LOGIS_RouteLoad" 'optimalizace nakládky vozu dle rozměrů a ceny zboží

                    ' Right 143 gates the load optimisation window as well. The
                    ' Ixleza._7.Logistics namespace is written out in full in both the lookup and
                    ' the constructor.
                    If AccessRightManager.OveritOpravneni(143) = False Then Exit Sub

                    Dim F As Type = GetType(Ixleza._7.Logistics.frmRouteLoadPreview)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Ixleza._7.Logistics.frmRouteLoadPreview
                    End If

                Case "LOGIS_RoutePlan" 'plánovač tras

                    ' The route planner is the last key here under right 143. It is a different
                    ' class from the load preview, so the two are reused separately.
                    If AccessRightManager.OveritOpravneni(143) = False Then Exit Sub

                    Dim F As Type = GetType(Ixleza._7.Logistics.frmRoutePlan)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Ixleza._7.Logistics.frmRoutePlan
                    End If

                Case "BANK_VYPIS"
                    ' Right 93 gates the bank statements list.
                    If AccessRightManager.OveritOpravneni(93) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznamVypisu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamVypisu
                    End If


                Case "BANKA_SU" 'Stavy účtu

                    ' Right 153 gates the account balances window from IxleZa.Statistiky.
                    If AccessRightManager.OveritOpravneni(153) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Statistiky.FrmStavyUctu)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.FrmStavyUctu
                    End If


                Case "PRIJMOVE_DOKLADY"
                    ' Rights 114, 115 and 116 gate income documents, expense documents and
                    ' payments in turn. Each opens its own form type.
                    If AccessRightManager.OveritOpravneni(114) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznam_PrijmoveDoklady)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznam_PrijmoveDoklady
                    End If

                Case "VYDAJOVE_DOKLADY"
                    ' Right 115 gates the expense documents list.
                    If AccessRightManager.OveritOpravneni(115) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznam_VydajoveDoklady)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznam_VydajoveDoklady
                    End If

                Case "UHRADY"
                    ' Right 116 gates the payments list, taken from Core.
                    If AccessRightManager.OveritOpravneni(116) = False Then Exit Sub
                    Dim F As Type = GetType(Core.FrmSeznamUhrad)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmSeznamUhrad
                    End If


                Case "BANK_PRIKAZY"


                    ' Right 128 gates payment orders.
                    If AccessRightManager.OveritOpravneni(128) = False Then Exit Sub
                    Dim F As Type = GetType(SeznamPrikazu)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New SeznamPrikazu
                    End If

                Case "POKLADNY_PREHLED"


                    ' Right 120 gates both this cash desk overview and the cash book below. The
                    ' two are different classes and can be open together.
                    If AccessRightManager.OveritOpravneni(120) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Statistiky.FrmPrehledPokladen)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.FrmPrehledPokladen
                    End If

                Case "POKLADNY_KNIHA" 'pokladní kniha


                    ' The cash book shares right 120 with the cash desk overview. It is reused by
                    ' IxleZa.Pokladna.FrmPokladniKniha's full name.
                    If AccessRightManager.OveritOpravneni(120) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Pokladna.FrmPokladniKniha)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Pokladna.FrmPokladniKniha
                    End If

                Case "VYDANE_DOKL_SEZNAM" 'vydané doklady

                    ' Right 94 gates issued documents. Seznam_Doklady is qualified with
                    ' IxleZa.Vydej, which pins it to that namespace's class.
                    If AccessRightManager.OveritOpravneni(94) = False Then Exit Sub

                    Dim F As Type = GetType(IxleZa.Vydej.Seznam_Doklady)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Vydej.Seznam_Doklady()
                    End If


                Case "PRIJATE_DOKL_SEZNAM"
                    ' Right 85 gates received documents.
                    If AccessRightManager.OveritOpravneni(85) = False Then Exit Sub

                    Dim F As Type = GetType(FrmPrijateDoklady)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmPrijateDoklady
                    End If

                Case "PRIJATE_DOKL_CHYBY"

                    ' Right 200 gates the received document errors window.
                    If AccessRightManager.OveritOpravneni(200) = False Then Exit Sub
                    Dim F As Type = GetType(FrmChyby)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmChyby
                    End If

                Case "PRIJATE_ZALOHY_SEZNAM" 'seznam zalohovych faktur

                    ' Right 199 gates the advance invoice list.
                    If AccessRightManager.OveritOpravneni(199) = False Then Exit Sub

                    Dim F As Type = GetType(frmList_ZalohoveFaktury)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_ZalohoveFaktury()
                    End If


                Case "PRIJATE_OBCHPRIPADY"
                    ' Right 95 gates the business cases list.
                    If AccessRightManager.OveritOpravneni(95) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznamPripadu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamPripadu
                    End If

                Case "PRIJ_DOD_LIST"
                    ' Right 102 gates received delivery notes.
                    If AccessRightManager.OveritOpravneni(102) = False Then Exit Sub
                    Dim F As Type = GetType(Seznam_PrijateDodaciListy)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_PrijateDodaciListy
                    End If




                Case "SPRAVCE_FAKTURACE"

                    ' Automatic invoicing opens with no AccessRightManager call.
                    Dim F As Type = GetType(FrmFakturace_Automaticka)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmFakturace_Automaticka
                    End If

                Case "ZAPOC_SEZNAM" 'seznam zapoctu

                    ' Right 96 gates the offsets list.
                    If AccessRightManager.OveritOpravneni(96) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznamZapoctu)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamZapoctu
                    End If

                Case "SMLOUVY_SEZNAM"

                    ' Right 124 gates the contracts list.
                    If AccessRightManager.OveritOpravneni(124) = False Then Exit Sub

                    Dim F As Type = GetType(FrmSeznamSmluv)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamSmluv
                    End If


                Case "FACTOR_SEZNAM"
                    ' Right 134 gates the factoring list.
                    If AccessRightManager.OveritOpravneni(134) = False Then Exit Sub

                    Dim F As Type = GetType(FrmSeznamFactoring)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamFactoring
                    End If

                Case "OST_DOKLADY"
                    ' Right 151 gates internal documents.
                    If AccessRightManager.OveritOpravneni(151) = False Then Exit Sub

                    Dim F As Type = GetType(FrmList_InterniDoklady)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmList_InterniDoklady()
                    End If
                Case "POPTAVKY_ODBERATEL"
                    ' The four enquiry and offer keys that follow have no right check. FrmPoptavky
                    ' and FrmNabidky each exist under both an Odberatele and a Dodavatele
                    ' namespace. Because the full names differ, a customer window never counts as
                    ' the supplier one.
                    Dim F As Type = GetType(IxleZa.Poptavky.Odberatele.FrmPoptavky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Poptavky.Odberatele.FrmPoptavky()
                    End If
                Case "NABIDKY_ODBERATEL"
                    Dim F As Type = GetType(IxleZa.Nabidky.Odberatele.FrmNabidky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Nabidky.Odberatele.FrmNabidky()
                    End If
                Case "POPTAVKY_DODAVATEL"
                    ' This is the supplier-side FrmPoptavky. Its full name differs from the
                    ' customer one above, so each key keeps its own window.
                    Dim F As Type = GetType(IxleZa.Poptavky.Dodavatele.FrmPoptavky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Poptavky.Dodavatele.FrmPoptavky()
                    End If
                Case "NABIDKY_DODAVATEL"
                    ' This is the supplier-side FrmNabidky, reused separately from the customer
                    ' offers window.
                    Dim F As Type = GetType(IxleZa.Nabidky.Dodavatele.FrmNabidky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Nabidky.Dodavatele.FrmNabidky()
                    End If

                Case "OBJED_DODAV"

                    ' Right 104 gates issued orders and both order wizards below, so one grant
                    ' opens all three.
                    If AccessRightManager.OveritOpravneni(104) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_ObjednavkyVydane)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_ObjednavkyVydane()
                    End If
                Case "orderwizard"
                    ' The stock order wizard shares right 104 with OBJED_DODAV.
                    If AccessRightManager.OveritOpravneni(104) = False Then Exit Sub
                    Dim F As Type = GetType(frmOrderManagerStock)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmOrderManagerStock()
                    End If

                Case "orderwizardcustomers"
                    ' The customer order wizard is the third key under right 104. It is a
                    ' different class from the stock wizard.
                    If AccessRightManager.OveritOpravneni(104) = False Then Exit Sub
                    Dim F As Type = GetType(frmOrderManagerCustomers)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmOrderManagerCustomers()
                    End If

                Case "OBJED_NAVRH"
                    ' Right 197 gates order proposals.
                    If AccessRightManager.OveritOpravneni(197) = False Then Exit Sub
                    Dim F As Type = GetType(FrmNavrhySeznam)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmNavrhySeznam()
                    End If

                Case "OBJED_ODBER"
                    ' Right 105 gates received orders.
                    If AccessRightManager.OveritOpravneni(105) = False Then Exit Sub
                    Dim F As Type = GetType(frmList_ObjednavkyPrijate)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmList_ObjednavkyPrijate()
                    End If


                Case "OBJEDNAVKY_REALIZACE" 'objednávky na realizaci

                    ' Right 391 gates orders waiting for fulfilment.
                    If AccessRightManager.OveritOpravneni(391) = False Then Exit Sub

                    ' This case does no reuse check and ignores NewWindow. Every call builds a new
                    ' FrmVydejObjednavek.
                    Dim F As New FrmVydejObjednavek


                    ' Nacist runs before the form is handed on. If it throws, AddFormInternal is
                    ' never reached and the Catch reports the error.
                    F.Nacist()

                    ' The form goes to AddFormInternal and not into Result, so the caller receives
                    ' nothing back for this key.
                    AddFormInternal(F)

                Case "OBJEDNAVKY_REALIZACE_ZAKAZNICI"

                Case "NEPLATICI"
                    ' Right 97 gates the list of defaulting payers.
                    If AccessRightManager.OveritOpravneni(97) = False Then Exit Sub
                    Dim F As Type = GetType(FrmSeznamNeplaticu)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamNeplaticu
                    End If

                Case "NEPLATIC_BALIKY"
                    ' Right 98 gates the receivables packages.
                    If AccessRightManager.OveritOpravneni(98) = False Then Exit Sub

                    Dim F As Type = GetType(FrmSeznamPohledavek)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmSeznamPohledavek
                    End If

                Case "ZAVAZKY_SEZNAM_PLATIT" 'neuhrazené

                    ' Right 126 gates both this unpaid liabilities list and ZAVAZKY_SEZNAM below.
                    ' They open different classes, so both can be open.
                    If AccessRightManager.OveritOpravneni(126) = False Then Exit Sub

                    Dim F As Type = GetType(frmZavazkyPlatit)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmZavazkyPlatit
                    End If


                Case "ZAVAZKY_SEZNAM"

                    ' ZAVAZKY_SEZNAM shares right 126 with the unpaid list above.
                    If AccessRightManager.OveritOpravneni(126) = False Then Exit Sub

                    Dim F As Type = GetType(frmZavazky)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmZavazky()
                    End If


                Case "POHLEDAVKY_SEZNAM"

                    ' Right 127 gates the receivables list.
                    If AccessRightManager.OveritOpravneni(127) = False Then Exit Sub

                    Dim F As Type = GetType(frmPohledavky)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmPohledavky
                    End If


                Case "EVIDENCE_MAJETEK"
                    ' Right 107 gates the asset register.
                    If AccessRightManager.OveritOpravneni(107) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Majetek.FrmList_Majetek)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' The check and the constructor name the same IxleZa.Majetek class.
                        Result = New IxleZa.Majetek.FrmList_Majetek()
                    End If

                Case "LIKVIDACE_MAJETEK"
                    ' Right 217 gates asset disposals.
                    If AccessRightManager.OveritOpravneni(217) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Majetek.f_Seznam_Likvidace)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Majetek.f_Seznam_Likvidace
                    End If
                Case "REKLAM_ODBER"
                    ' REKLAM_ODBER and REKLAM_DODAV both open Seznam_Reklamace under different
                    ' rights, 109 and 110. Since reuse is keyed on that one type name, a window
                    ' opened by either key is brought forward by the other.
                    If AccessRightManager.OveritOpravneni(109) = False Then Exit Sub
                    Dim F As Type = GetType(Seznam_Reklamace)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_Reklamace()
                    End If
                Case "REKLAM_DODAV"
                    ' Right 110 gates this key, but the form type matches REKLAM_ODBER above, so
                    ' the two keys share one window when NewWindow is False.
                    If AccessRightManager.OveritOpravneni(110) = False Then Exit Sub
                    Dim F As Type = GetType(Seznam_Reklamace)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_Reklamace()
                    End If
                Case "VRACENKY"
                    ' Right 111 gates the returns list.
                    If AccessRightManager.OveritOpravneni(111) = False Then Exit Sub
                    Dim F As Type = GetType(Seznam_Vracenky)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_Vracenky()
                    End If

                Case "PREHLED_ZBOZI"
                    ' Right 46 gates goods overview, turnover charts and the three ADVANCED_REP
                    ' keys. Revoking it removes all five.
                    If AccessRightManager.OveritOpravneni(46) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Statistiky.Prehled)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.Prehled()
                    End If

                Case "GRAFY_OBRATY" 'grafy obratu

                    If AccessRightManager.OveritOpravneni(46) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.AdvancedReporting.frmAdvancedReporting)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' Only this branch passes True to the frmAdvancedReporting constructor.
                        ' The reuse lookup does not look at that argument.
                        Result = New IxleZa.AdvancedReporting.frmAdvancedReporting(True)
                    End If

                Case "ADVANCED_REP_PARTNERS"

                    If AccessRightManager.OveritOpravneni(46) = False Then Exit Sub
                    ' The partners report is under right 46 like its neighbours.
                    Dim F As Type = GetType(IxleZa.Statistiky.frmAC_Partners)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.frmAC_Partners()
                    End If

                Case "ADVANCED_REP_PARTNERS_BRANDS"

                    If AccessRightManager.OveritOpravneni(46) = False Then Exit Sub
                    ' This brands-to-partners report is a separate class from the one under
                    ' ADVANCED_REP_BRANDSTOPARTNER, despite the similar key names.
                    Dim F As Type = GetType(IxleZa.Statistiky.frmAC_BrandsToPartners)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.frmAC_BrandsToPartners()
                    End If


                Case "ADVANCED_REP_BRANDSTOPARTNER"
                    If AccessRightManager.OveritOpravneni(46) = False Then Exit Sub
                    ' The last right 46 key opens frmAC_PartnerBrands.
                    Dim F As Type = GetType(IxleZa.Statistiky.frmAC_PartnerBrands)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Statistiky.frmAC_PartnerBrands()
                    End If

                Case "NAKLISTY" 'nakladový list

                    ' Right 113 gates cargo sheets from IxleZa.Doprava.
                    If AccessRightManager.OveritOpravneni(113) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Doprava.frmList_NakladoveListy)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' The check and the constructor name the same IxleZa.Doprava class.
                        Result = New IxleZa.Doprava.frmList_NakladoveListy
                    End If

                Case "UCTO_OSNOVA"
                    ' Right 118 gates this key and every key from here through KONTROLNI_HLASENI.
                    ' That includes Intrastat, the stock increase and decrease lists and the two
                    ' frmDRListAccounting keys, so revoking it removes the whole group.
                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    Dim F As Type = GetType(Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor
                    End If


                Case "UCTO_DENIK"
                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' The journal and its sums view below are different classes, so each is reused
                    ' on its own.
                    Dim F As Type = GetType(FrmDenikUcetnichOperaci)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmDenikUcetnichOperaci
                    End If

                Case "UCTO_DENIK_SUMY"

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' This sums window is reused by FrmDenikUcetnichOperaci_sumy's full name,
                    ' independent of the plain journal.
                    Dim F As Type = GetType(FrmDenikUcetnichOperaci_sumy)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmDenikUcetnichOperaci_sumy
                    End If


                Case "UCTO_HLAVNIKNIHA" 'hlavni kniha

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' The general ledger sits under right 118 as well.
                    Dim F As Type = GetType(FrmHlavniUcetniKniha)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmHlavniUcetniKniha
                    End If


                Case "UCTO_VYKAZY"

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' The statements window is one more right 118 key.
                    Dim F As Type = GetType(FrmVykazy)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmVykazy()
                    End If


                Case "Intrastat" 'Intrastat

                    ' The key is matched in mixed case as written.
                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    Dim F As Type = GetType(FLIntrastat)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FLIntrastat
                    End If


                Case "PRIRUSTKY_SKLAD" 'přírůstky na skladě za dané období

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub

                    ' The stock increases list for a period sits under the accounting right 118
                    ' rather than a stock right.
                    Dim F As Type = GetType(Seznam_Sklad_Prijmy)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_Sklad_Prijmy()
                    End If


                Case "UBYTKY_SKLAD" 'úbytky na skladě za dané období

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub

                    ' The stock decreases list is also under right 118. It is a different class
                    ' from the increases list.
                    Dim F As Type = GetType(Seznam_Sklad_Vydeje)


                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Seznam_Sklad_Vydeje()
                    End If


                Case "ZAVAZKY_SEZNAM_UCETNI"

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub

                    ' An open window is reused only when it lists the same kind.
                    Dim F As frmDRListAccounting = Me.MdiChildren.OfType(Of frmDRListAccounting).FirstOrDefault(Function(x) x.Typ = Banka.frmDRListAccounting.TypSeznamu.Zavazky)

                    ' MdiChildren lists only this form's MDI children. OfType skips other classes,
                    ' and FirstOrDefault yields Nothing when no child has Typ Zavazky, which sends
                    ' control to the Else. Unlike the FullName lookup, a Pohledavky list of the
                    ' same class does not match here.
                    If Not NewWindow And F IsNot Nothing Then
                        ' F already holds the form itself, so no cast is needed before
                        ' BringToFront.
                        F.BringToFront()
                    Else
                        ' The enum value passed here is the same one the lookup above compares Typ
                        ' against.
                        Result = New frmDRListAccounting(Banka.frmDRListAccounting.TypSeznamu.Zavazky)
                    End If

                Case "POHLEDAVKY_SEZNAM_UCETNI"

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub

                    ' An open window is reused only when it lists the same kind.
                    Dim F As frmDRListAccounting = Me.MdiChildren.OfType(Of frmDRListAccounting).FirstOrDefault(Function(x) x.Typ = Banka.frmDRListAccounting.TypSeznamu.Pohledavky)

                    ' This mirrors the case above with Pohledavky. With NewWindow False, one
                    ' liabilities window and one receivables window of the same class can be open
                    ' together, and each key brings back its own.
                    If Not NewWindow And F IsNot Nothing Then
                        F.BringToFront()
                    Else
                        Result = New frmDRListAccounting(Banka.frmDRListAccounting.TypSeznamu.Pohledavky)
                    End If


                Case "UCTO_INVENTARIZACE" 'inventarizacni zapisy

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub

                    ' Now.Year is read from the local clock at call time, so the form receives the
                    ' current calendar year. The second argument is a fixed string. There is no
                    ' reuse check: each call opens another window.
                    Dim F As New AddInventarizace(Now.Year, "000000")

                    ' Show(Me) makes it a modeless window owned by MainForm. Result stays
                    ' untouched.
                    F.Show(Me)

                Case "UCTO_KONTROLADOKLADU" 'kontrola účtování

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' Document checking is under right 118 with the plain reuse test.
                    Dim F As Type = GetType(FrmKontrolaUctovani)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmKontrolaUctovani
                    End If

                Case "UCTO_NASTROJE"
                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    Dim F As Type = GetType(frmNastroje)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmNastroje
                    End If

                Case "DPH_PREHLED_PLNENI" 'přehled pro 707 - komu a za jaký úkon bylo plněno

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' The VAT supply overview is under right 118.
                    Dim F As Type = GetType(FrmPrehledPlneniDPH)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New FrmPrehledPlneniDPH
                    End If

                Case "KONTROLNI_HLASENI" 'kontrolní hlášení

                    If AccessRightManager.OveritOpravneni(118) = False Then Exit Sub
                    ' The control statement is the last key under right 118.
                    Dim F As Type = GetType(frmKontrolniHlaseni)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmKontrolniHlaseni
                    End If

                Case "ESHOP_INFO" 'Webshop info

                    ' Right 62 gates webshop info. Rights 144 and 145 gate the other webshop keys.
                    If AccessRightManager.OveritOpravneni(62) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Eshop.WebshopInfo)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' The check and the constructor name the same IxleZa.Eshop class.
                        Result = New IxleZa.Eshop.WebshopInfo
                    End If


                Case "ESHOP_NAVSTEVY"
                    ' Right 144 gates the visits overview.
                    If AccessRightManager.OveritOpravneni(144) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Eshop.FrmPrehledNavstev)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.FrmPrehledNavstev
                    End If

                Case "ESHOP_POPTAVKY"
                    ' Right 145 gates webshop enquiries and the four webshop keys after it.
                    If AccessRightManager.OveritOpravneni(145) = False Then Exit Sub
                    Dim F As Type = GetType(IxleZa.Eshop.FrmPrehledPoptavek)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.FrmPrehledPoptavek
                    End If

                Case "ESHOP_NASTAVENI" 'Nastaveni

                    If AccessRightManager.OveritOpravneni(145) = False Then Exit Sub
                    ' Settings shares right 145. It opens frmMarkSelection.
                    Dim F As Type = GetType(IxleZa.Eshop.frmMarkSelection)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.frmMarkSelection
                    End If
                Case "ESHOP_PageEdit"
                    If AccessRightManager.OveritOpravneni(145) = False Then Exit Sub
                    ' Page editing is under right 145.
                    Dim F As Type = GetType(IxleZa.Eshop.frmPages)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.frmPages
                    End If

                Case "ESHOP_CUSTOMLINKS"
                    If AccessRightManager.OveritOpravneni(145) = False Then Exit Sub
                    ' Custom links are under right 145.
                    Dim F As Type = GetType(IxleZa.Eshop.frmCustomLinks)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.frmCustomLinks
                    End If

                Case "ESHOP_DOWNLOADS"
                    If AccessRightManager.OveritOpravneni(145) = False Then Exit Sub
                    ' Downloads is the last key under right 145.
                    Dim F As Type = GetType(IxleZa.Eshop.frmDownloads)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Eshop.frmDownloads
                    End If

                Case "FILES_MANAGER" ' manazer souboru

                Case "IOS_MGM" 'evidence mobilnich zarizeni

                    ' Right 224 gates this key, shared with EditVyrobci and editorOE.
                    If AccessRightManager.OveritOpravneni(224) = False Then Exit Sub
                    Dim F As Type = GetType(frmIOS)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        ' The new window goes straight to AddFormInternal and not into Result, so
                        ' the caller gets nothing back on either branch.
                        AddFormInternal(New IxleZa.Sklad.frmIOS)
                    End If

                Case "TASKS" 'Tasky

                    ' Right 136 gates Core.frmTaskList. It is a different class from the
                    ' frmTasksList opened under UKOLY_SEZNAM, so they are reused separately.
                    If AccessRightManager.OveritOpravneni(136) = False Then Exit Sub
                    Dim F As Type = GetType(Core.frmTaskList)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.frmTaskList
                    End If

                Case "ARCHIVACE"

                    ' Reuse is keyed on the IxleZa.Backup full name.
                    Dim F As Type = GetType(IxleZa.Backup.frmBackUp)
                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New IxleZa.Backup.frmBackUp
                    End If

                Case "REPORTS"
                    ' The print library opens without a right check.
                    Dim F As Type = GetType(Core.FrmPrintLibrary)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.FrmPrintLibrary
                    End If

                Case "SETING"

                    ' Right 60 gates the settings window.
                    If AccessRightManager.OveritOpravneni(60) = False Then Exit Sub
                    Dim F As Type = GetType(Core.Setting.frmNastaveni)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.Setting.frmNastaveni
                    End If

                Case "KURZ_LISTEK"

                    ' Right 201 gates the exchange rate list.
                    If AccessRightManager.OveritOpravneni(201) = False Then Exit Sub

                    Dim F As New Core.FrmKurzovniListek


                    ' The window is modal and blocks here until closed. NewWindow and Result play
                    ' no part.
                    F.ShowDialog()
                    ' A form closed after ShowDialog is not disposed by WinForms, so it is
                    ' released here.
                    F.Dispose()

                Case "CISELNIKY"

                    ' Right 61 gates the code lists window.
                    If AccessRightManager.OveritOpravneni(61) = False Then Exit Sub
                    Dim F As Type = GetType(Core.Ciselniky.SeznamCiselniku)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New Core.Ciselniky.SeznamCiselniku
                    End If

                Case "TACDOC_SEARCH" '  Tecdoc Search

                    ' No right is checked for this key. NewWindow picks between the default and a
                    ' new TecDoc interface, and Result stays untouched.
                    If NewWindow = False Then
                        Ixleza.Tecdoc.TecDoc.ShowDefaultTecDocInterface()
                    Else
                        Ixleza.Tecdoc.TecDoc.ShowNewTecDocInterface()
                    End If


                Case "ImportFromOtherIS"
                    ' Import and export below have no right check and no reuse. Each call opens
                    ' another window, modeless and owned by MainForm.
                    Dim F As New IxleZa.EDI.FrmImport
                    F.Show(Me)
                Case "ExportToOtherIS"
                    ' The export window behaves like the import window above.
                    Dim F As New IxleZa.EDI.FrmExport
                    F.Show(Me)
                Case "ChangeLog"


                    ' The change log is shown with MainForm passed in. Result stays untouched.
                    Core.NETCore.ChangeLog.UI.ShowChangeLog(Me)

                Case "UKOLY_SEZNAM" 'prehled nového modulu pro úkoly

                    ' The task list opens with no right check.
                    Dim F As Type = GetType(frmTasksList)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmTasksList
                    End If


                Case "UKOLY_KALENDAR" 'kalendarova podoba

                    ' The calendar view also has no right check, and it is reused by frmCalendar's
                    ' full name.
                    Dim F As Type = GetType(frmCalendar)

                    If Not NewWindow And ExistsForm(F.FullName) Then
                        DirectCast(GetFormByTypeID(F.FullName), Control).BringToFront()
                    Else
                        Result = New frmCalendar
                    End If


            End Select

        Catch ex As Exception
            ' HandleErr receives the exception and this method's MethodBase, taken by reflection.
            ' The exception is not rethrown, so the caller returns normally with Result holding
            ' whatever it had before the failing step.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
