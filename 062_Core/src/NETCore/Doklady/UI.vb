Namespace NETCore.Doklady
''' <summary>
''' Vyber dokladu (DOKLADY) v dialogu, jak ho casti volaji: doklady partnera podle druhu (prijate
''' typ 1, vydane typ 2, factoring typ 5, interni a zapocty ostatni typy) a stavu uhrady.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Nabidne doklady partnera IDKontakt (Filtr Vse: vsech partneru) a vrati ID oznacenych;
    ''' prazdny seznam, kdyz uzivatel vyber zrusi.
    ''' </summary>
    Public Shared Function ListGroup(ByVal IDKontakt As Integer, ByVal Filtr As Core.Seznam_Doklady.FiltrKontaktu, ByVal VeiwPrijateDoklady As Boolean, ByVal ViewVydaneDoklady As Boolean, ByVal ViewInterniDoklady As Boolean, ByVal ViewFactoring As Boolean, ByVal ViewZapocty As Boolean, ByVal StavUhrady As Vydane.Enums.StavUhrady) As List(Of Integer)
        Dim Result As New List(Of Integer)
        Dim Typy As New List(Of String)
        If VeiwPrijateDoklady Then Typy.Add("D.ID_TypDokladu=1")
        If ViewVydaneDoklady Then Typy.Add("D.ID_TypDokladu=2")
        If ViewFactoring Then Typy.Add("D.ID_TypDokladu=5")
        If ViewInterniDoklady Or ViewZapocty Then Typy.Add("isnull(D.ID_TypDokladu,-1) NOT IN (1,2,5,6)")
        If Typy.Count = 0 Then Return Result
        Dim cm As New SqlCommand("SELECT D.ID, D.Cislo_Dokladu, D.Datum, D.Datum_Splatnost, D.Castka, T.Nazev AS Typ FROM DOKLADY D LEFT JOIN DOKLADY_CIS_Typy T ON T.ID=D.ID_TypDokladu " &
                                 "WHERE (@Vsichni=1 OR D.ID_Kontakt=@Kontakt) AND isnull(D.Je_Storno,0)=0 AND (@Stav=-1 OR isnull(D.Je_Uhrazeno,0)=@Stav) AND (" & String.Join(" OR ", Typy) & ") ORDER BY D.Datum DESC, D.ID DESC", Database.Connection)
        cm.Parameters.AddWithValue("@Vsichni", If(Filtr = Core.Seznam_Doklady.FiltrKontaktu.Vse, 1, 0))
        cm.Parameters.AddWithValue("@Kontakt", IDKontakt)
        cm.Parameters.AddWithValue("@Stav", CInt(StavUhrady))
        Dim tbl As New DataTable
        Try
            tbl.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        Using frm As New Form, grd As New DataGridView, btnOK As New Button
            frm.Name = "ListGroup"
            frm.Text = Ixleza.Controls.TSaver.TranslateObject("Výběr dokladů")
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ClientSize = New Size(560, 360)
            grd.Name = "Grd"
            grd.Dock = DockStyle.Fill
            grd.ReadOnly = True
            grd.AllowUserToAddRows = False
            grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grd.MultiSelect = True
            grd.DataSource = tbl
            btnOK.Name = "BtnOK"
            btnOK.Text = "OK"
            btnOK.Dock = DockStyle.Bottom
            btnOK.DialogResult = DialogResult.OK
            frm.Controls.Add(grd)
            frm.Controls.Add(btnOK)
            frm.AcceptButton = btnOK
            If frm.ShowDialog() = DialogResult.OK Then
                For Each r As DataGridViewRow In grd.SelectedRows
                    Result.Add(CInt(r.Cells("ID").Value))
                Next
                Result.Sort()
            End If
        End Using
        Return Result
    End Function

End Class
End Namespace
