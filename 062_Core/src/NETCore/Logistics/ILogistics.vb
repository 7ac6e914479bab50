Namespace NETCore.Logistics
''' <summary>
''' Logistika (010 Ixleza7Logistics, trida PCL): obrazovky nakladky a planovani tras. PCL nema
''' clenu, ktere by ostatni casti volaly; rozhrani jen oznacuje tridu, kterou MapClasses preda.
''' </summary>
Public Interface ILogistics
End Interface
End Namespace
