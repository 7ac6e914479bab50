Namespace NETCore.Pokladna
''' <summary>
''' Rozhrani pokladnich dokladu (pridani, otevreni, tisk, odstraneni); plni ho trida PCL casti
''' Pokladna, kterou pri startu preda MapClasses (PokladniDoklad.SetNew).
''' </summary>
Public MustInherit Class IxlezaInterface_PokladniDoklad
    Inherits PokladniDoklad
    Public MustOverride Function Add() As Integer
    Public MustOverride Function Add(Typ As Enums.TypPohybu, IDMena As Int32) As Integer
    Public MustOverride Function Add(IDMena As Int32) As Integer
    Public MustOverride Function Add(IDMena As Int32, IDUzivatel As Int32, ShowTypDialog As Boolean, Optional Typ As Enums.TypPohybu = Enums.TypPohybu.PrijmovySeznam) As Integer
    Public MustOverride Sub Print(ID As Int32)
    Public MustOverride Function Delete(ID As Int32) As Boolean
End Class
End Namespace
