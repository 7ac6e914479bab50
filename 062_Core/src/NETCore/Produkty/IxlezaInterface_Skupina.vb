Namespace NETCore.Produkty
''' <summary>
''' Rozhrani skupin zbozi, ktere implementuje cast Produkty (022, PCLSkupiny) a ktere
''' Skupina.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Skupina
    ''' <summary>Zalozi skupinu daneho typu (s pruvodcem) a vrati jeji ID.</summary>
    Function Add(ByVal Typ As Enums.TypKarty, ByVal ShowWizard As Boolean) As Integer
    ''' <summary>Otevre kartu skupiny.</summary>
    Sub Open(ByVal ID As Integer)
    ''' <summary>Zalozi skupinu (vyber typu karty).</summary>
    Sub Add()
    ''' <summary>Zalozi skupinu z predvyplnenych udaju (rychle zalozeni), vrati jeji ID.</summary>
    Function AddGroupFastMode(ByVal Predict_CisloSkupiny As String, ByVal Predict_CisloDodavatele As String, ByVal Predict_CisloTecDoc As String,
                              ByVal Predict_IDDodavatel As Integer, ByVal Predict_Nazev As String, ByVal Predict_NC As Double,
                              ByVal Predict_CreateProduct As Boolean, ByVal AllowOpen As Boolean, ByVal Open As Boolean,
                              ByVal Predict_Group As String, ByVal Predict_Subgroup As String, ByVal Predict_Sortiment As String,
                              ByVal Predict_Brand As String, ByVal PredictEndPrice As Double) As Integer
    Function AddGroupFastMode(ByVal Predict_CisloSkupiny As String, ByVal Predict_CisloDodavatele As String, ByVal Predict_CisloTecDoc As String,
                              ByVal Predict_IDDodavatel As Integer, ByVal Predict_Nazev As String, ByVal Predict_NC As Double,
                              ByVal Predict_CreateProduct As Boolean, ByVal AllowOpen As Boolean, ByVal Open As Boolean) As Integer
    ''' <summary>Vybere nahradu skupiny IDSkupina pro partnera a prijemce; vrati ID produktu.</summary>
    Function GetReplacement(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer) As Integer
End Interface
End Namespace
