Namespace NETCore.Dopravy.GEIS
''' <summary>
''' Nazvy souboru exportu pro GEIS PARCEL (044 FrmExport). Oznaceni mesice a format poradoveho
''' cisla v nazvu neukazuje zadny soubor projektu, proto zde nejsou k dispozici a rikaji to.
''' </summary>
Public Class Functions
    ''' <summary>Cislo zakaznika u GEIS (CustID dopravce).</summary>
    Public Shared Function GEIS_CustomerID(ByVal Dopravce As Integer) As String
        Return Global.Core.Doprava.Info.CustID(Dopravce)
    End Function

    Public Shared Function GetMonthMark(ByVal Mesic As Integer) As String
        Throw New NotSupportedException("Název souboru exportu GEIS (označení měsíce) není k dispozici.")
    End Function

    Public Shared Function GetStringFormated_Parcel_CC(ByVal Hodnota As String, ByVal Delka As Integer) As String
        Throw New NotSupportedException("Název souboru exportu GEIS (pořadové číslo) není k dispozici.")
    End Function

    ''' <summary>Dalsi cislo exportu GEIS.</summary>
    Public Shared Function GetNewExportNumber() As Integer
        Return Global.Core.Doprava.Info.DalsiCisloExportu(Global.Core.Doprava.Enums.Dopravci.GEIS_SK_Data)
    End Function
End Class
End Namespace
