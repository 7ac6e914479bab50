Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Třída prostředku s kontrolou typu, kterou lze použít pro vyhledávání lokalizovaných řetězců atd.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Vrací instanci ResourceManager použitou touto třídou.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Ixleza._7.Project.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Přepíše vlastnost CurrentUICulture aktuálního vlákna pro všechna
        '''  vyhledání prostředků pomocí této třídy prostředku s kontrolou typu.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property attachement() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attachement", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property attachment_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attachment_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property check_active_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_active_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property check_inactive_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_inactive_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property check_inactive_16_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_inactive_16_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property clockhistory_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clockhistory_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property comment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property comment1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comment1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property comments() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comments", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property config_16_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("config_16_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property config_16_d() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("config_16_d", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property CRM_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CRM_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property customer_comment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customer_comment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Document_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Document_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Document_Disabled16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Document_Disabled16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property down_popup_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_popup_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property edi_get_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edi_get_24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Exit_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Exit_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property export() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("export", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Export_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Export_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export_24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property Favorite_32_B() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Favorite_32_B", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property gray_down_arrow_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gray_down_arrow_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property gray_up_arrow_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gray_up_arrow_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property gray_up_arrow_161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gray_up_arrow_161", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property header_days() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("header_days", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property header_hours() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("header_hours", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property header_prority() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("header_prority", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property link_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("link-16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property load_indicator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("load_indicator", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property load_indicator_orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("load_indicator_orange", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property load_indicator_orange_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("load_indicator_orange_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property money_euro_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_euro_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property needed_user_action16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("needed_user_action16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property neprideleno() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neprideleno", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property novy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property odstranit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("odstranit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property payed_task() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("payed_task", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property payment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("payment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property prideleno() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prideleno", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property prio_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prio_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property prio_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prio_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property prio_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prio_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property prio_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prio_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property proces01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proces01", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property proces02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proces02", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property proces03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proces03", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property proces04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proces04", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property proces05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proces05", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property schedule_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("schedule_12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property schedule_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("schedule_24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property schedule_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("schedule_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property sipka_vzhled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sipka_vzhled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property state_changed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("state_changed", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property state_comment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("state_comment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property state_new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("state_new", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property state_waiting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("state_waiting", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property status_bar_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_bar_bg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property status_bar1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_bar1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property status_bar2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_bar2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_canceled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_canceled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_finished() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_finished", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_rejected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_rejected", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property task_started() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_started", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property team() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("team", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property upravit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("upravit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property user_notset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_notset", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property user_set() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_set", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property vzhled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vzhled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property warn_spec_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warn_spec_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhledá prostředek typu System.Drawing.Bitmap, který je místně upravený.
        '''</summary>
        Friend ReadOnly Property zeme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zeme", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
