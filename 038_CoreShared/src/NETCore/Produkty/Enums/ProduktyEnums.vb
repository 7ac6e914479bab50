' Defines the product card enumerations for price control, card type, supplier type, search field,
' number type and stock level. Where a member marks the unset value, it is minus one.
Option Explicit On
Option Strict On

Namespace NETCore.Produkty.Enums
Public Enum ZpusobRizeniCeny
  _unknown = -1
  Vlastni = 1
  PodleRidicihoDodavatele = 2
  PodleRidiciKarty = 3
End Enum

Public Enum TypKarty
  _unknown = -1
  Produkt = 1
  Sluzba = 2
  PodporaProdeje = 3
  Vyrobek = 4
End Enum

Public Enum SupplierType
  _unknown = -1

  Individual = 2
  Slave = 3
End Enum

Public Enum FindOptions
  ProductCode = 1
  ProductName = 2
  ProductBrand = 3
  ProductDescriptionInternal = 5
  ProductDescriptionEshop = 6
  OENumber = 7
  All = 9
  ' Kontaktni centrum (016, frmContactCenter): nabidka, kde hledat.
  ProductNumber = ProductCode
  ''' <summary>
  ''' These aliases share values with earlier members. Parsing either name yields the same value,
  ''' while Enum.ToString may return either name.
  ''' </summary>
  Manufacturer = ProductBrand
  Note = ProductDescriptionInternal
  WebContentShort = ProductDescriptionEshop
  OE_Number = OENumber
End Enum

Public Enum NumberType
  _NA = -1
  CatalogNumber = 1
  CrossReferenceNumber = 2
End Enum

Public Enum UrovenSkladu
  _unknown = -1

  ProduktovaSkupina = 1
  ProduktovaPodskupina = 2
  Sortiment = 3
  Nazev = 4
End Enum
End Namespace
