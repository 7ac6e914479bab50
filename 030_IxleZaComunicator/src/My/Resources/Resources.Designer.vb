Namespace My.Resources
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
	 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
	Friend Module Resources
		
		Private resourceMan As Global.System.Resources.ResourceManager
		
		Private resourceCulture As Global.System.Globalization.CultureInfo
		
		'<summary>
		'  Returns the cached ResourceManager instance used by this class.
		'</summary>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
			Get
				If Object.ReferenceEquals(resourceMan, Nothing) Then
					Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("IxleZa.Comunicator.Resources", GetType(Resources).Assembly)
					resourceMan = temp
				End If
				Return resourceMan
			End Get
		End Property
		
		'<summary>
		'  Overrides the current thread's CurrentUICulture property for all
		'  resource lookups using this strongly typed resource class.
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
		
		Friend ReadOnly Property Admin_tools() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Admin tools", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Business_Man__Blue_Security_Check_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Business_Man__Blue_Security_Check_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Business_Man_Blue_Security_Warning_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Business_Man_Blue_Security_Warning_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Business_Meeting_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Business_Meeting_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Business_Meeting_Black_Male_Blue_Female() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Business Meeting Black Male Blue Female", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Casual_Blue_Male() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Casual Blue Male", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Chat_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Chat_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ChatBlue_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ChatBlue_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ChronoSync_24() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ChronoSync_24", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ChronoSync_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ChronoSync_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ChronoSync_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ChronoSync_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Clock_White() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Clock White", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Clock_White1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Clock White1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Copy() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Copy", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ei0021_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ei0021-48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_Read_Orange() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email Read Orange", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_Read_Orange_Progress_Green() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email Read Orange Progress Green", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_Read_Orange_Progress_Green1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email Read Orange Progress Green1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_Read_Orange1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email Read Orange1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_Send_to_Many_White() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email Send to Many White", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_White_Move_Right() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email White Move Right", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_White_Progress_Green() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email White Progress Green", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Email_White_Security_Check() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Email White Security Check", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Go_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Go_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Info_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Info_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Info_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Info_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Info_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Info_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property mail() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("mail", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property MessageQueuing() As System.Drawing.Icon
			Get
				Dim obj As Object = ResourceManager.GetObject("MessageQueuing", resourceCulture)
				Return CType(obj,System.Drawing.Icon)
			End Get
		End Property
		
		Friend ReadOnly Property msg_16_group() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("msg_16_group", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property MSG_32_Private() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("MSG_32_Private", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property msg_32_send() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("msg_32_send", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Msg_Blue_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Msg_Blue_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Msg_Gold_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Msg_Gold_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property msg_Gold_32_Send() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("msg_Gold_32_Send", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Msg_Gold_32_System() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Msg_Gold_32_System", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Msg_White_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Msg_White_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Ixleza16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Ixleza16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Options_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Options_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ParnerLoggedIN_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ParnerLoggedIN_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Partner_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Partner_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Partner_24() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Partner_24", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Partner_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Partner_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Partner_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Partner_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Refresh_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Refresh_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Refresh_32__2_() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Refresh_32 (2)", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Rename_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Rename_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property user() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("user", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_green_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_green_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_green_24() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_green_24", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_green_32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_green_32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_green_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_green_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_Offline_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_Offline_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_OnLine_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_OnLine_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property User_Out_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("User_Out_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property users() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("users", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property users__3_() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("users (3)", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property warning() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Warning_16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Warning_16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Warning_48() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Warning_48", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
	End Module
End Namespace
