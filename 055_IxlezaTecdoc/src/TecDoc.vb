''' <summary>
''' Katalog TecDoc: spojeni na sluzbu katalogu (TecDocWebService, podle nastaveni IxlezaCustomURL)
''' a okna hledani, ktera hlavni okno otevira klicem TACDOC_SEARCH.
''' </summary>
Public Class TecDoc
    Private Shared iInitialized As Boolean = False
    Private Shared iTecDocWebService As Core.TecDocProxy.TecdocToCatService = Nothing
    Private Shared iDefaultInterface As TecDocSearch = Nothing

    ''' <summary>Historie hledani a vozidla zakazniku (TecDocSearchEngine); vznika v Init.</summary>
    Public Shared Property TecDocEngine As TecDocSearchEngine = Nothing

    Public Shared ReadOnly Property Initialized As Boolean
        Get
            Return iInitialized
        End Get
    End Property

    ''' <summary>
    ''' Pripravi spojeni na sluzbu katalogu. Prazdna adresa v nastaveni znamena vychozi koncovy bod sluzby.
    ''' </summary>
    Public Shared Sub Init()
        Dim url As String = Core.Setting.SettingForTecDoc.IxlezaCustomURL
        If url.Length > 0 Then
            iTecDocWebService = New Core.TecDocProxy.TecdocToCatService(url)
        Else
            iTecDocWebService = New Core.TecDocProxy.TecdocToCatService()
        End If
        TecDocEngine = New TecDocSearchEngine
        iInitialized = True
    End Sub

    Public Shared ReadOnly Property TecDocWebService As Core.TecDocProxy.TecdocToCatService
        Get
            If Not iInitialized Then Init()
            Return iTecDocWebService
        End Get
    End Property

    ''' <summary>
    ''' Zobrazi vychozi okno hledani; uz otevrene jen prenese do popredi.
    ''' </summary>
    Public Shared Function ShowDefaultTecDocInterface() As TecDocSearch
        If iDefaultInterface Is Nothing OrElse iDefaultInterface.IsDisposed Then
            iDefaultInterface = ShowNewTecDocInterface()
        Else
            iDefaultInterface.BringToFront()
            iDefaultInterface.Activate()
        End If
        Return iDefaultInterface
    End Function

    ''' <summary>
    ''' Otevre dalsi, nove okno hledani.
    ''' </summary>
    Public Shared Function ShowNewTecDocInterface() As TecDocSearch
        Dim F As New TecDocSearch
        F.Show()
        Return F
    End Function
End Class
