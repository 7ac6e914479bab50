' Fills a combo box with active suppliers to choose from.
Namespace NETCore.Partneri.Dodavatel
''' <summary>Seznamy dodavatelu.</summary>
Public Class UI

    ''' <summary>
    ''' Naplni Cbo dodavateli (SYSTEM_Kontakty.JeDodavatel=1, aktivni), vybere IDSelected; s
    ''' Prazdna je prvni polozka -1; SeZkratkou pripoji zkratku dodavatele.
    ''' </summary>
    Public Shared Sub GetList_Dodavatele(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer, ByVal Prazdna As Boolean, ByVal SeZkratkou As Boolean)
        Cbo.Items.Clear()
        ' The blank entry carries the value -1, so a caller can pass -1 as IDSelected to preselect
        ' no supplier.
        If Prazdna Then Cbo.Items.Add(-1, "")
        Dim cm As New SqlCommand("SELECT ID, NazevFirmy, JeDodavatel_Zkratka FROM SYSTEM_Kontakty WHERE isnull(JeDodavatel,0)=1 AND isnull(Archivace,0)=0 ORDER BY NazevFirmy", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Dim zkratka As String = Trim(rd("JeDodavatel_Zkratka") & "")
                ' When SeZkratkou is set and the abbreviation Z is not empty, the name N is shown
                ' as "N (Z)"; otherwise only the trimmed name appears.
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("NazevFirmy") & "") & If(SeZkratkou AndAlso zkratka.Length > 0, " (" & zkratka & ")", ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' Set after the items exist, so the value can match one of them.
        Cbo.Value = IDSelected
    End Sub

End Class
End Namespace
