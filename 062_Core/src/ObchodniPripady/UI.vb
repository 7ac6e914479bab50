Namespace ObchodniPripady
''' <summary>
''' Obchodni pripady z jinych casti: karta pripadu se otevira pres NETCore.ObchodniPripady.Pripad.
''' </summary>
Public Class UI

    ''' <summary>Otevre kartu obchodniho pripadu ID (cast ObchodniPripady).</summary>
    Public Shared Sub Edit(ByVal ID As Integer)
        NETCore.ObchodniPripady.Pripad.ActiveClass.Open(ID)
    End Sub

    ''' <summary>Naplni combo stavy obchodnich pripadu (PRIPADY_CIS_Stavy) a vybere IDStav.</summary>
    Public Shared Sub GetList_StavPripadu(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDStav As Integer)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM PRIPADY_CIS_Stavy ORDER BY ID", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
        Cbo.Value = IDStav
        If Cbo.SelectedIndex < 0 AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Vyhodnoti stav zpracovani pripadu ID: naklady a vynosy znovu secte z pripojenych dokladu
    ''' (PRIPADY_Doklady.ID_Typ 1 naklady, 2 vynosy), jako to dela karta pripadu.
    ''' </summary>
    Public Shared Sub Vyhodnotit_StavZpracovani(ByVal ID As Integer)
        Dim cm As New SqlCommand("UPDATE PRIPADY SET " &
            "Naklady=isnull((SELECT Sum(Castka_Zaklad) FROM DOKLADY JOIN PRIPADY_Doklady ON PRIPADY_Doklady.ID_Doklad=DOKLADY.ID WHERE PRIPADY_Doklady.ID_Typ=1 AND PRIPADY_Doklady.ID_Pripad=@ID),0.00), " &
            "Vynosy=isnull((SELECT Sum(Castka_Zaklad) FROM DOKLADY JOIN PRIPADY_Doklady ON PRIPADY_Doklady.ID_Doklad=DOKLADY.ID WHERE PRIPADY_Doklady.ID_Typ=2 AND PRIPADY_Doklady.ID_Pripad=@ID),0.00) " &
            "WHERE ID=@ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        cm.ExecuteNonQuery()
        NETCore.Database.Close(cm)
    End Sub

End Class
End Namespace
