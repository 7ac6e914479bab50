Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports IxleZa._7.Client

''' <summary>
''' 020's start behind the licence check (StartFixture): IxlezaAppFramework's MapClasses hands each
''' part's class to its Core holder; the main window (MainForm, MainFormV9 for StandardV9 users)
''' opens the menu keys of shared/jobs.md through RunModule/RunModuleInternal as its menu does, and
''' its tool handler closes windows and switches the terminal mode (OpenInExternalWindows is left
''' out: Mono's MDI fails to take a child out of its parent).
''' </summary>
<Collection("Start")>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Before As Core.NETCore.UserInterface.IMainForm = Core.NETCore.UserInterface.MainForm.GetNew

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.en
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' Shown as the start shows it, so that its children become active.
        MainWindow.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' The welcome window that the start opened stays, as the CloseAll tool leaves it.
        For Each f In Opened()
            f.Close()
        Next
        Core.NETCore.UserInterface.MainForm.SetNew(Before)
    End Sub

    <Fact>
    Public Sub MapClassesHandsEachPartsClassToItsCoreHolder()
        Core.NETCore.Partneri.Partner.SetNew(Nothing)
        Core.NETCore.Logistics.Logistics.SetNew(Nothing)
        Dim App As New IxlezaApplicationFramework.IxlezaAppFramework
        Dim T = GetType(IxlezaApplicationFramework.IxlezaAppFramework)
        T.GetField("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(App, MainWindow)
        T.GetMethod("MapClasses", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(App, Nothing)

        Assert.Same(MainWindow, Core.NETCore.UserInterface.MainForm.GetNew)
        Assert.Same(MainWindow, Core.NETCore.UserInterface.FormManager.MainForm)
        Assert.IsType(Of Ixleza.Partneri.PCLInterface_Partneri)(Core.NETCore.Partneri.Partner.GetNew)
        Assert.IsType(Of IxleZa.Statistiky.PCL)(Core.NETCore.BI.IUI.IFC)
        ' The last one: one Try wraps them all, so a failing holder before it leaves it empty.
        Assert.IsType(Of Ixleza._7.Logistics.PCL)(Core.NETCore.Logistics.Logistics.GetNew)
    End Sub

    ''' <summary>One key of each group of shared/jobs.md, opened as the menu opens it.</summary>
    <Theory>
    <InlineData("KONTAKTY_SEZNAM_ALL", "Ixleza.Partneri.frmPartneri")>
    <InlineData("SKLAD_KARTY", "IxleZa.Sklad.frmList_Skupiny")>
    <InlineData("VYDANE_DOKL_SEZNAM", "IxleZa.Vydej.Seznam_Doklady")>
    <InlineData("BANK_VYPIS", "IxleZa.Banka.FrmSeznamVypisu")>
    <InlineData("ZAMESTNANCI", "IxleZa.Personalistika.frmZamestnanci")>
    <InlineData("CISELNIKY", "Core.Ciselniky.SeznamCiselniku")>
    <InlineData("UNIPARTS", "IxleZa.Produkty.frmUniPartsCatalog")>
    <InlineData("CENOVE_AKCE", "IxleZa.Produkty.FrmCenoveAkce")>
    <InlineData("ADVCOMP", "IxleZa.Produkty.frmAdvancedComparator")>
    <InlineData("PRIJEMKY", "IxleZa.Prijem.frmList_Prijemky")>
    <InlineData("OBJED_DODAV", "IxleZa.Objednavky.frmList_ObjednavkyVydane")>
    <InlineData("PriceMgm", "IxleZa.Ceny.frmPriceManager")>
    <InlineData("SKLAD_UMISTENI", "IxleZa.Sklad.Sprava.frmSpravceUmisteni")>
    <InlineData("PRIJMOVE_DOKLADY", "IxleZa.Pokladna.FrmSeznam_PrijmoveDoklady")>
    <InlineData("SMLOUVY_SEZNAM", "IxleZa.Smlouvy.FrmSeznamSmluv")>
    <InlineData("CROSS_FIND", "IxleZa.Cross.FrmCross")>
    <InlineData("PREVODY_ZBOZI", "IxleZa.Prevod.frmList_Prevody")>
    Public Sub MenuKeyOpensItsWindowInTheMainWindow(Key As String, FormType As String)
        MainWindow.RunModule(Key)
        Assert.Contains(MainWindow.MdiChildren, Function(f) f.GetType.FullName = FormType)
    End Sub

    <Fact>
    Public Sub OpenWindowIsReusedUnlessANewOneIsAsked()
        MainWindow.RunModule("CISELNIKY")
        MainWindow.RunModule("CISELNIKY")
        Assert.Single(Children("Core.Ciselniky.SeznamCiselniku"))
        MainWindow.RunModule("CISELNIKY", True)
        Dim Both = Children("Core.Ciselniky.SeznamCiselniku")
        Assert.Equal(2, Both.Count)
        Assert.EndsWith(" [1]", Both(1).Text)
        ' The accounting receivables list is not the payables list that is open: it opens beside it.
        MainWindow.RunModule("ZAVAZKY_SEZNAM_UCETNI")
        MainWindow.RunModule("POHLEDAVKY_SEZNAM_UCETNI")
        MainWindow.RunModule("POHLEDAVKY_SEZNAM_UCETNI")
        Assert.Equal({IxleZa.Banka.frmDRListAccounting.TypSeznamu.Zavazky, IxleZa.Banka.frmDRListAccounting.TypSeznamu.Pohledavky},
                     Children("IxleZa.Banka.frmDRListAccounting").Select(Function(f) CType(f, IxleZa.Banka.frmDRListAccounting).Typ).ToArray)
    End Sub

    <Fact>
    Public Sub MainFormV9OpensItsOwnKeys()
        Using V9 As New MainFormV9
            Core.NETCore.UserInterface.MainForm.SetNew(V9)
            V9.RunModule("MAIN_SCHEDULER")
            Assert.Contains(V9.MdiChildren, Function(f) TypeOf f Is Ixleza._7.Project.frmTasksList)
            For Each f In V9.MdiChildren
                f.Close()
            Next
        End Using
    End Sub

#Region "Tools"
    <Fact>
    Public Sub CloseToolsCloseTheCurrentTheOtherOrAllWindows()
        MainWindow.RunModule("CISELNIKY")
        MainWindow.RunModule("BANK_VYPIS")
        MainWindow.RunModule("ZAMESTNANCI")
        Activate("IxleZa.Banka.FrmSeznamVypisu")
        ClickTool("CloseOther")
        Assert.Equal({"IxleZa.Banka.FrmSeznamVypisu"}, Opened.Select(Function(f) f.GetType.FullName))
        ClickTool("CloseCurrent")
        Assert.Empty(Opened)
        MainWindow.RunModule("CISELNIKY")
        MainWindow.RunModule("BANK_VYPIS")
        ClickTool("CloseAll")
        Assert.Empty(Opened)
        ' The welcome window that the start opened is never closed by these tools.
        Assert.Single(Children("IxleZa._7.Client.frmWelcome"))
    End Sub

    <Fact>
    Public Sub TerminalToolsSwitchTheBorderAndAreKeptForTheUser()
        ClickTool("TerminalOn")
        Assert.Equal(FormBorderStyle.None, MainWindow.FormBorderStyle)
        Assert.True(Core.Settings.User.UserInterface.TerminalModeON(1))
        ClickTool("TerminalOFF")
        Assert.Equal(FormBorderStyle.Sizable, MainWindow.FormBorderStyle)
        Assert.False(Core.Settings.User.UserInterface.TerminalModeON(1))
    End Sub

    <Fact>
    Public Sub MinimizeAfterMaximizingTwiceShowsTheMenuAgain()
        Dim Menu = Find(Of Control)(MainWindow, "MainFormMenu1")
        If Not Menu.Visible Then Find(Of Infragistics.Win.Misc.UltraButton)(Find(Of Control)(MainWindow, "MainFormMenuPanel1"), "UltraButton3").PerformClick()
        Assert.True(Menu.Visible)
        Find(Of Ixleza.Controls.IStandardButton)(MainWindow, "btnMaxWokplace").PerformClick()
        Find(Of Ixleza.Controls.IStandardButton)(MainWindow, "btnMaxWokplace").PerformClick()
        Find(Of Ixleza.Controls.IStandardButton)(MainWindow, "btnMinimizeWokplace").PerformClick()
        Assert.True(Menu.Visible)
        Assert.True(Core.NETCore.Users.PersonalSettings.Setting.InterfaceMenuVisible)
    End Sub

    ''' <summary>The tool's click as the toolbar raises it (the stand-in's ToolClick).</summary>
    Friend Shared Sub ClickTool(Key As String)
        Dim Bar = CType(GetType(MainForm).GetProperty("toolbarNavigation", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(MainWindow), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Tool As Infragistics.Win.UltraWinToolbars.ToolBase = If(Bar.Tools.Exists(Key), Bar.Tools(Key), New Infragistics.Win.UltraWinToolbars.ButtonTool(Key))
        Bar.GetType.GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Tool})
        Application.DoEvents()
    End Sub
#End Region

    Private Shared Function Children(FormType As String) As List(Of Form)
        Return MainWindow.MdiChildren.Where(Function(f) f.GetType.FullName = FormType).ToList
    End Function

    ''' <summary>The windows opened in the main window, the start's welcome window aside.</summary>
    Private Shared Function Opened() As List(Of Form)
        Return MainWindow.MdiChildren.Where(Function(f) f.Name <> "frmWelcome").ToList
    End Function

    Private Shared Sub Activate(FormType As String)
        Children(FormType).First.Activate()
        Application.DoEvents()
    End Sub
End Class
