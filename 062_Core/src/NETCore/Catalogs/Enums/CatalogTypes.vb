Namespace NETCore.Catalogs.Enums
''' <summary>Katalog, z nehoz je cislo skupiny (SKLAD_Produkty_TecDocCCNumbers.IDType): TecDoc, nebo konstrukcni doplnky z importu cisel (022).</summary>
Public Enum CatalogTypes
    TecDoc = 1
    clcConstructionAdditionsImportTypes = 2
End Enum
End Namespace
