' Declares the operations an implementer must provide: plain and typed adding, a fast add from
' predicted field values, opening by ID and a replacement lookup.
Option Explicit On
Option Strict On

Namespace NETCore.Produkty
Public Interface IxlezaInterface_Skupina
  Sub Add()
  ''' <summary>
  ''' Typ comes from InterfaceDefinition.Produkty.Enums, not from NETCore.Produkty.Enums.
  ''' </summary>
  Function Add(Typ As InterfaceDefinition.Produkty.Enums.TypKarty, ShowWizard As Boolean) As Integer
  Function AddGroupFastMode(Predict_CisloSkupiny As String, Predict_CisloDodavatele As String, Predict_CisloTecDoc As String,
         Predict_IDDodavatel As Integer, Predict_Nazev As String, Predict_NC As Double,
         Predict_CreateProduct As Boolean, AllowOpen As Boolean, Open As Boolean) As Integer
  Sub Open(ID As Integer)
  Function GetReplacement(IDSkupina As Integer, IDPartner As Integer) As Integer

End Interface
End Namespace
