' Routes a module key chosen in the main MDI window to the screen it opens. When an instance is
' already registered and no new window is asked for, the existing one is brought up through
' ShowModule and the method stops. Otherwise the trimmed key runs through two Select Case blocks:
' the first covers the MAIN_* home, dashboard, scheduler, calendar and messages screens, and the
' second covers the rest. Many branches first check a numeric access right with
' AccessRightManager.OveritOpravneni and leave without opening anything when it is refused. A
' branch that opens a form then creates it, sets its ModuleKey and ModuleIndex, and passes it to
' ChildManager. Any exception raised along the way goes to ErrorHandler.HandleErr and does not
' reach the caller.
Imports Core.NETCore.UI
Imports Ixleza.Controls

Partial Public Class MainFormV9
    Inherits IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

#Region "Run Module"
    ''' <summary>
    ''' The caller's InstanceIndex is returned only when an existing instance is reused. Every other
    ''' path returns Integer's default of 0: a refused right, an unmatched key, a form that opened
    ''' normally, and a caught exception. A result of 0 therefore does not separate "opened" from
    ''' "refused" or "unknown key". Key is trimmed only for the two Select Case comparisons. The
    ''' untrimmed value is what goes to ActiveModules, ShowModule and each form's ModuleKey.
    ''' </summary>
    Private Function RunModule(ByVal Key As String, ByVal NewWindow As Boolean, ByVal InstanceIndex As Integer) As Integer
        ' The Try covers the ActiveModules lookup, the rights checks, form construction and the
        ' hand-off to ChildManager. A failure in any of these ends in the single Catch at the
        ' bottom.
        Try
            Dim index As Integer
            ' Whatever ActiveModules gives for the untrimmed key decides the route. Only a value
            ' above 0 allows reuse; 0 or a negative value always leads on to creating a new form.
            index = ActiveModules(Key)

            ' VB applies "=" before "Not", so this reads as "index > 0 and NewWindow is False".
            ' And, unlike AndAlso, evaluates both sides, which changes nothing here because both
            ' sides only read locals. Example: index 2 with NewWindow False reuses the instance.
            ' Index 2 with NewWindow True, or index 0 with either flag, goes on to create a form.
            If index > 0 And Not NewWindow = True Then
                ' ShowModule gets the InstanceIndex the caller passed, not the index just looked
                ' up, so the caller decides which instance to bring forward.
                ShowModule(Key, InstanceIndex)
                ' Returning here skips both Select blocks, so no rights check runs on this path. A
                ' key that was opened before is shown again without OveritOpravneni being
                ' consulted.
                Return InstanceIndex
            Else
                ' From here on the caller's InstanceIndex is discarded and replaced by the
                ' looked-up value. Example: NewWindow True with ActiveModules giving 2 stamps the
                ' new form with ModuleIndex 2. A key with no entry above 0 stamps it with whatever
                ' value came back, such as 0.
                InstanceIndex = index
            End If

            ' The first Select handles only the MAIN_* keys and SELL_MANAGER. There is no Exit
            ' after it, so control always continues into the second Select. Because no key appears
            ' in both blocks, at most one branch acts for a given key.
            Select Case Trim(Key)
                Case "MAIN_HOME_PAGE"
                    ' The panel button is marked selected before DoEvents, so the pending repaint
                    ' can show the new state before the form is built.
                    ImdiFormMainPanel1.SelectedHome = ButtonSelectionStates.Selected
                    ' DoEvents processes the queued window messages at this point. Other queued
                    ' input, such as another click in the main window, can therefore run before
                    ' this method continues, so RunModule may be re-entered here.
                    Application.DoEvents()
                    Dim frmNewPage As New frmWelcome
                    ' Exclusive is set to AtThisForm only in the MAIN_* branches. Forms opened
                    ' from the second Select keep whatever Exclusive value their own construction
                    ' gives them.
                    frmNewPage.Exclusive = IForm.ExclusivityLevel.AtThisForm
                    frmNewPage.ModuleKey = Key
                    frmNewPage.ModuleIndex = InstanceIndex
                    ' ModuleKey and ModuleIndex are assigned before the hand-off, so the form
                    ' already carries its key and index when ChildManager receives it.
                    ChildManager.ShowFormInMDI(frmNewPage)
                Case "MAIN_DASHBOARD"
                    ' Same sequence as the home page: select the panel button, pump messages, then
                    ' build the form and mark it exclusive before showing it in the MDI area.
                    ImdiFormMainPanel1.SelectedDashboard = ButtonSelectionStates.Selected
                    Application.DoEvents()
                    Dim frmNewDashboard As New Dashboard.Dashboard
                    frmNewDashboard.Exclusive = IForm.ExclusivityLevel.AtThisForm
                    frmNewDashboard.ModuleKey = Key
                    frmNewDashboard.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(frmNewDashboard)
                Case "MAIN_SCHEDULER"
                    ' The scheduler button state is set before the task list form is created,
                    ' following the same order as the other panel-driven MAIN_* keys.
                    ImdiFormMainPanel1.SelectedScheduler = ButtonSelectionStates.Selected
                    Application.DoEvents()
                    Dim frmTasks As New Project.frmTasksList
                    frmTasks.Exclusive = IForm.ExclusivityLevel.AtThisForm
                    frmTasks.ModuleKey = Key
                    frmTasks.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(frmTasks)
                Case "MAIN_CALENDAR"
                    ' Unlike its neighbours, the calendar branch changes no panel button and skips
                    ' DoEvents. Its variable reuses the name frmTasks, which is legal because each
                    ' Case body is its own scope.
                    Dim frmTasks As New Project.frmCalendar
                    frmTasks.Exclusive = IForm.ExclusivityLevel.AtThisForm
                    frmTasks.ModuleKey = Key
                    frmTasks.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(frmTasks)
                Case "MAIN_MESSAGES"
                    ' The messages button is selected and the message queue pumped before the
                    ' communication centre form is constructed and shown.
                    ImdiFormMainPanel1.SelectedMessages = ButtonSelectionStates.Selected
                    Application.DoEvents()
                    Dim frmMessages As New Comunicator.frmCommCenter
                    frmMessages.Exclusive = IForm.ExclusivityLevel.AtThisForm
                    frmMessages.ModuleKey = Key
                    frmMessages.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(frmMessages)

                Case "SELL_MANAGER"
            End Select
            ' The key is trimmed again for the second block. A padded key such as " USERS " still
            ' matches "USERS" here, while the padded form is what gets stored in ModuleKey.
            Select Case Trim(Key)
                Case "MANAGER_1"
                    ' A refused right leaves through Exit Function, returning 0 before either
                    ' interface call is made.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(2) Then Exit Function
                    ' This branch and TACDOC_SEARCH use NewWindow to choose between the default
                    ' and a new interface instead of creating a child form. No ModuleKey or
                    ' ModuleIndex is applied, so the InstanceIndex worked out above goes unused.
                    If Not NewWindow Then
                        Core.NETCore.Manager.Manager.GetInterface().ShowDefaultInterface()
                    Else
                        Core.NETCore.Manager.Manager.GetInterface().ShowNewInterface()
                    End If
                Case "UNIPARTS"
                    ' No rights check guards the parts catalogue; any user reaching this key gets
                    ' the form.
                    Dim NewForm As New Produkty.frmUniPartsCatalog
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "OBCHPODMINKY_"
                    ' Opened without a rights check and, like every form in the second Select,
                    ' without touching Exclusive.
                    Dim NewForm As New Core.FrmObchodniPodminkyHtml
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "FSMERNICE_"
                    ' No OveritOpravneni call precedes this form, so access depends only on the
                    ' caller offering the key.
                    Dim ffrmSmernice As New Smernice.FrmSmernice
                    ffrmSmernice.ModuleKey = Key
                    ffrmSmernice.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(ffrmSmernice)
                    '---------------------------------------------------------------------------
                Case "HR_VYKAZY"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(198) Then Exit Function
                    '_________________________________________________________________________
                Case "DODACIPODMINKY"
                    ' Delivery terms open without a rights check. The variable name Formular is
                    ' reused by the next branch, which is allowed because each Case body has its
                    ' own scope.
                    Dim Formular As New Core.FrmDodaciPodminky
                    Formular.ModuleKey = Key
                    Formular.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(Formular)

                Case "REKLAMACNIRAD"
                    ' Same pattern as DODACIPODMINKY: no rights check, then key, index and the MDI
                    ' hand-off.
                    Dim Formular As New Core.FrmReklamacniRad
                    Formular.ModuleKey = Key
                    Formular.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(Formular)
                    '_________________________________________________________________________
                Case "KONTAKTY_SEZNAM_ALL"
                    ' Right 69 gates the full partner list. When it is refused, nothing below runs
                    ' and the method returns 0.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(69) Then Exit Function
                    '_________________________________________________________________________
                    Dim NewForm As New Ixleza.Partneri.frmPartneri
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                    '----------------------------------------------------------------------------
                Case "KONTAKTY_LICENCE"
                    ' The licence manager is one of the Partneri forms opened without a rights
                    ' check.
                    Dim NewForm As New Ixleza.Partneri.frmLicenceManager
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "PREHLED_BONUSY"
                    ' Right 486 is checked before the bonus points list is created, so a refusal
                    ' never constructs the form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(486) Then Exit Function
                    Dim NewForm As New Ixleza.Partneri.frmBonusPointsFullList
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "KONTAKTY_CRM"
                    ' Right 333 gates the CRM list. The call-record branch that follows checks
                    ' 334, so the two are granted separately.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(333) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New Ixleza.Partneri.SeznamCRMJednani
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "KONTAKTY_HOVORY"
                    ' The call-record form's namespace is written in lower case; VB resolves
                    ' namespace names without regard to case.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(334) Then Exit Function
                    '_________________________________________________________________________
                    Dim NewForm As New ixleza.callrecords.frmCallRecords
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '---------------------------------------------------------------------------
                Case "MZDY_NAVRH"
                    ' Right 339 guards both MZDY_NAVRH and MZDY_PLAN. Changing what this right
                    ' grants affects both keys.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(339) Then Exit Function
                    Dim NewForm As New Ixleza.Mzdy.frmNavrhMezd
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "MZDY_PLAN"
                    ' Shares right 339 with MZDY_NAVRH, but hands its form over differently, as
                    ' the next lines show.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(339) Then Exit Function
                    Dim NewForm As New Ixleza.Mzdy.frmNastaveniPlanu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ' ShowForm is used here instead of ShowFormInMDI. It is one of six keys that
                    ' do so: MZDY_PLAN, USER_ROLE, UCTO_INVENTARIZACE, KURZ_LISTEK,
                    ' ImportFromOtherIS and ExportToOtherIS.
                    ChildManager.ShowForm(NewForm)
                Case "MZDY_HODNOTY"
                    ' Right 340 gates the evaluation form; each of the neighbouring MZDY keys
                    ' checks its own number.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(340) Then Exit Function
                    Dim NewForm As New Ixleza.Mzdy.frmHodnoceni
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "MZDY_ODMENYPOKUTY"
                    ' Right 341 is checked; a refusal returns 0 without creating the rewards and
                    ' penalties form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(341) Then Exit Function
                    Dim NewForm As New Ixleza.Mzdy.frmOdmenyPokuty
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "MZDY_PRIPLATKYSRAZKY"
                    ' Right 342 gates the surcharges and deductions form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(342) Then Exit Function
                    Dim NewForm As New Ixleza.Mzdy.frmPriplatkySrazky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "DOCHAZKA_PREHLED"
                    ' Both attendance overviews, this one and DOCHAZKA_PREHLEDHROMADNY, open
                    ' without any rights check.
                    Dim NewForm As New Ixleza.Dochazka.FrmDochazkaPrehledDleZamestnance
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "DOCHAZKA_PREHLEDHROMADNY"
                    ' The bulk attendance overview follows the same unchecked pattern as the
                    ' per-employee one above it.
                    Dim NewForm As New Ixleza.Dochazka.FrmDochazkaPrehledHromadny
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ZAMESTNANCI"
                    ' Right 64 gates the employee list. The contact overview under
                    ' ZAMESTNANCI_KONTAKTY has no check, so the two can differ in who may open
                    ' them.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(64) Then Exit Function
                    Dim NewForm As New IxleZa.Personalistika.frmZamestnanci
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ZAMESTNANCI_KONTAKTY"
                    ' Opened with no rights check, unlike the ZAMESTNANCI branch above.
                    Dim NewForm As New IxleZa.Personalistika.frmZamestnanciPrehled
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ORGANIZ_SRUKTURA"
                    ' Right 211 is checked before the company structure form is built.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(211) Then Exit Function
                    Dim NewForm As New IxleZa.Personalistika.FrmStrukturaFirmy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UZIVATELE_PRISTUPY"
                    ' Right 141 gates the access overview form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(141) Then Exit Function
                    Dim NewForm As New IxleZa.Uzivatele.Uzivatele.FrmPrehledPristupu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "USERS"
                    ' Right 322 gates the user list, and USERS_GROUPS below uses 323, so users and
                    ' groups are granted separately.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(322) Then Exit Function
                    Dim NewForm As New Core.NETCore.Users.GUI.frmUsersList
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "USERS_GROUPS"
                    ' Right 323 is checked; refusal exits with 0.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(323) Then Exit Function
                    Dim NewForm As New Core.NETCore.Users.GUI.frmUserGroups
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "USER_ROLE"
                    ' The right number here has six digits, unlike the short numbers elsewhere in
                    ' this method; it is passed to OveritOpravneni exactly as written.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(201113) Then Exit Function
                    Dim NewForm As New Core.frmUzivateleRole
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ' The role form is handed to ShowForm rather than ShowFormInMDI.
                    ChildManager.ShowForm(NewForm)
                    '_______________________________________________________________________
                    '_______________________________________________________________________
                Case "CROSS_FIND"
                    ' Right 89 gates cross search; CROSS_HLEDANIVLS below uses 90.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(89) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Cross.FrmCross
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "CROSS_HLEDANIVLS"
                    ' Right 90 gates the property search form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(90) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Cross.FrmHledaniVlastnosti
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "EditVyrobci"
                    ' Right 224 is shared by EditVyrobci, editorOE and IOS_MGM. These mixed-case
                    ' keys only match when the key is written as in the Case label.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(224) Then Exit Function

                    Dim NewForm As New IxleZa.Cross.Editor_Vyrobci
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "editorOE"
                    ' Same right 224 as the manufacturer editor, checked again because each Case
                    ' body runs on its own.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(224) Then Exit Function

                    Dim NewForm As New IxleZa.Cross.frmEditorOE
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "PriceMgm"
                    ' Right 227 gates PriceMgm, cenpreh and SKLAD_PRIORITA_DODAV alike.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(227) Then Exit Function

                    Dim NewForm As New IxleZa.Ceny.frmPriceManager
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "cenpreh"
                    ' The price comparison form shares right 227 with the price manager.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(227) Then Exit Function

                    Dim NewForm As New IxleZa.Ceny.frmStat_Rozdily_NC_SC
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_PRIORITA_DODAV"
                    ' Although listed under a stock key, this branch opens a Partneri form and
                    ' uses the price-related right 227.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(227) Then Exit Function

                    Dim NewForm As New Ixleza.Partneri.FrmNastaveniPriorityDodavatele
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "CENOVE_AKCE"
                    ' Right 228 gates the price promotions form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(228) Then Exit Function
                    Dim NewForm As New IxleZa.Produkty.FrmCenoveAkce
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_SEZNAM_CISEL"
                    ' Right 27 guards SKLAD_SEZNAM_CISEL, ADVCOMP and SKLAD_STRUKTURA. This branch
                    ' alone passes False to its form's constructor; the meaning of that flag lives
                    ' in the form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(27) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Produkty.frmList_Skupiny(False)
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_SEZNAM_PODCISEL"
                    ' Right 328 gates the product list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(328) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Produkty.frmList_Produkty
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ADVCOMP"
                    ' Shares right 27 with the other two product-structure keys.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(27) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Produkty.frmAdvancedComparator
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_STRUKTURA"
                    ' Third key under right 27; all three open different Produkty forms.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(27) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Produkty.frmStruktura
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_KARTY"
                    ' Right 26 is checked. The form here is the Sklad frmList_Skupiny, a different
                    ' class from the Produkty one of the same name under SKLAD_SEZNAM_CISEL, and
                    ' it takes no argument.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(26) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Sklad.frmList_Skupiny
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "WHSSTUDIO"
                    ' Right 366 gates the warehouse wizard.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(366) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Sklad.WHSWizard
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "SKLAD_ZALOHY"
                    ' Right 202 is checked before the deposits form is built.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(202) Then Exit Function
                    Dim NewForm As New IxleZa.ASTZalohy.FrmASTZalohy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '_________________________________________________________________________
                Case "SKLAD_PODKARTY"
                    ' Right 137 gates the stock card list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(137) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Sklad.frmList_Karty
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_UMISTENI"
                    ' Right 353 gates the location manager.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(353) Then Exit Function
                    Dim NewForm As New IxleZa.Sklad.Sprava.frmSpravceUmisteni
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "PRIJEMKY"
                    ' Right 103 gates the receipt list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(103) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Prijem.frmList_Prijemky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "EXPEDICE"
                    ' Right 273 gates dispatch preparation; VYDEJKY below checks its own right
                    ' 360.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(273) Then Exit Function

                    Dim NewForm As New IxleZa.Sklad.PripravaVydeje
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "VYDEJKY"
                    ' Right 360 is checked; refusal exits with 0.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(360) Then Exit Function

                    Dim NewForm As New IxleZa.Vydej.frmVydejky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "STR_SORTIMENT"
                    ' Right 108 gates the stock structure form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(108) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Core.FrmStrukturaSkladu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '_______________________________________________________________________
                Case "SERCISLA_EVIDENCE"
                    '_______________________________________________________________________
                Case "PREVODY_ZBOZI"
                    ' Right 29 gates the goods transfer list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(29) Then Exit Function
                    '_________________________________________________________________________
                    Dim NewForm As New IxleZa.Prevod.frmList_Prevody
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SKLAD_HODNOTA"
                    ' SKLAD_HODNOTA and PREHLED_HOD_SKLADU open the same FrmHodnotaSkladu class
                    ' but check different rights, 121 here and 143 there. The two opened forms
                    ' differ only in ModuleKey.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(121) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Statistiky.FrmHodnotaSkladu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "NAZVOSLOVI"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(125) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Core.Editor_Nazvoslovi
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "INVENTURA"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(28) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Inventura.FrmList_Inventury
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PREHLED_HOD_SKLADU"
                    ' Right 143 is shared by five keys: PREHLED_HOD_SKLADU, BI_REPORT,
                    ' INVENTARIZACE, LOGIS_RouteLoad and LOGIS_RoutePlan.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(143) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Statistiky.FrmHodnotaSkladu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "BI_REPORT"
                    ' Same right 143 as the stock value overview above.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(143) Then Exit Function
                    Dim NewForm As New Core.frmBIReport
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '_______________________________________________________________________
                Case "INVENTARIZACE"
                    ' Right 143 again, this time for the stock card inventory form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(143) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Statistiky.frmSkladKartyInventarizace
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PREHLED_VYROBY"
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Prevod.FLVyroba
                    ' The production overview is created without any rights check.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "LOGIS_RouteLoad"
                    ' Both logistics keys reuse right 143.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(143) Then Exit Function

                    Dim NewForm As New Logistics.frmRouteLoadPreview
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "LOGIS_RoutePlan"
                    ' Right 143 also gates the route plan, so granting it opens both logistics
                    ' screens.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(143) Then Exit Function

                    Dim NewForm As New Logistics.frmRoutePlan
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "BANK_VYPIS"
                    ' Right 93 gates bank statements; BANKA_SU below uses 153.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(93) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New Banka.FrmSeznamVypisu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "BANKA_SU"
                    ' Right 153 gates account balances.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(153) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Statistiky.FrmStavyUctu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJMOVE_DOKLADY"
                    ' Right 114 gates receipts; expense documents below use 115.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(114) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Pokladna.FrmSeznam_PrijmoveDoklady
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "VYDAJOVE_DOKLADY"
                    ' Right 115 is checked; refusal exits with 0.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(115) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Pokladna.FrmSeznam_VydajoveDoklady
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UHRADY"
                    ' Right 116 gates the payment list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(116) Then Exit Function
                    '__________________________________________________________________________
                    Dim NewForm As New Core.FrmSeznamUhrad
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "BANK_PRIKAZY"
                    ' Right 128 gates payment orders.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(128) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.SeznamPrikazu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POKLADNY_PREHLED"
                    ' POKLADNY_PREHLED and POKLADNY_KNIHA both use right 120 but open different
                    ' forms.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(120) Then Exit Function
                    '_________________________________________________________________________
                    Dim NewForm As New IxleZa.Statistiky.FrmPrehledPokladen
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POKLADNY_KNIHA"
                    ' Second key under right 120.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(120) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Pokladna.FrmPokladniKniha
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "VYDANE_DOKL_SEZNAM"
                    ' Right 94 gates the issued documents list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(94) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Vydej.Seznam_Doklady
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJATE_DOKL_SEZNAM"
                    ' Right 85 gates received documents; the error list below uses 200.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(85) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Prijem.FrmPrijateDoklady
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJATE_DOKL_CHYBY"
                    ' Right 200 is checked before the error list is built.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(200) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Prijem.FrmChyby
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJATE_ZALOHY_SEZNAM"
                    ' Right 199 gates the advance invoice list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(199) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Prijem.frmList_ZalohoveFaktury
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJATE_OBCHPRIPADY"
                    ' Right 95 gates the business case list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(95) Then Exit Function
                    Dim NewForm As New ObchodniPripady.FrmSeznamPripadu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIJ_DOD_LIST"
                    ' Right 102 gates received delivery notes.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(102) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Prijem.Seznam_PrijateDodaciListy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SPRAVCE_FAKTURACE"
                    '-------------------------
                    Dim NewForm As New IxleZa.Vydej.FrmFakturace_Automaticka
                    ' The automatic invoicing manager opens with no rights check.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ZAPOC_SEZNAM"
                    ' Right 96 gates the offset list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(96) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New Zapocty.FrmSeznamZapoctu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "SMLOUVY_SEZNAM"
                    ' Right 124 gates contracts.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(124) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New Smlouvy.FrmSeznamSmluv
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "FACTOR_SEZNAM"
                    ' Right 134 gates factoring.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(134) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New Factoring.FrmSeznamFactoring
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "OST_DOKLADY"
                    ' Right 151 gates internal documents.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(151) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.InterniDoklady.FrmList_InterniDoklady
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POPTAVKY_ODBERATEL"
                    Dim NewForm As New IxleZa.Poptavky.Odberatele.FrmPoptavky
                    ' The four enquiry and offer keys open without rights checks. Customer and
                    ' supplier variants share class names and are told apart only by the
                    ' Odberatele or Dodavatele namespace.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "NABIDKY_ODBERATEL"
                    Dim NewForm As New IxleZa.Nabidky.Odberatele.FrmNabidky
                    ' Customer offers, opened unchecked.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POPTAVKY_DODAVATEL"
                    Dim NewForm As New IxleZa.Poptavky.Dodavatele.FrmPoptavky
                    ' Supplier enquiries, same class name as the customer variant but from the
                    ' Dodavatele namespace.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "NABIDKY_DODAVATEL"
                    Dim NewForm As New IxleZa.Nabidky.Dodavatele.FrmNabidky
                    ' Supplier offers, opened unchecked.
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "OBJED_DODAV"
                    ' Right 104 gates OBJED_DODAV, orderwizard and orderwizardcustomers alike.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(104) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Objednavky.frmList_ObjednavkyVydane
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "orderwizard"
                    ' Second key under right 104.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(104) Then Exit Function
                    ' Declared without As, so the variable's type comes from the New expression
                    ' under type inference.
                    Dim NewForm = New Objednavky.frmOrderManagerStock
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "orderwizardcustomers"
                    ' Third key under right 104, opening the customer-side order manager.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(104) Then Exit Function
                    Dim NewForm = New Objednavky.frmOrderManagerCustomers
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "OBJED_NAVRH"
                    ' Right 197 gates order proposals.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(197) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Objednavky.FrmNavrhySeznam
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "OBJED_ODBER"
                    ' Right 105 gates received orders.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(105) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Objednavky.frmList_ObjednavkyPrijate
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "OBJEDNAVKY_REALIZACE"
                    ' Right 391 gates order fulfilment.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(391) Then Exit Function
                    Dim NewForm As New IxleZa.Objednavky.FrmVydejObjednavek
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "OBJEDNAVKY_REALIZACE_ZAKAZNICI"

                Case "NEPLATICI"
                    ' Right 97 gates the debtor list; the package list below uses 98.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(97) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Pohledavky.FrmSeznamNeplaticu
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "NEPLATIC_BALIKY"
                    ' Right 98 is checked; refusal exits with 0.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(98) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Pohledavky.FrmSeznamPohledavek
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "ZAVAZKY_SEZNAM_PLATIT"
                    ' ZAVAZKY_SEZNAM_PLATIT and ZAVAZKY_SEZNAM share right 126 but open different
                    ' Banka forms.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(126) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.frmZavazkyPlatit
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ZAVAZKY_SEZNAM"
                    ' Second key under right 126.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(126) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.frmZavazky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POHLEDAVKY_SEZNAM"
                    ' Right 127 gates the receivables list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(127) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.frmPohledavky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "EVIDENCE_MAJETEK"
                    ' Right 107 gates the asset register; asset disposal below uses 217.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(107) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Majetek.FrmList_Majetek
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "LIKVIDACE_MAJETEK"
                    ' Right 217 is checked before the disposal list is built.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(217) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Majetek.f_Seznam_Likvidace
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "REKLAM_ODBER"
                    ' REKLAM_ODBER and REKLAM_DODAV both build Seznam_Reklamace with no argument,
                    ' checked by 109 and 110 respectively. Only the ModuleKey set afterwards
                    ' distinguishes the two forms.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(109) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Reklamace.Seznam_Reklamace
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "REKLAM_DODAV"
                    ' Same class as REKLAM_ODBER; right 110 instead of 109.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(110) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Reklamace.Seznam_Reklamace
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "VRACENKY"
                    ' Right 111 gates the returns list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(111) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Reklamace.Seznam_Vracenky
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PREHLED_ZBOZI"
                    ' Right 46 is shared by PREHLED_ZBOZI, GRAFY_OBRATY and the three ADVANCED_REP
                    ' keys.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Statistiky.Prehled
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "GRAFY_OBRATY"
                    ' Right 46 again; this branch passes True to the reporting form's constructor,
                    ' whose meaning is defined in that form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) Then Exit Function
                    '----------------------------------------------------------------------------

                    Dim NewForm As New IxleZa.AdvancedReporting.frmAdvancedReporting(True)
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ADVANCED_REP_PARTNERS"
                    ' Right 46 gates the partner comparison form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) Then Exit Function
                    '----------------------------------------------------------------------------

                    Dim NewForm As New IxleZa.Statistiky.frmAC_Partners
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ADVANCED_REP_PARTNERS_BRANDS"
                    ' Right 46; this key opens the brands-to-partners form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) Then Exit Function
                    '----------------------------------------------------------------------------

                    Dim NewForm As New IxleZa.Statistiky.frmAC_BrandsToPartners
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ADVANCED_REP_BRANDSTOPARTNER"
                    ' Right 46; this key opens the partner-brands form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) Then Exit Function
                    '----------------------------------------------------------------------------

                    Dim NewForm As New IxleZa.Statistiky.frmAC_PartnerBrands
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "NAKLISTY"
                    ' Right 113 gates the freight document list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(113) Then Exit Function
                    Dim NewForm As New IxleZa.Doprava.frmList_NakladoveListy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UCTO_OSNOVA"
                    ' Right 118 gates fifteen accounting keys, from UCTO_OSNOVA through
                    ' KontrolniHlaseni, so one grant opens or blocks them all.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "UCTO_DENIK"
                    ' Right 118; opens the accounting journal.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.FrmDenikUcetnichOperaci
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "UCTO_DENIK_SUMY"
                    ' Right 118; opens the journal totals form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.FrmDenikUcetnichOperaci_sumy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "UCTO_HLAVNIKNIHA"
                    ' Right 118; opens the general ledger.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.FrmHlavniUcetniKniha
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "UCTO_VYKAZY"
                    ' Right 118; opens the reports form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.FrmVykazy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "Intrastat"
                    ' Right 118 also covers the Intrastat key, whose mixed case must match the
                    ' label exactly.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.FLIntrastat
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "PRIRUSTKY_SKLAD"
                    ' Right 118; stock additions list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Ucto.Seznam_Sklad_Prijmy
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UBYTKY_SKLAD"
                    ' Right 118; stock reductions list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '----------------------------------------------------------------------------
                    Dim NewForm As New IxleZa.Ucto.Seznam_Sklad_Vydeje
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ZAVAZKY_SEZNAM_UCETNI"
                    ' Right 118. The accounting liabilities and receivables lists share one class,
                    ' and the TypSeznamu value passed to its constructor, Zavazky here and
                    ' Pohledavky below, selects which list is shown.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.frmDRListAccounting(IxleZa.Banka.frmDRListAccounting.TypSeznamu.Zavazky)
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "POHLEDAVKY_SEZNAM_UCETNI"
                    ' Same class as ZAVAZKY_SEZNAM_UCETNI, built with TypSeznamu.Pohledavky.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '_______________________________________________________________________
                    Dim NewForm As New IxleZa.Banka.frmDRListAccounting(IxleZa.Banka.frmDRListAccounting.TypSeznamu.Pohledavky)
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UCTO_INVENTARIZACE"
                    ' Right 118; the inventory form here is built with arguments.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function

                    ' Now.Year is read from the local clock when the branch runs, so the form
                    ' receives the current calendar year. The string argument is a fixed literal,
                    ' not derived from anything here.
                    Dim NewForm As New IxleZa.Ucto.AddInventarizace(Now.Year, "000000")
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ' Handed to ShowForm rather than ShowFormInMDI, like the other five keys
                    ' listed at MZDY_PLAN.
                    ChildManager.ShowForm(NewForm)
                Case "UCTO_KONTROLADOKLADU"
                    ' Right 118; posting check form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    '---------------------------------------------------------
                    Dim NewForm As New IxleZa.Ucto.FrmKontrolaUctovani
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "UCTO_NASTROJE"
                    ' Right 118; accounting tools form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function

                    Dim NewForm As New IxleZa.Ucto.frmNastroje
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "DPH_PREHLED_PLNENI"
                    ' Right 118; VAT overview.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function

                    Dim NewForm As New IxleZa.Ucto.FrmPrehledPlneniDPH
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "KontrolniHlaseni"
                    ' Right 118, the last of the fifteen accounting keys.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(118) Then Exit Function
                    Dim NewForm As New IxleZa.Ucto.frmKontrolniHlaseni
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_INFO"
                    ' Right 62 gates the webshop info; visits below use 144.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(62) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.WebshopInfo
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_NAVSTEVY"
                    ' Right 144 gates the visit overview.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(144) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.FrmPrehledNavstev
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_POPTAVKY"
                    ' Right 145 is shared by five e-shop keys: ESHOP_POPTAVKY, ESHOP_NASTAVENI,
                    ' ESHOP_PageEdit, ESHOP_CUSTOMLINKS and ESHOP_DOWNLOADS.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(145) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.FrmPrehledPoptavek
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_NASTAVENI"
                    ' Right 145; the settings key opens the mark selection form.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(145) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.frmMarkSelection
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_PageEdit"
                    ' Right 145; page editor, with a mixed-case key.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(145) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.frmPages
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_CUSTOMLINKS"
                    ' Right 145; custom links.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(145) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.frmCustomLinks
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ESHOP_DOWNLOADS"
                    ' Right 145; downloads, the last of the five.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(145) Then Exit Function
                    Dim NewForm As New IxleZa.Eshop.frmDownloads
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)


                Case "FILES_MANAGER"

                Case "IOS_MGM"
                    ' Right 224 is shared with EditVyrobci and editorOE.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(224) Then Exit Function
                    Dim NewForm As New IxleZa.Sklad.frmIOS
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                    '----------------------------------------------------------------------------
                Case "TASKS"
                    ' Right 136 gates the task list.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(136) Then Exit Function
                    Dim NewForm As New Core.frmTaskList
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)
                Case "ARCHIVACE"
                    ' The backup form opens with no rights check.
                    Dim NewForm As New IxleZa.Backup.frmBackUp
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "REPORTS"
                    ' The print library opens with no rights check; the variable is named FL here
                    ' and in SETING.
                    Dim FL As New Core.FrmPrintLibrary
                    FL.ModuleKey = Key
                    FL.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(FL)

                Case "SETING"
                    ' Right 60 gates settings.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(60) Then Exit Function
                    Dim FL As New Core.Setting.frmNastaveni
                    FL.ModuleKey = Key
                    FL.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(FL)
                Case "KURZ_LISTEK"
                    ' Right 201 gates the exchange rate sheet, which goes through ShowForm.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(201) Then Exit Function
                    Dim NewForm As New Core.FrmKurzovniListek
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowForm(NewForm)
                Case "CISELNIKY"
                    ' Right 61 gates the code lists.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(61) Then Exit Function
                    '_________________________________________________________________________
                    Dim NewForm As New Core.Ciselniky.SeznamCiselniku
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowFormInMDI(NewForm)

                Case "TACDOC_SEARCH"
                    ' No rights check precedes this branch. As in MANAGER_1, NewWindow chooses
                    ' between the default and a new TecDoc interface, and no ModuleKey or
                    ' ModuleIndex is set.
                    If Not NewWindow Then
                        Ixleza.Tecdoc.TecDoc.ShowDefaultTecDocInterface()
                    Else
                        Ixleza.Tecdoc.TecDoc.ShowNewTecDocInterface()
                    End If

                Case "ImportFromOtherIS"

                    ' Import and export have no rights check and both use ShowForm rather than
                    ' ShowFormInMDI.
                    Dim NewForm As New IxleZa.EDI.FrmImport
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowForm(NewForm)
                Case "ExportToOtherIS"

                    ' Export mirrors import: no rights check, ShowForm hand-off.
                    Dim NewForm As New IxleZa.EDI.FrmExport
                    NewForm.ModuleKey = Key
                    NewForm.ModuleIndex = InstanceIndex
                    ChildManager.ShowForm(NewForm)

                Case "ChangeLog"
                    ' The main form itself is passed in. No ModuleKey or ModuleIndex is involved,
                    ' and the method still returns 0 afterwards.
                    Core.NETCore.ChangeLog.UI.ShowChangeLog(Me)
            End Select
        Catch ex As Exception
            ' The exception and the current method's metadata go to the shared handler. Execution
            ' then leaves the Try, and RunModule returns 0.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function
#End Region

End Class
