Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Vrací vyrovnávací paměť ResourceManager použitou touto třídou.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("IxleZa.Banka.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Přepíše vlastnost CurrentUICulture aktuálního vlákna pro všechna
        '  vyhledávání prostředků pomocí této třídy prostředků.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci _New.
        '</summary>
        Friend ReadOnly Property _New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci bank_32.
        '</summary>
        Friend ReadOnly Property bank_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bank_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Certificate.
        '</summary>
        Friend ReadOnly Property Certificate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Certificate_Move_Down.
        '</summary>
        Friend ReadOnly Property Certificate_Move_Down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate Move Down", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Certificate_Move_Up.
        '</summary>
        Friend ReadOnly Property Certificate_Move_Up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate Move Up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Certificate_Search.
        '</summary>
        Friend ReadOnly Property Certificate_Search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate Search", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Certificate_Security_Check.
        '</summary>
        Friend ReadOnly Property Certificate_Security_Check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate Security Check", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci check_active_16.
        '</summary>
        Friend ReadOnly Property check_active_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_active_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci check_inactive_16_b.
        '</summary>
        Friend ReadOnly Property check_inactive_16_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_inactive_16_b", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci close_16_a.
        '</summary>
        Friend ReadOnly Property close_16_a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close_16_a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Copy.
        '</summary>
        Friend ReadOnly Property Copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Delete.
        '</summary>
        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Edit.
        '</summary>
        Friend ReadOnly Property Edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Export.
        '</summary>
        Friend ReadOnly Property Export() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Info_16__2_.
        '</summary>
        Friend ReadOnly Property Info_16__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Info_16__2_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci lock_16.
        '</summary>
        Friend ReadOnly Property lock_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci lock_24.
        '</summary>
        Friend ReadOnly Property lock_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Money_32.
        '</summary>
        Friend ReadOnly Property Money_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Money_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci ok_16_2.
        '</summary>
        Friend ReadOnly Property ok_16_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_16_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Printer_16.
        '</summary>
        Friend ReadOnly Property Printer_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Printer_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Refresh_16.
        '</summary>
        Friend ReadOnly Property Refresh_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci RefreshB_16.
        '</summary>
        Friend ReadOnly Property RefreshB_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RefreshB_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Reports_Pie_Chart_Information.
        '</summary>
        Friend ReadOnly Property Reports_Pie_Chart_Information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports Pie Chart Information", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Save_Move_Down.
        '</summary>
        Friend ReadOnly Property Save_Move_Down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save Move Down", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Save_Move_Up.
        '</summary>
        Friend ReadOnly Property Save_Move_Up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save Move Up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Secure.
        '</summary>
        Friend ReadOnly Property Secure() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Secure", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Sklad_Plus_16A.
        '</summary>
        Friend ReadOnly Property Sklad_Plus_16A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sklad_Plus_16A", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci task_16.
        '</summary>
        Friend ReadOnly Property task_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci task_24.
        '</summary>
        Friend ReadOnly Property task_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Tool.
        '</summary>
        Friend ReadOnly Property Tool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Tool_48.
        '</summary>
        Friend ReadOnly Property Tool_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tool_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Warning_16.
        '</summary>
        Friend ReadOnly Property Warning_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Warning_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Vyhledá vyrovnávací paměť (Bitmap) prostředku přidruženou k řetězci Zastupce.
        '</summary>
        Friend ReadOnly Property Zastupce() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zastupce", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
