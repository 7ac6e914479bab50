' Links bonus points to documents: it reads a partner's balance, records spending for each
' document item and rebuilds the credit a document earns. Spending rows are keyed by document
' item, so AddUsedPoints first clears that item's earlier row, and calling it again replaces the
' spending rather than adding to it. RecountPoints also deletes a document's credit and inserts it
' again in one batch, so it can be run again after any change to the document.
Imports System.Data.SqlClient

Namespace NETCore.BonusSystem
Partial Public Class BonusPoints

    ''' <summary>Body partnera k dispozici: pripsane bez cerpanych.</summary>
    Public Shared Function AvailablePoints(ByVal IDPartner As Integer) As Double
        ' Credits minus spending. The isnull calls turn a partner with no rows into 0; for
        ' example, 120 credited and 30 spent gives 90.
        Return Database.cSysnum(Database.Scalar("SELECT (SELECT isnull(SUM(Points),0) FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Partner=@ID) - (SELECT isnull(SUM(Points),0) FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID_Partner=@ID)", "@ID", IDPartner) & "")
    End Function

    ''' <summary>Cerpani Points bodu odberatele dokladu IDDoklad polozkou IDPolozka (sleva, prodej za body).</summary>
    Public Shared Sub AddUsedPoints(ByVal IDDoklad As Integer, ByVal IDPolozka As Integer, ByVal Points As Double, ByVal InfoText As String)
        RemoveUsedPointsByDocumentItemID(IDPolozka)
        ' The partner comes from the document's ID_Kontakt. If no document has ID @Doklad, the
        ' SELECT yields no row and nothing is inserted, with no error.
        Dim cm As New SqlCommand("INSERT INTO SYSTEM_Kontakty_BonusPointsUsing (ID_Partner, Points, Date, InfoText, UserID, ID_Document, ID_DocumentItem) " &
                                 "SELECT ID_Kontakt, @Points, getdate(), @Info, @User, ID, @Polozka FROM DOKLADY WHERE ID=@Doklad", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Points", Points)
            cm.Parameters.AddWithValue("@Info", Ixleza.Controls.TSaver.TranslateObject(InfoText))
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Polozka", IDPolozka)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Odstrani cerpani bodu polozkou dokladu IDPolozka.</summary>
    Public Shared Sub RemoveUsedPointsByDocumentItemID(ByVal IDPolozka As Integer)
        Database.Execute("DELETE FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID_DocumentItem=@ID", "@ID", IDPolozka)
    End Sub

    ''' <summary>
    ''' Znovu pripise body za doklad IDDoklad: puvodni pripsani dokladu se odstrani; doklad v bonusovem
    ''' programu (a ne stornovany) dostane za kazdou polozku mnozstvi krat bodovou hodnotu nakupu jeji
    ''' skupiny.
    ''' </summary>
    Public Shared Sub RecountPoints(ByVal IDDoklad As Integer)
        ' The credit is the issued quantity of each item times the purchase point value of its
        ' product's parent, summed; for example, 3 × 5 + 2 × 10 = 35. Items whose product has no
        ' parent drop out of the join. The DELETE always runs, so a document that is not enabled,
        ' is storno, or totals 0 is left with no credit row.
        Dim cm As New SqlCommand("DELETE FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Document=@ID; " &
                                 "INSERT INTO SYSTEM_Kontakty_BonusPoints (ID_Partner, Points, Date, InfoText, UserID, ID_Document) " &
                                 "SELECT D.ID_Kontakt, SUM(isnull(P.Mnozstvi_Vydej,0) * isnull(S.BonusovySystem_BodovaHodnotaNakup,0)), getdate(), D.Cislo_Dokladu, @User, D.ID " &
                                 "FROM DOKLADY D JOIN DOKLADY_Polozky P ON P.ID_Doklad=D.ID JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt JOIN SKLAD_Produkty S ON S.ID=Pr.ID_Parent " &
                                 "WHERE D.ID=@ID AND isnull(D.BonusPointsEnabled,0)=1 AND isnull(D.Je_Storno,0)=0 GROUP BY D.ID_Kontakt, D.Cislo_Dokladu, D.ID " &
                                 "HAVING SUM(isnull(P.Mnozstvi_Vydej,0) * isnull(S.BonusovySystem_BodovaHodnotaNakup,0)) <> 0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
