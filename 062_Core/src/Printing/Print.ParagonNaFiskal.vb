' Sends a receipt for an issued document to the fiscal register on this computer and, once the
' register confirms, can flag the document in DOKLADY. Each public function only picks a command
' string, the payment flag and whether to flag, then calls ParagonNaFiskal. That function reads
' the amount, opens the serial line, sends the data, closes the line, checks the returned state
' and runs the update. Previews and copies are never flagged. PARAGON and STORNO from the FT4000,
' BOWA and PosNet wrappers always are.
Imports System.Data.SqlClient
Imports Core.NETCore.Hardware

Namespace Printing
Partial Public Module Print

    ''' <summary>
    ''' Paragon IDDoklad (vydany doklad) na fiskalni pokladne tohoto pocitace (052 Tisk_Paragon):
    ''' prikaz (PARAGON, STORNO, KOPIE, NAHLED), ID, cislo a castka dokladu (hotove, nebo kartou) a
    ''' priznaky HLAVICKA (hlavicka zakaznika) a NAZEV2 (druhy nazev polozek). Zapsany original nebo
    ''' storno se u dokladu oznaci (DOKLADY.PrintedOnFiskal). Vraci, zda pokladna zapis potvrdila.
    ''' </summary>
    Private Function ParagonNaFiskal(ByVal IDDoklad As Integer, ByVal Prikaz As String, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean, ByVal Oznacit As Boolean) As Boolean
        ' The amount goes out as one payment field named by Hotovost. For example, 1234.5 paid by
        ' card becomes "PlatebniKarta=1234.50" with a dot separator. A zero or null amount makes
        ' CastkaPlatidla return Nothing, which is passed to Posli as is.
        Dim c = Global.Core.NETCore.Doklady.UniversalController.Castka(IDDoklad)
        ' Settings are loaded and a new line is opened on every call, so nothing carries over
        ' between receipts.
        Dim Linka As New FiskalniLinka(FM520_SerialPortSettings.LoadSerPortSettings)
        Dim Stav As FM520Control.NavratovyStav
        Try
            Stav = Linka.Posli(Prikaz, IDDoklad, Global.Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad), CastkaPlatidla(If(Hotovost, "Hotovost", "PlatebniKarta"), c.Castka), "HLAVICKA=" & If(Hlavicka, 1, 0), "NAZEV2=" & If(Nazev2, 1, 0))
        Finally
            ' Closing in Finally releases the port even when Posli throws. The exception then
            ' leaves the function before any flagging.
            Linka.Close()
        End Try
        ' Only OK_WithESC counts as success. Any other state shows the error text with the line's
        ' last error and returns False without touching DOKLADY.
        If Stav <> FM520Control.NavratovyStav.OK_WithESC Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad se do fiskálního modulu nezapsal: " & FM520Control.GetErrorString(Stav) & " " & Linka.PosledniChyba, MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        If Oznacit Then
            Using cn = Global.Core.NETCore.Database.Connection
                Dim cm As New SqlCommand("UPDATE DOKLADY SET PrintedOnFiskal=1 WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@ID", IDDoklad)
                cm.ExecuteNonQuery()
            End Using
        End If
        Return True
    End Function

    ''' <summary>
    ''' Original is passed as Oznacit, so it only decides whether the storno is flagged; the
    ''' register does not receive it.
    ''' </summary>
    Public Function PrintParagonStornoOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Original As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "STORNO", Hotovost, Hlavicka, Nazev2, Original)
    End Function

    Public Function PrintParagonKopieOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "KOPIE", Hotovost, Hlavicka, Nazev2, False)
    End Function

    ''' <summary>Nahled paragonu a jeho kopie na pokladne FM520: nic se neoznaci.</summary>
    Public Function PreviewParagonOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        ' Previews always send the amount as cash, whatever the document was paid with.
        Return ParagonNaFiskal(IDDoklad, "NAHLED", True, Hlavicka, Nazev2, False)
    End Function

    Public Function PreviewParagonKopieOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "NAHLEDKOPIE", True, Hlavicka, Nazev2, False)
    End Function

    ''' <summary>
    ''' The FT4000, BOWA and PosNet wrappers differ only in name: all use the same FM520 serial
    ''' settings and the same commands as the rest.
    ''' </summary>
    Public Function PrintParagonOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "PARAGON", Hotovost, Hlavicka, Nazev2, True)
    End Function

    Public Function PrintParagonStornoOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "STORNO", Hotovost, Hlavicka, Nazev2, True)
    End Function

    Public Function PrintParagonOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "PARAGON", Hotovost, Hlavicka, Nazev2, True)
    End Function

    Public Function PrintParagonStornoOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "STORNO", Hotovost, Hlavicka, Nazev2, True)
    End Function

    Public Function PrintParagonOnFiskal_PosNet(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "PARAGON", Hotovost, Hlavicka, Nazev2, True)
    End Function

    Public Function PrintParagonStornoOnFiskal_PosNet(ByVal IDDoklad As Integer, ByVal Hotovost As Boolean, ByVal Hlavicka As Boolean, ByVal Nazev2 As Boolean) As Boolean
        Return ParagonNaFiskal(IDDoklad, "STORNO", Hotovost, Hlavicka, Nazev2, True)
    End Function

End Module
End Namespace
