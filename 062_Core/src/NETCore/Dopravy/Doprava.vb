Namespace NETCore.Dopravy
''' <summary>
''' Skupiny doprav (trasy, DOPRAVA_CIS_SkupinyDoprav).
''' </summary>
Public Class Doprava

    ''' <summary>
    ''' Vahovy limit trasy v kg (LimitVahy); trasa bez limitu nebo neexistujici trasa da 0.
    ''' </summary>
    Public Shared Property DeliveryWeightLimit(ByVal ID As Integer) As Double
        Get
            Return Database.cSysnum(Database.Scalar("SELECT LimitVahy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", "@ID", ID) & "")
        End Get
        Set(ByVal value As Double)
            Database.Execute("UPDATE DOPRAVA_CIS_SkupinyDoprav SET LimitVahy=@LimitVahy WHERE ID=@ID", "@LimitVahy", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>Nazev trasy (NazevDopravy); neexistujici trasa da "".</summary>
    Public Shared ReadOnly Property Nazev(ByVal ID As Integer) As String
        Get
            Return Trim(Database.Scalar("SELECT NazevDopravy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", "@ID", ID) & "")
        End Get
    End Property
    ''' <summary>
    ''' Naplni Cbo dopravnimi sluzbami (DOPRAVA_CIS_SkupinyDoprav, bez zakazanych, dle nazvu) a vybere
    ''' IDSelected; s PrazdnaPolozka je prvni polozka -1 s textem TextPrazdne.
    ''' </summary>
    Public Shared Sub ListOfDopravniSluzby(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal IDSelected As Integer = -1, Optional ByVal PrazdnaPolozka As Boolean = True, Optional ByVal VcetneZakazanych As Boolean = False, Optional ByVal Serazeni As Boolean = True, Optional ByVal FormaUhrady As Payments.Enums.PaymentTypes = Payments.Enums.PaymentTypes.All, Optional ByVal TextPrazdne As String = "", Optional ByVal JenVybrana As Boolean = False)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, NazevDopravy FROM DOPRAVA_CIS_SkupinyDoprav" & If(VcetneZakazanych, "", " WHERE isnull(zakazat,0)=0") & If(Serazeni, " ORDER BY NazevDopravy", ""), Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                If Not JenVybrana OrElse CInt(rd("ID")) = IDSelected Then Cbo.Items.Add(CInt(rd("ID")), Trim(rd("NazevDopravy") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
        ' Neni-li IDSelected v seznamu, zustane vybrana prvni polozka (prazdna): volajici ctou SelectedItem.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' True, kdyz se u dopravy IDDoprava (DOPRAVA_CIS_SeznamDoprav) ma pri odeslani zasilky snimat
    ''' carovy kod (DotazNa_CarovyKod = 1); neexistujici doprava da False.
    ''' </summary>
    Public Shared Function DotazNa_CarovyKod(ByVal IDDoprava As Integer) As Boolean
        Return Val(Database.Scalar("SELECT DotazNa_CarovyKod FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", "@ID", IDDoprava) & "") = 1
    End Function

    ''' <summary>
    ''' Dopravce (DOPRAVA_CIS_SeznamDoprav) dopravni sluzby IDSkupina pro formu uhrady IDFormaUhrady: doprava
    ''' te formy uhrady, jinak doprava sluzby bez formy uhrady; -1 zadna.
    ''' </summary>
    Public Shared Function DopravakDopravniSluzbe(ByVal IDSkupina As Integer, ByVal IDFormaUhrady As Integer) As Integer
        Return Database.ScalarID("SELECT TOP 1 ID FROM DOPRAVA_CIS_SeznamDoprav WHERE SkupinaID=@S AND (ID_FormaUhrady=@F OR ID_FormaUhrady IS NULL) ORDER BY CASE WHEN ID_FormaUhrady=@F THEN 0 ELSE 1 END, ID", "@S", IDSkupina, "@F", IDFormaUhrady)
    End Function

    ''' <summary>
    ''' Podaci soubory Ceske posty: cislo podavatele dopravce (DOPRAVA_Export_Dopravci.CisloPodavatele,
    ''' typ podavatele a petimistne cislo, napr. "156234") a pocitadlo exportu, z nichz 044 FrmExport
    ''' sklada nazev souboru.
    ''' </summary>
    Public Class CzechPost
        Public Class CzechPostFileName
            Public TypPodavatele As String = ""
            ''' <summary>Prvni a druha cislice cisla podavatele.</summary>
            Public CisloPodavatele1_2 As String = ""
            ''' <summary>Treti az pata cislice cisla podavatele.</summary>
            Public CisloPodavatele3_5 As String = ""
        End Class

        ''' <summary>Rozdeli uplne cislo podavatele (typ, pak pet cislic) na casti nazvu souboru.</summary>
        Public Shared Function GetCzechPostExportFileName(ByVal CisloPodavatele As String) As CzechPostFileName
            Dim c As String = Trim(CisloPodavatele & "")
            Return New CzechPostFileName With {.TypPodavatele = Left(c, 1), .CisloPodavatele1_2 = Mid(c & "   ", 2, 2).Trim, .CisloPodavatele3_5 = Mid(c & "    ", 4, 3).Trim}
        End Function

        ''' <summary>Uplne cislo podavatele dopravce.</summary>
        Public Shared Function GetCzechPostCisloPodavatele_Kompletni(ByVal Dopravce As Integer) As String
            Dim cm As New SqlCommand("SELECT CisloPodavatele FROM DOPRAVA_Export_Dopravci WHERE ID_Dopravce=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", Dopravce)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Function

        ''' <summary>Dalsi cislo podaciho souboru dopravce.</summary>
        Public Shared Function GetExportNextNumber(ByVal Dopravce As Integer) As Integer
            Return Global.Core.Doprava.Info.DalsiCisloExportu(Dopravce)
        End Function
    End Class

    ''' <summary>Obchodni balik Ceske posty.</summary>
    Public Class CzechPost_DR
        Inherits CzechPost
    End Class

    ''' <summary>EMS Ceske posty (prevod, dobirka).</summary>
    Public Class CzechPost_EMS
        Inherits CzechPost
    End Class
End Class
End Namespace
