Namespace NETCore.BonusSystem
''' <summary>
''' Bonusove body partneru: pripsane body (SYSTEM_Kontakty_BonusPoints) a cerpani
''' (SYSTEM_Kontakty_BonusPointsUsing), oboji s vazbou na doklad (ID_Document; -1 rucni zapis).
''' Profily bodu jsou v SYSTEM_Kontakty_BonusPointsProfiles.
''' </summary>
Public Class BonusPoints

    ''' <summary>
    ''' Naplni Cbo prazdnou polozkou -1 (bez profilu) a profily bonusovych bodu a vybere IDSelected;
    ''' neni-li takovy profil (byl smazan), vybere prazdnou polozku.
    ''' </summary>
    Public Shared Sub LoadList_Profiles(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(-1, "")
        Dim cm As New SqlCommand("SELECT ID, Name FROM SYSTEM_Kontakty_BonusPointsProfiles ORDER BY Name", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Name") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
        If Cbo.SelectedIndex < 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Doklad, ke kteremu patri cerpani ID; -1, kdyz zadny.</summary>
    Public Shared Function DocumentConnectionID(ByVal IDUsing As Integer) As Integer
        Dim v As Integer = CInt(Val(Database.Scalar("SELECT ID_Document FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID=@ID", "@ID", IDUsing) & ""))
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>True, kdyz cerpani ID vzniklo z dokladu (nelze je menit rucne).</summary>
    Public Shared Function HasDocumentConnection(ByVal IDUsing As Integer) As Boolean
        Return DocumentConnectionID(IDUsing) > 0
    End Function

    ''' <summary>Odstrani cerpani ID.</summary>
    Public Shared Sub RemoveUsedPointsByID(ByVal IDUsing As Integer)
        Database.Execute("DELETE FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID=@ID", "@ID", IDUsing)
    End Sub

    ''' <summary>Odstrani vsechny body a cerpani partnera.</summary>
    Public Shared Sub RemovePointsByIDPartner(ByVal IDPartner As Integer)
        Database.Execute("DELETE FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Partner=@ID; DELETE FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID_Partner=@ID", "@ID", IDPartner)
    End Sub

    ''' <summary>
    ''' Body partnera: soucet pripsanych a cerpanych, pripsane body (ListPoints) a pohyby
    ''' (ListMovements: pripsani kladne, cerpani zaporne), od nejnovejsich.
    ''' </summary>
    Public Shared Function BonusPointsList(ByVal IDPartner As Integer) As InterfaceDefinition.RALMETECBonusSystem.BonusPoints
        Dim cm As New SqlCommand("SELECT (SELECT isnull(SUM(Points),0) FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID_Partner=@ID), (SELECT isnull(SUM(Points),0) FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Partner=@ID)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Dim r As InterfaceDefinition.RALMETECBonusSystem.BonusPoints
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            rd.Read()
            r = New InterfaceDefinition.RALMETECBonusSystem.BonusPoints(Database.cSysnum(rd(0) & ""), Database.cSysnum(rd(1) & ""))
        Finally
            Database.Close(rd, cm)
        End Try
        cm = New SqlCommand("SELECT ID, Points, Date, InfoText, UserID, ID_Document, 1 AS Pripsani FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Partner=@ID " &
                            "UNION ALL SELECT ID, Points, Date, InfoText, UserID, ID_Document, 0 FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID_Partner=@ID ORDER BY Date DESC", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            While rd.Read
                Dim body As Double = Database.cSysnum(rd("Points") & "")
                Dim datum As Date = If(IsDBNull(rd("Date")), Date.MinValue, CDate(rd("Date")))
                If CInt(rd("Pripsani")) = 1 Then
                    r.ListPoints.Add(New InterfaceDefinition.RALMETECBonusSystem.BonusPoint(CInt(rd("ID")), body, Trim(rd("InfoText") & ""), datum, True))
                Else
                    body = -body
                End If
                r.ListMovements.Add(New InterfaceDefinition.RALMETECBonusSystem.BonusMovement(CInt(rd("ID")), datum, Trim(rd("InfoText") & ""), body, NETCore.Users.User.JmenoUzivatele(CInt(Val(rd("UserID") & "")), ""), CInt(Val(rd("ID_Document") & "")), ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Pripise partnerovi pocatecni body ke dni Datum (zadane rucne, bez dokladu: ID_Document -1).
    ''' </summary>
    Public Shared Sub AddStartPoints(ByVal IDPartner As Integer, ByVal Points As Integer, ByVal Datum As Date)
        Database.Execute("INSERT INTO SYSTEM_Kontakty_BonusPoints (ID_Partner, Points, Date, InfoText, UserID, ID_Document) VALUES (@ID, @Points, @Date, @Info, @User, -1)", "@ID", IDPartner, "@Points", Points, "@Date", Datum, "@Info", Ixleza.Controls.TSaver.TranslateObject("Počáteční stav"), "@User", CurrentConnection.mdCurrent.User.ID)
    End Sub

End Class
End Namespace
