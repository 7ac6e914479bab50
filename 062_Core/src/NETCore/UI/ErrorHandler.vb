Namespace NETCore.UI
''' <summary>
''' Zpracovani chyb pro vsechny casti. Vystupy (okno, logy) ridi Core.Shared.ErrorHandler (038);
''' tato trida ho dedi a prijima navic typ rozhrani, ze ktereho chyba prisla.
''' </summary>
Public Class ErrorHandler
    Inherits Core.[Shared].ErrorHandler

    ''' <summary>
    ''' Typ rozhrani neni pro vystup potreba; chyba jde stejnymi vystupy jako bez nej.
    ''' </summary>
    Public Overloads Shared Sub HandleErr(ByVal Ex As Exception, ByVal Method As System.Reflection.MethodBase, ByVal InterfaceType As Core.Login.Enums.InterfaceTypes)
        Core.[Shared].ErrorHandler.HandleErr(Ex, Method)
    End Sub
    ''' <summary>Chyba z okna Owner; okno se pro vystup nepotrebuje.</summary>
    Public Overloads Shared Sub HandleErr(ByVal Ex As Exception, ByVal Method As System.Reflection.MethodBase, ByVal Owner As System.Windows.Forms.IWin32Window)
        Core.[Shared].ErrorHandler.HandleErr(Ex, Method)
    End Sub
    ''' <summary>Chyba bez udane metody: vypise se s metodou, ktera HandleErr volala.</summary>
    Public Overloads Shared Sub HandleErr(ByVal Ex As Exception)
        HandleErr(Ex, New System.Diagnostics.StackFrame(1).GetMethod())
    End Sub

    ''' <summary>Jak se chyby hlasi: jen zpravou, nebo zpravou a do logu (seznam nahrad 016 prepina pri nacitani).</summary>
    Public Enum ErrHandlerMode
        ShowMsgOnLog = 0
        ShowMsgOnly = 1
    End Enum

    Private Shared iMode As ErrHandlerMode = ErrHandlerMode.ShowMsgOnLog
    Private Shared iFormsLog As Boolean

    ''' <summary>ShowMsgOnly vypne log chyb (Core.Shared IsFormsLogEnabled); ShowMsgOnLog vrati jeho predchozi nastaveni.</summary>
    Public Shared Property HandelrMode As ErrHandlerMode
        Get
            Return iMode
        End Get
        Set(ByVal value As ErrHandlerMode)
            If value = iMode Then Return
            If value = ErrHandlerMode.ShowMsgOnly Then
                iFormsLog = IsFormsLogEnabled
                IsFormsLogEnabled = False
            Else
                IsFormsLogEnabled = iFormsLog
            End If
            iMode = value
        End Set
    End Property

End Class
End Namespace
