' Keeps a catalog of every dashboard pane type and the current user's arranged panes, and stores
' and restores that arrangement, dashboard profiles and per-group pane keys in SQL Server tables.
' Each nested pane class only fills in its settings in its constructor and builds its control in
' InitPaneControl. CreatePaneInstance maps a stored key string to one of those classes.
' Construction sets IDUser and IDProfile, may fill Panes through LoadAllPanes, and then calls
' LoadConfiguration, which rebuilds ActivePanes from the logged-in user's rows for IDProfile.
' SaveConfiguration writes ActivePanes back row by row, and Dispose releases the panes in both
' lists.
Imports Core
Imports Core.NETCore
Public Class DashBoardPaneList
    Implements IDisposable
    ''' <summary>
    ''' Shared helpers around the single DashboardPaneConfig window held in StaticForms.ConfigForm,
    ''' so every pane is edited through the same form instance.
    ''' </summary>
    Public Class UI
        ''' <summary>
        ''' Places the config form at the parent's bottom-right corner, loads the item into it and
        ''' shows it owned by Parent. If the form is already visible, it is only moved and
        ''' re-initialised, so opening another pane's settings switches the open form to that pane.
        ''' Any exception goes to the shared error handler rather than to the caller.
        ''' </summary>
        Public Shared Sub ShowConfig(ByVal Parent As Ixleza.Controls.IForm, ByRef item As DashBoardPaneHolder)
            Try
                ' A form shown with Show and then closed is disposed, so a disposed instance is
                ' replaced with a new one rather than shown again; a missing one is created the
                ' same way.
                If StaticForms.ConfigForm Is Nothing Then StaticForms.ConfigForm = New DashboardPaneConfig Else If StaticForms.ConfigForm.IsDisposed Then StaticForms.ConfigForm = New DashboardPaneConfig
                Dim NewPoint = Parent.Location
                ' With the parent at (100, 50) and sized 800×600, and the form sized 300×200, the
                ' form lands at (100+800-300-5, 50+600-200-5) = (595, 445), which is 5 pixels
                ' inside the parent's lower-right edge.
                Dim ShowPoint As New Point(NewPoint.X + Parent.Width - StaticForms.ConfigForm.Width - 5, NewPoint.Y + Parent.Height - StaticForms.ConfigForm.Height - 5)
                StaticForms.ConfigForm.Location = ShowPoint
                ' InitConfig runs before Show, so the form never appears still holding the
                ' previously edited item.
                StaticForms.ConfigForm.InitConfig(item)
                ' Show(Parent) makes the dashboard form the owner, which keeps the config window
                ' above it; the Visible check avoids calling Show on a form that is already on
                ' screen.
                If StaticForms.ConfigForm.Visible = False Then StaticForms.ConfigForm.Show(Parent)
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        End Sub
        ''' <summary>
        ''' Closes the shared form only when it exists, is not disposed and is visible. Each check
        ''' guards the next, so calling this with no form open does nothing.
        ''' </summary>
        Public Shared Sub HideConfig()
            If Not StaticForms.ConfigForm Is Nothing Then
                If Not StaticForms.ConfigForm.IsDisposed Then
                    If StaticForms.ConfigForm.Visible Then
                        StaticForms.ConfigForm.Close()
                    End If
                End If
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Plain record for one row of the profiles table. ID -1 is the built-in base profile that
    ''' DashBoardProfiles adds and that IDProfile defaults to.
    ''' </summary>
    Public Class DashBoardProfile
        Public Property ID As Integer = -1
        Public Property Name As String = ""
        Public Property Description As String = ""
    End Class
#Region "Class panes"
    ''' <summary>
    ''' Every pane class below follows this pattern. The constructor links the pane to its owning
    ''' list through Configuration and sets its text, Group, UserGroup and layout defaults. The
    ''' control is built only when InitPaneControl is called. LoadConfiguration later overwrites
    ''' Columns, Height and the other layout values with stored ones, so constructor values last
    ''' only until a stored row replaces them.
    ''' </summary>
    Public Class FIN_Mesic_ObratMarzePlan_Celkovy
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - celá firma"
            Desc = "Přehled obratu,marže a plnění nastavených plánů za celou firmu"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            ' Assigning Height to itself leaves the value the base class started with, whereas the
            ' graphic and other panes further down set a fixed number.
            Height = Height
        End Sub
        ''' <summary>
        ''' Builds the pane's control on demand; the constructor leaves Control unset, so a catalog
        ''' entry in Panes holds no control until this runs.
        ''' </summary>
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Celkovy
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Celkovy_Strediska
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - celá firma podle poboček"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
            ' Control is cleared explicitly here, but InitPaneControl is still the only place that
            ' creates it.
            Control = Nothing
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Celkovy_Strediska
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - celá firma podle obchodních zástupců"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + maže - celá firma podle zákazníků"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + maže - celá firma podle prodejců"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Stredisko
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - aktivní středisko"
            Desc = "Přehled obratu,marže a plnění nastavených plánů za aktuální pobočku"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Stredisko
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - aktivní středisko podle obchodních zástupců"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - aktivní středisko podle zákazníků"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - aktivní středisko podle prodejců"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Obchodnik
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - přihlášený obchodník"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleRepresentant
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Obchodnik
        End Sub
    End Class
    Public Class FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 měsíc - Obrat + marže + plán - přihlášený obchodník podle zákazníků"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleRepresentant
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici
        End Sub
    End Class
    Public Class FIN_Obdobi_ObratZnacky_Obchodnik
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Obraz podle výrobců za období - přihlášený obchodník"
            Desc = "Obrat podle výrobců za zadané období a zákazníky přihlášeného obchodníka"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleRepresentant
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Obdobi_ObratZnacky_Obchodnik
        End Sub
    End Class
    Public Class FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Obrat podle výrobců za období (po obchodnících)"
            Desc = "Obrat a marže podle výrobců za zadané období a obchodníky"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik
        End Sub
    End Class
    Public Class FIN_Obdobi_ObratZnacky_Celkovy_Prodejce
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Obrat podle výrobců za období (po prodejcích)"
            Desc = "Obrat a marže podle výrobců za zadané období a prodejce"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Obdobi_ObratZnacky_Celkovy_Prodejce
        End Sub
    End Class
    Public Class FIN_Obdobi_ObratZnacky_Celkovy
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Obrat podle výrobců za období"
            Desc = "Obrat a marže podle výrobců za zadané období"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Obdobi_ObratZnacky_Celkovy
        End Sub
    End Class
#Region "Tests"
    ''' <summary>
    ''' These panes sit in the Tests region but are registered in LoadAllPanes and
    ''' CreatePaneInstance like every other pane, so they are offered and restored the same way.
    ''' </summary>
    Public Class FIN_Rok_ObratMarzePlan_Celkovy
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 rok - Obrat + marže + plán - celá firma"
            Desc = "Přehled obratu,marže a plnění nastavených plánů za celou firmu"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Rok_ObratMarzePlan_Celkovy
        End Sub
    End Class
    Public Class FIN_Den_ObratMarzePlan_Celkovy_Strediska
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "1 Den - Obrat + marže + plán - celá firma podle poboček"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = Height
            Control = Nothing
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Den_ObratMarzePlan_Celkovy_Strediska
        End Sub
    End Class
    ''' <summary>
    ''' This pane and the other receivable panes set AutoRefreshIntervalMinimum to 600; panes that
    ''' do not set it keep whatever the base class holds.
    ''' </summary>
    Public Class FIN_Pohledavky_Celkove
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Pohledávky - celá firma podle středisek"
            Desc = "Přehled neuhrazených dokladů a nevyfakturovaných výdejek za celou firmu s rozdělěním podle středisek"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            AutoRefreshIntervalMinimum = 600
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Pohledavky_Celkove
        End Sub
    End Class
    Public Class FIN_PersonalIndicator_Prodejce
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Prodejce - osobní indikátor"
            Desc = "Aktuální stav obratu a marže za přihlášeného prodejce a za celou firmu"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleOperator
            Columns = 2
            AutoRefreshIntervalMinimum = 600
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_PersonalIndicator_Prodejce
        End Sub
    End Class
    Public Class FIN_Pohledavky_Stredisko
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Pohledávky - aktuální středisko"
            Desc = "Přehled neuhrazených dokladů a nevyfakturovaných výdejek za aktuální středisko"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            AutoRefreshIntervalMinimum = 600
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Pohledavky_Stredisko
        End Sub
    End Class
    Public Class FIN_Pohledavky_Obchodnik
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Pohledávky - přihlášený obchodník"
            Desc = "Přehled celkových pohledávek za aktuálně přihlášeného obchodníka"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleRepresentant
            Columns = 2
            AutoRefreshIntervalMinimum = 600
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_Pohledavky_Obchodnik
        End Sub
    End Class
    ''' <summary>
    ''' The three panes of this kind share the same Desc text and a minimum of 6000. They differ
    ''' only in Name, UserGroup and the control they build.
    ''' </summary>
    Public Class FIN_HlidaniObratuZakazniku
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Vývoj obratu odběratelů - celá firma"
            Desc = "Sledování trendu vývoje obratu zákazníků v posledním celém měsíci při srovnání s průměrným obratem v referenčním obdobím (například 6 měsíců)"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            AutoRefreshIntervalMinimum = 6000
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_HlidaniObratuZakazniku
        End Sub
    End Class
    Public Class FIN_HlidaniObratuZakazniku_Obchodnik
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Vývoj obratu odběratelů - obchodník"
            Desc = "Sledování trendu vývoje obratu zákazníků v posledním celém měsíci při srovnání s průměrným obratem v referenčním obdobím (například 6 měsíců)"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.SaleRepresentant
            Columns = 2
            AutoRefreshIntervalMinimum = 6000
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_HlidaniObratuZakazniku_Obchodnik
        End Sub
    End Class
    Public Class FIN_HlidaniObratuZakazniku_Stredisko
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Vývoj obratu odběratelů - středisko"
            Desc = "Sledování trendu vývoje obratu zákazníků v posledním celém měsíci při srovnání s průměrným obratem v referenčním obdobím (například 6 měsíců)"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.BranchManager
            Columns = 2
            AutoRefreshIntervalMinimum = 6000
            Height = Height
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_HlidaniObratuZakazniku_Stredisko
        End Sub
    End Class
#End Region
#End Region
#Region "Graphic panes"
    ''' <summary>
    ''' Graphic panes belong to FinancialGraphic and use a fixed Height of 350 instead of the
    ''' inherited default.
    ''' </summary>
    Public Class FIN_GPH_Mesic_Obrat_Strediska
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Obrat (zboží,služby) - celá firma podle středisek (aktuální měsíc) "
            Desc = "Grafické zobrazení obratu za jednotlivé pobočky firmy s rozdělěním na zboží a služby."
            Group = DashBoardPaneGroups.FinancialGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 350
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_GPH_Mesic_Obrat_Strediska
        End Sub
    End Class
    Public Class FIN_GPH_Mesic_ObratPlan_Strediska
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Obrat+Plán (zboží) - celá firma podle středisek za měsíc"
            Desc = "Grafické zobrazení obratu za jednotlivé pobočky firmy se zobrazením plánu na střediska za období 1 měsíc."
            Group = DashBoardPaneGroups.FinancialGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 350
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_GPH_Mesic_ObratPlan_Strediska
        End Sub
    End Class
    Public Class FIN_GPH_Rok_ObratPlan_Strediska
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Obrat+Plán (zboží) - celá firma podle středisek za rok"
            Desc = "Grafické zobrazení obratu za jednotlivé pobočky firmy se zobrazením plánu na střediska za období 1 rok."
            Group = DashBoardPaneGroups.FinancialGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 350
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_GPH_Rok_ObratPlan_Strediska
        End Sub
    End Class
    Public Class FIN_GPH_Mesic_Obrat_Prodejci
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF 1 měsíc - Obrat (zboží) - celá firma podle prodejců"
            Desc = "Grafické zobrazení obratu za jednotlivé prodejce firmy."
            Group = DashBoardPaneGroups.FinancialGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 350
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_GPH_Mesic_Obrat_Prodejci
        End Sub
    End Class
    ''' <summary>
    ''' This is the only financial graphic pane that sets AutoRefreshIntervalMinimum (180), and it
    ''' is shorter, at 300.
    ''' </summary>
    Public Class FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Vývoj obratu (posledních 12 měsíců) za celou firmu "
            Desc = "Grafické zobrazení vývoje obratu za za celou firmy s rozdělěním na zboží a služby."
            Group = DashBoardPaneGroups.FinancialGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            AutoRefreshIntervalMinimum = 180
            Height = 300
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma
        End Sub
    End Class
#End Region
#Region "Other Finance"
    ''' <summary>
    ''' UserGroup Other and a fixed height of 200; this pane has no AutoRefreshIntervalMinimum of
    ''' its own.
    ''' </summary>
    Public Class FIN_ExchangeRates
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Kurzy měn"
            Desc = "Rychlý přehled aktuálních kurzů měn používaných systémem"
            Group = DashBoardPaneGroups.Financial
            UserGroup = DashBoardPaneUserGroups.Other
            Columns = 2
            Height = 200
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_FIN_ExchangeRates
        End Sub
    End Class
#End Region
#Region "COM"
    ''' <summary>
    ''' Communication pane, 450 tall, the same height as the CRM pane below.
    ''' </summary>
    Public Class COM_Messages
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Zprávy (komunikátor)"
            Desc = "Přehled systémových, veřejných a soukromých zpráv s možností odeslání."
            Group = DashBoardPaneGroups.Comunication
            UserGroup = DashBoardPaneUserGroups.Other
            Columns = 2
            Height = 450
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_COM_Messages
        End Sub
    End Class
#End Region
#Region "WHS"
    Public Class WHS_WarehousePreview
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Přehled skladů - celá firma"
            Desc = "Rychlý přehled všech skladů v systému (celková hodnota, počet karet skladem, MJ skladem)"
            Group = DashBoardPaneGroups.Warehouse
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 200
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_WHS_WarehousePreview
        End Sub
    End Class
    ''' <summary>
    ''' The key for this pane is WHS_Nakup_Dodavatele, while the control it builds is
    ''' DB_WHS_Nakup_Dodavatele_Mesic; CreatePaneInstance matches the class name, not the control
    ''' name.
    ''' </summary>
    Public Class WHS_Nakup_Dodavatele
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Přehled nákupů u dodavatelů"
            Desc = "Přehled obratu u dodavatelů v nákupních cenách "
            Group = DashBoardPaneGroups.Warehouse
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 200
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_WHS_Nakup_Dodavatele_Mesic
        End Sub
    End Class
    ''' <summary>
    ''' Same naming split as the previous pane: the key is WHS_GPH_Nakup_Dodavatele and the control
    ''' is DB_WHS_GPH_Nakup_Dodavatele_Mesic.
    ''' </summary>
    Public Class WHS_GPH_Nakup_Dodavatele
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Přehled nákupů u dodavatelů"
            Desc = "Přehled obratu u dodavatelů v nákupních cenách "
            Group = DashBoardPaneGroups.WarehouseGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 200
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_WHS_GPH_Nakup_Dodavatele_Mesic
        End Sub
    End Class
    Public Class WHS_GPH_Nakup_Dodavatele_Trend
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "GRAF - Trend vývoje nákupů u dodavatelů"
            Desc = "Trend vývoje obratu u dodavatelů v nákupních cenách "
            Group = DashBoardPaneGroups.WarehouseGraphic
            UserGroup = DashBoardPaneUserGroups.CompanyManager
            Columns = 2
            Height = 200
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_WHS_GPH_Nakup_Dodavatele_Trend
        End Sub
    End Class
    ''' <summary>
    ''' The only warehouse pane in the StockManager user group, and the only one with an
    ''' AutoRefreshIntervalMinimum (720).
    ''' </summary>
    Public Class WHS_HiTurnoverItemsWOMinimalState
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Obrátkové položky bez minima"
            Desc = "Rychlý přehled položek s prodejem více než 1 Ks za zvolené období u kterých není nastavena minimální zásoba"
            Group = DashBoardPaneGroups.Warehouse
            UserGroup = DashBoardPaneUserGroups.StockManager
            Columns = 2
            Height = 200
            AutoRefreshIntervalMinimum = 720
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_WHS_HiTurnoverItemsWOMinimalState
        End Sub
    End Class
#End Region
#Region "CRM"
    ''' <summary>
    ''' CRM pane for the CRMOperator user group. Its class key CRM_Partners_Events differs in case
    ''' from its control name DB_CRM_PARTNERS_Events.
    ''' </summary>
    Public Class CRM_Partners_Events
        Inherits DashBoarPane
        Public Sub New(c As DashBoardPaneList)
            Configuration = c
            Name = "Události partnerů - celá firma"
            Desc = "Přehled narozenin osob v kartách partnerů."
            Group = DashBoardPaneGroups.CRM
            UserGroup = DashBoardPaneUserGroups.CRMOperator
            Columns = 2
            Height = 450
        End Sub
        Public Overrides Sub InitPaneControl()
            Control = New DB_CRM_PARTNERS_Events
        End Sub
    End Class
#End Region
#Region "Properties"
    ''' <summary>
    ''' Catalog with one instance of each pane type, filled by LoadAllPanes and emptied by
    ''' ClearAllPanes; LoadConfiguration and SaveConfiguration never read it.
    ''' </summary>
    Public Property Panes As New List(Of DashBoarPane)
    ''' <summary>
    ''' The user's arranged panes, as read by LoadConfiguration and written by SaveConfiguration.
    ''' Several entries can share a pane class and are told apart by DataID.
    ''' </summary>
    Public Property ActivePanes As New List(Of DashBoarPane)
    ''' <summary>
    ''' Default property, so list(dataId) returns the first active pane whose DataID equals the
    ''' argument, or Nothing when none does. It is a linear scan, and with duplicate DataIDs only
    ''' the earliest in ActivePanes is reachable.
    ''' </summary>
    Default Public ReadOnly Property ActivePaneByDataID(ByVal DataID As String) As DashBoarPane
        Get
            For Each item As DashBoarPane In ActivePanes
                If item.DataID = DataID Then Return item
            Next
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Removes only the first match. Exit For is required because continuing a For Each after
    ''' Remove has changed the list would throw. The removed pane is not disposed here, so the
    ''' caller keeps responsibility for it.
    ''' </summary>
    Public Sub RemoveActivePaneByDataID(ByVal DataID As String)
        For Each item As DashBoarPane In ActivePanes
            If item.DataID = DataID Then
                ActivePanes.Remove(item)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies Columns, Height, SortIndex and Visible from p onto the active pane with the same
    ''' DataID; AutoRefresh, XMLConfig and Position are left alone. Nothing happens when no active
    ''' pane matches, and the change reaches the database only on the next SaveConfiguration.
    ''' </summary>
    Public Sub UpdateConfiguration(p As DashBoarPane)
        Dim NewPane = ActivePaneByDataID(p.DataID)
        If NewPane IsNot Nothing Then
            NewPane.Columns = p.Columns
            NewPane.Height = p.Height
            NewPane.SortIndex = p.SortIndex
            NewPane.Visible = p.Visible
        End If
    End Sub
    ''' <summary>
    ''' Reads or replaces the pane keys stored for one group ID. The getter returns the PaneKey of
    ''' every row for the group, in the order the server returns them, or an empty list after
    ''' reporting an error.
    ''' </summary>
    Public Property PersmissionGroups(ByVal IDSkupina As Integer) As List(Of String)
        Get
            Dim Lst As New List(Of String)
            Dim Command As New SqlClient.SqlCommand
            Dim Reader As SqlClient.SqlDataReader = Nothing
            Command.Connection = Database.Connection
            Try
                Command.CommandText = "SELECT * FROM UZIVATELE_Dashboard_PermissionGroup WHERE IDSkupina=" & IDSkupina
                Reader = Command.ExecuteReader
                While Reader.Read
                    ' A NULL PaneKey cannot be converted to String, so such a row throws and the
                    ' getter returns an empty list from the Catch branch.
                    Lst.Add(Reader("PaneKey"))
                End While
                Reader.Close()
                ' Reader is closed before returning, and Finally still passes it to Database.Close
                ' together with the command.
                Return Lst
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Return New List(Of String)
            Finally
                ' Runs on success and failure alike; Reader is still Nothing here when
                ' ExecuteReader itself failed.
                Database.Close(Reader, Command)
            End Try
        End Get
        Set(value As List(Of String))
            Dim Command As New SqlClient.SqlCommand
            Command.Connection = Database.Connection
            Dim Listitem As String
            Dim PersmissionGroupID As Integer
            Try
                ' The setter first deletes every row for the group and then writes one row per
                ' key. Each write takes a fresh ID from Database.NewID and fills that row with an
                ' UPDATE, so it relies on NewID having produced a row with that ID. An error
                ' part-way stops the loop, leaving the delete in place with only the keys written
                ' before it.
                Command.CommandText = "DELETE	UZIVATELE_Dashboard_PermissionGroup WHERE IDSkupina=" & IDSkupina
                Command.ExecuteNonQuery()
                For Each Listitem In value
                    PersmissionGroupID = Database.NewID("UZIVATELE_Dashboard_PermissionGroup")
                    ' The same command object is reused on each pass, so old parameters are
                    ' cleared; otherwise another @PaneKey would be added every time.
                    Command.Parameters.Clear()
                    Command.CommandText = "UPDATE	UZIVATELE_Dashboard_PermissionGroup SET			" & _
                            "PaneKey=@PaneKey , 				" & _
                            "IDSkupina=" & IDSkupina & " WHERE   ID=" & PersmissionGroupID
                    ' A Nothing key is stored as an empty string.
                    Command.Parameters.AddWithValue("@PaneKey", If(Listitem, ""))
                    Command.ExecuteNonQuery()
                Next
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Finally
                Database.Close(Command)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Appends one pane to ActivePanes for each stored row of the logged-in user under IDProfile. A
    ''' NULL ID_Profil compares as -1, so rows without a profile belong to the base profile.
    ''' ActivePanes is not cleared first, so a second call lists every pane twice. An error is
    ''' reported and keeps the panes added before it.
    ''' </summary>
    Public Sub LoadConfiguration()
        Dim Command As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Dim PaneInstance As DashBoarPane
        Dim PaneDataID As String
        Command.Connection = Database.Connection
        Try
            ' ORDER BY PaneIndex gives ActivePanes the saved sort order; rows with equal PaneIndex
            ' come back in no guaranteed order.
            Command.CommandText = "SELECT * FROM UZIVATELE_DashboardPanes WHERE isnull(ID_Profil,-1)= " & IDProfile & " AND " & _
                                  " ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & " ORDER BY PaneIndex "
            Reader = Command.ExecuteReader
            While Reader.Read
                ' A row with an empty or NULL DataID falls back to its PaneKey. For example,
                ' PaneKey COM_Messages with no DataID gets DataID COM_Messages, so
                ' ActivePaneByDataID can still find it.
                PaneDataID = Trim(Reader("DataID") & "")
                If PaneDataID = "" Then PaneDataID = Trim(Reader("PaneKey") & "")
                ' A key that CreatePaneInstance does not know yields Nothing, and the row is
                ' skipped without an error.
                PaneInstance = CreatePaneInstance(Reader("PaneKey"), PaneDataID)
                If PaneInstance IsNot Nothing Then
                    ' Val of an empty string is 0, so NULL numeric columns load as 0. Visible and
                    ' AutoRefresh are True only when the stored value is exactly 1, so 0, 2 or
                    ' NULL all give False.
                    PaneInstance.Columns = Val(Reader("PaneColumns") & "")
                    PaneInstance.Height = Val(Reader("PaneHeight") & "")
                    PaneInstance.Visible = IIf(Val(Reader("PaneVisible") & "") = 1, True, False)
                    PaneInstance.SortIndex = Val(Reader("PaneIndex") & "")
                    PaneInstance.AutoRefresh = IIf(Val(Reader("AutoRefresh") & "") = 1, True, False)
                    PaneInstance.AutoRefreshInterval = Val(Reader("AutoRefreshInterval") & "")
                    ' A NULL XMLConfig loads as an empty string, and surrounding spaces are
                    ' trimmed.
                    PaneInstance.XMLConfig = Trim(Reader("XMLConfig") & "")
                    PaneInstance.Position = New Point(Val(Reader("PosX") & ""), Val(Reader("PosY") & ""))
                    ActivePanes.Add(PaneInstance)
                End If
            End While
            Reader.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(Reader, Command)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the stored rows of IDUser under IDProfile with one row per active pane. The order
    ''' of ActivePanes is not stored; PaneIndex comes from SortIndex, which LoadConfiguration sorts
    ''' by.
    ''' </summary>
    Public Sub SaveConfiguration()
        Dim Command As New SqlClient.SqlCommand
        Command.Connection = Database.Connection
        Dim MyID As Integer
        Try
            ' Rows are removed and written under IDUser, while LoadConfiguration reads rows for
            ' the logged-in user. The saved layout is only read back when IDUser holds that user's
            ' ID; the parameterless constructor sets it to the logged-in user's ID.
            Command.CommandText = "DELETE UZIVATELE_DashboardPanes WHERE isnull(ID_Profil,-1)=" & IDProfile & " AND ID_Uzivatel=" & IDUser
            Command.ExecuteNonQuery()
            ' Each pane gets a new row ID on every save, so only DataID identifies a pane from one
            ' save to the next.
            For Each item As DashBoarPane In ActivePanes
                MyID = Database.NewID("UZIVATELE_DashboardPanes")
                Command.Parameters.Clear()
                Command.CommandText = "UPDATE		UZIVATELE_DashboardPanes SET		PaneKey=@PaneKey, " & _
                                        "			ID_Profil=" & IDProfile & ", " & _
                                        "			ID_Uzivatel=" & IDUser & ", " & _
                                        "			PaneColumns=" & item.Columns & ", " & _
                                        "			PaneHeight=" & item.Height & ", " & _
                                        "			PaneVisible=" & IIf(item.Visible, 1, 0) & ", " & _
                                        "			PaneIndex=" & item.SortIndex & ", " & _
                                        "			PosX=" & item.Position.X & ", " & _
                                        "			PosY=" & item.Position.Y & ", " & _
                                        "			AutoRefresh=" & IIf(item.AutoRefresh, 1, 0) & ", " & _
                                        "			AutoRefreshInterval=" & item.AutoRefreshInterval & ", " & _
                                        "			XMLConfig=@XMLConfig, " & _
                                        "			DataID=@DataID " & _
                                        "WHERE		ID=" & MyID
                ' PaneKey is taken from item.ID, and LoadConfiguration passes PaneKey straight to
                ' CreatePaneInstance. item.ID must therefore equal one of the key strings there,
                ' or the pane is dropped on the next load.
                Command.Parameters.AddWithValue("@PaneKey", If(item.ID, ""))
                Command.Parameters.AddWithValue("@XMLConfig", If(item.XMLConfig, ""))
                ' An empty DataID is written as is; on load it falls back to the PaneKey.
                Command.Parameters.AddWithValue("@DataID", If(item.DataID, ""))
                Command.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(Command)
        End Try
    End Sub
    ''' <summary>
    ''' Creates a profile owned by the logged-in user and returns its new ID, or -1 after reporting
    ''' an error. Since -1 is also the base profile's ID, callers must check for it before using the
    ''' result as a profile.
    ''' </summary>
    Public Shared Function DashBoardProfileCreate(ByVal Name As String, ByVal Desc As String) As Integer
        Dim Command As New SqlClient.SqlCommand
        Command.Connection = Database.Connection
        Try
            ' Uses the same pattern as the other writes: NewID supplies the row ID, and the UPDATE
            ' fills in owner, name and description.
            Dim MyID = Database.NewID("UZIVATELE_DashboardProfiles")
            Command.CommandText = "UPDATE	UZIVATELE_DashboardProfiles SET IDUzivatel=" & CurrentConnection.mdCurrent.User.ID & _
                                  ", Name =@Name , Description= @Description WHERE ID=" & MyID
            Command.Parameters.AddWithValue("@Name", If(Name, ""))
            Command.Parameters.AddWithValue("@Description", If(Desc, ""))
            Command.ExecuteNonQuery()
            Return MyID
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Database.Close(Command)
        End Try
    End Function
    ''' <summary>
    ''' Renames the profile with the given ID and returns that ID, or -1 on error. No owner check is
    ''' made, and an ID with no row still returns the ID, because zero affected rows is not an
    ''' error.
    ''' </summary>
    Public Shared Function DashBoardProfileUpdate(ByVal ID As Integer, ByVal Name As String) As Integer
        Dim Command As New SqlClient.SqlCommand
        Command.Connection = Database.Connection
        Try
            Command.CommandText = "UPDATE	UZIVATELE_DashboardProfiles SET " & _
                                  " Name =@Name WHERE ID=" & ID
            Command.Parameters.AddWithValue("@Name", If(Name, ""))
            Command.ExecuteNonQuery()
            Return ID
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Database.Close(Command)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the profile row and, in the same batch, every pane row stored under that profile ID
    ''' for all users. Returns False after reporting an error; with no matching rows it still
    ''' returns True.
    ''' </summary>
    Public Shared Function DashBoardProfileDelete(ByVal ID As Integer) As Boolean
        Dim Command As New SqlClient.SqlCommand
        Command.Connection = Database.Connection
        Try
            Command.CommandText = "DELETE		UZIVATELE_DashboardProfiles WHERE ID=" & ID & " " & _
                                  "DELETE		UZIVATELE_DashboardPanes WHERE ID_Profil=" & ID & " " & _
                                  " "
            Command.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(Command)
        End Try
    End Function
    ''' <summary>
    ''' Returns the logged-in user's profiles keyed by ID, plus the base profile with ID -1. A
    ''' SortedList orders by key, so the result is ascending with the base profile first, whatever
    ''' the ORDER BY says; stored IDs 7 and 3 come out as -1, 3, 7.
    ''' </summary>
    Public Shared Function DashBoardProfiles() As SortedList(Of Integer, DashBoardProfile)
        Dim Command As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Dim n As DashBoardProfile
        Command.Connection = Database.Connection
        Dim Lst As New SortedList(Of Integer, DashBoardProfile)
        Try
            ' with (nolock) reads without waiting on other sessions' locks, so a profile being
            ' written at that moment may be seen half-written or not at all.
            Command.CommandText = "SELECT * FROM UZIVATELE_DashboardProfiles with (nolock) WHERE IDUzivatel=" & CurrentConnection.mdCurrent.User.ID & " ORDER BY ID Desc "
            Reader = Command.ExecuteReader
            While Reader.Read
                n = New DashBoardProfile()
                n.ID = Val(Reader("ID") & "")
                n.Name = Trim(Reader("Name") & "")
                n.Description = Trim(Reader("Description") & "")
                Lst.Add(n.ID, n)
            End While
            Reader.Close()
            ' The base entry is added after the loop. A stored profile with ID -1 would make this
            ' Add throw a duplicate-key error, and the Catch would return the list without the
            ' base entry.
            n = New DashBoardProfile()
            n.ID = -1
            ' The base profile's name is passed through TSaver.TranslateObject and wrapped in
            ' parentheses.
            n.Name = "(" & Ixleza.Controls.TSaver.TranslateObject("základní") & ")"
            Lst.Add(n.ID, n)
            Return Lst
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' On failure the partly filled list is returned, so callers can receive fewer profiles
            ' without seeing an exception.
            Return Lst
        Finally
            Database.Close(Reader, Command)
        End Try
    End Function
    ''' <summary>
    ''' User whose rows SaveConfiguration deletes and writes; it stays -1 until a constructor sets
    ''' it.
    ''' </summary>
    Public Property IDUser As Integer = -1
    ''' <summary>
    ''' Profile used by both LoadConfiguration and SaveConfiguration; -1 is the base profile, and
    ''' rows with a NULL ID_Profil also count as -1.
    ''' </summary>
    Public Property IDProfile As Integer = -1
#End Region
#Region "Methods"
    ''' <summary>
    ''' Uses the logged-in user and the base profile, and fills the pane catalog only when that
    ''' user's ID is not 0.
    ''' </summary>
    Public Sub New()
        Me.New(CurrentConnection.mdCurrent.User.ID, -1, CurrentConnection.mdCurrent.User.ID <> 0)
    End Sub
    ''' <summary>
    ''' IDProfile and IDUser are set before LoadConfiguration because its query uses IDProfile. The
    ''' layout is loaded whether or not the catalog was filled, so ActivePanes can be populated
    ''' while Panes stays empty.
    ''' </summary>
    Public Sub New(ByVal IDUser As Integer, ByVal IDProfile As Integer, ByVal LoadAllPanes As Boolean)
        Me.IDProfile = IDProfile
        Me.IDUser = IDUser
        If LoadAllPanes Then Me.LoadAllPanes()
        LoadConfiguration()
    End Sub
    ''' <summary>
    ''' Adds one fresh instance of each of the 37 pane classes to Panes, each linked to this list.
    ''' Nothing is cleared first, so a second call duplicates the catalog until ClearAllPanes resets
    ''' it. A new pane class must be added both here and in CreatePaneInstance.
    ''' </summary>
    Public Sub LoadAllPanes()
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Celkovy(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Celkovy_Strediska(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci(Me))
        Panes.Add(New FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik(Me))
        Panes.Add(New FIN_Obdobi_ObratZnacky_Celkovy_Prodejce(Me))
        Panes.Add(New FIN_Obdobi_ObratZnacky_Celkovy(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Stredisko(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Obchodnik(Me))
        Panes.Add(New FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici(Me))
        Panes.Add(New FIN_Obdobi_ObratZnacky_Obchodnik(Me))
        Panes.Add(New FIN_Rok_ObratMarzePlan_Celkovy(Me))
        Panes.Add(New FIN_Den_ObratMarzePlan_Celkovy_Strediska(Me))
        Panes.Add(New FIN_ExchangeRates(Me))
        Panes.Add(New FIN_Pohledavky_Celkove(Me))
        Panes.Add(New FIN_Pohledavky_Stredisko(Me))
        Panes.Add(New FIN_PersonalIndicator_Prodejce(Me))
        Panes.Add(New FIN_Pohledavky_Obchodnik(Me))
        Panes.Add(New FIN_HlidaniObratuZakazniku(Me))
        Panes.Add(New FIN_HlidaniObratuZakazniku_Obchodnik(Me))
        Panes.Add(New FIN_HlidaniObratuZakazniku_Stredisko(Me))
        Panes.Add(New FIN_GPH_Mesic_Obrat_Strediska(Me))
        Panes.Add(New FIN_GPH_Mesic_ObratPlan_Strediska(Me))
        Panes.Add(New FIN_GPH_Rok_ObratPlan_Strediska(Me))
        Panes.Add(New FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma(Me))
        Panes.Add(New FIN_GPH_Mesic_Obrat_Prodejci(Me))
        Panes.Add(New COM_Messages(Me))
        Panes.Add(New WHS_WarehousePreview(Me))
        Panes.Add(New WHS_HiTurnoverItemsWOMinimalState(Me))
        Panes.Add(New WHS_Nakup_Dodavatele(Me))
        Panes.Add(New WHS_GPH_Nakup_Dodavatele(Me))
        Panes.Add(New WHS_GPH_Nakup_Dodavatele_Trend(Me))
        Panes.Add(New CRM_Partners_Events(Me))
    End Sub
    ''' <summary>
    ''' Disposes and removes only the catalog entries; ActivePanes is left untouched.
    ''' </summary>
    Public Sub ClearAllPanes()
        For Each Pane As DashBoarPane In Panes
            Pane.Dispose()
        Next
        Panes.Clear()
    End Sub
    ''' <summary>
    ''' Maps a stored key to a new pane of that class and stamps the given DataID on it, or returns
    ''' Nothing for an unknown key. Keys must match the class names as written here, so renaming a
    ''' pane class leaves existing stored rows unloadable.
    ''' </summary>
    Public ReadOnly Property CreatePaneInstance(ByVal Key As String, ByVal DataID As String) As DashBoarPane
        Get
            Dim Result As DashBoarPane = Nothing
            ' These are independent If statements, so every comparison runs even after a match;
            ' because the keys are distinct, at most one of them sets Result.
            If Key = "FIN_Mesic_ObratMarzePlan_Celkovy" Then Result = New FIN_Mesic_ObratMarzePlan_Celkovy(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Celkovy_Strediska" Then Result = New FIN_Mesic_ObratMarzePlan_Celkovy_Strediska(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici" Then Result = New FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici" Then Result = New FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci" Then Result = New FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci(Me)
            If Key = "FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik" Then Result = New FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik(Me)
            If Key = "FIN_Obdobi_ObratZnacky_Celkovy_Prodejce" Then Result = New FIN_Obdobi_ObratZnacky_Celkovy_Prodejce(Me)
            If Key = "FIN_Obdobi_ObratZnacky_Celkovy" Then Result = New FIN_Obdobi_ObratZnacky_Celkovy(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Stredisko" Then Result = New FIN_Mesic_ObratMarzePlan_Stredisko(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici" Then Result = New FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci" Then Result = New FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici" Then Result = New FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Obchodnik" Then Result = New FIN_Mesic_ObratMarzePlan_Obchodnik(Me)
            If Key = "FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici" Then Result = New FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici(Me)
            If Key = "FIN_Obdobi_ObratZnacky_Obchodnik" Then Result = New FIN_Obdobi_ObratZnacky_Obchodnik(Me)
            If Key = "FIN_Rok_ObratMarzePlan_Celkovy" Then Result = New FIN_Rok_ObratMarzePlan_Celkovy(Me)
            If Key = "FIN_Den_ObratMarzePlan_Celkovy_Strediska" Then Result = New FIN_Den_ObratMarzePlan_Celkovy_Strediska(Me)
            If Key = "FIN_ExchangeRates" Then Result = New FIN_ExchangeRates(Me)
            If Key = "FIN_Pohledavky_Celkove" Then Result = New FIN_Pohledavky_Celkove(Me)
            If Key = "FIN_Pohledavky_Stredisko" Then Result = New FIN_Pohledavky_Stredisko(Me)
            If Key = "FIN_PersonalIndicator_Prodejce" Then Result = New FIN_PersonalIndicator_Prodejce(Me)
            If Key = "FIN_Pohledavky_Obchodnik" Then Result = New FIN_Pohledavky_Obchodnik(Me)
            If Key = "FIN_HlidaniObratuZakazniku" Then Result = New FIN_HlidaniObratuZakazniku(Me)
            If Key = "FIN_HlidaniObratuZakazniku_Obchodnik" Then Result = New FIN_HlidaniObratuZakazniku_Obchodnik(Me)
            If Key = "FIN_HlidaniObratuZakazniku_Stredisko" Then Result = New FIN_HlidaniObratuZakazniku_Stredisko(Me)
            If Key = "FIN_GPH_Mesic_Obrat_Strediska" Then Result = New FIN_GPH_Mesic_Obrat_Strediska(Me)
            If Key = "FIN_GPH_Mesic_ObratPlan_Strediska" Then Result = New FIN_GPH_Mesic_ObratPlan_Strediska(Me)
            If Key = "FIN_GPH_Rok_ObratPlan_Strediska" Then Result = New FIN_GPH_Rok_ObratPlan_Strediska(Me)
            If Key = "FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma" Then Result = New FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma(Me)
            If Key = "FIN_GPH_Mesic_Obrat_Prodejci" Then Result = New FIN_GPH_Mesic_Obrat_Prodejci(Me)
            If Key = "COM_Messages" Then Result = New COM_Messages(Me)
            If Key = "WHS_WarehousePreview" Then Result = New WHS_WarehousePreview(Me)
            If Key = "WHS_HiTurnoverItemsWOMinimalState" Then Result = New WHS_HiTurnoverItemsWOMinimalState(Me)
            If Key = "WHS_Nakup_Dodavatele" Then Result = New WHS_Nakup_Dodavatele(Me)
            If Key = "WHS_GPH_Nakup_Dodavatele" Then Result = New WHS_GPH_Nakup_Dodavatele(Me)
            If Key = "WHS_GPH_Nakup_Dodavatele_Trend" Then Result = New WHS_GPH_Nakup_Dodavatele_Trend(Me)
            If Key = "CRM_Partners_Events" Then Result = New CRM_Partners_Events(Me)
            ' DataID is set after construction because the pane constructors take only the owning
            ' list.
            If Not Result Is Nothing Then
                Result.DataID = DataID
                Return Result
            Else
                Return Nothing
            End If
        End Get
    End Property
#Region "IDisposable Support"
    ''' <summary>
    ''' Set after the first Dispose call so that repeated calls skip the release work.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls
    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Disposes active panes first, then catalog panes, and empties both lists; the flag makes
        ' further calls do nothing. The disposing argument is not consulted, so the panes are
        ' released on every path.
        If Not Me.disposedValue Then
            For Each Pane As DashBoarPane In ActivePanes
                Pane.Dispose()
            Next
            ActivePanes.Clear()
            For Each Pane As DashBoarPane In Panes
                Pane.Dispose()
            Next
            Panes.Clear()
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Tells the runtime that no finalizer run is needed once the panes have been released.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region
End Class
