' Holds the setup state for a control that lists document items. The setup method stores the
' document, partner, currency, rate and warranty values, picks a currency view, marks the control
' loaded and can then call the load overload without arguments. Setting the view or either
' currency ID calls SetControls at once, so one setup call runs it several times.
Imports Ixleza.Controls
Imports Core.Komponenty.Ciselniky
Imports IxleZa.Vydej.dialogy
Imports Infragistics.Win.UltraWinGrid

Partial Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

#Region "Udalosti a promenne"

    Public Event event_OnEdit As event_OnEditEventHandler
    ''' <summary>
    ''' Any assignment reruns SetControls, even one that sets the same view again.
    ''' </summary>
    Public Property ZobrazenaMena As ItemCurrencyView
        Get
            Return iZobrazenaMena
        End Get
        Set(ByVal value As ItemCurrencyView)
            iZobrazenaMena = value
            SetControls()
        End Set
    End Property

#End Region

#Region "Properties"
    ''' <summary>
    ''' The order matters: IDMenaCizi must be assigned before its backing field is tested below.
    ''' With PouzeNastavit set to True, values are only stored and nothing is loaded.
    ''' </summary>
    Public Sub Nacist(ByVal p_ID_Doklad As Integer, ByVal p_ID_Vydejka As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal p_Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal p_Zaruka_Dny As Integer, ByVal p_Zaruka_Mesice As Integer, ByVal p_Zaruka_Roky As Integer, ByVal PouzeNastavit As Boolean, ByVal JeDobropis As Boolean, ByVal JeZaloha As Boolean)

        IDDoklad = p_ID_Doklad
        IDVydejka = p_ID_Vydejka
        Me.IDPartner = IDPartner
        Me.IDPrijemce = IDPrijemce
        Kurz = p_Kurz
        Me.IDMena = IDMena
        Me.IDMenaCizi = IDMenaCizi

        iZaruka_Dny = p_Zaruka_Dny
        iZaruka_Mesice = p_Zaruka_Mesice
        iZaruka_Roky = p_Zaruka_Roky
        Me.JeDobropis = JeDobropis
        Me.JeZaloha = JeZaloha

        ' A foreign currency ID above zero selects the custom view, and zero or a negative ID
        ' falls back to the default, so IDMenaCizi 0 gives _Default.
        If Me.iIDMenaCizi > 0 Then
            ZobrazenaMena = ItemCurrencyView._Custom
        Else
            ZobrazenaMena = ItemCurrencyView._Default
        End If

        ' The flag is set before loading, so it is already true when the parameterless Nacist
        ' runs.
        iLoaded = True

        If Not PouzeNastavit Then
            Nacist()
        End If

    End Sub

    Public Property IDDoklad As Integer
    Public Property IDVydejka As Integer
    Public Property IDPartner As Integer
    Public Property IDPrijemce As Integer

    Public Property Kurz As Double

    Public Property IDMena As Integer
        Get
            Return iIDMena
        End Get
        Set(ByVal value As Integer)
            iIDMena = value
            SetControls()
        End Set
    End Property
    Public Property IDMenaCizi As Integer
        Get
            Return iIDMenaCizi
        End Get
        Set(ByVal value As Integer)
            iIDMenaCizi = value
            SetControls()
        End Set
    End Property

    Public Property JeDobropis As Boolean
    Public Property JeZaloha As Boolean

#End Region

End Class
