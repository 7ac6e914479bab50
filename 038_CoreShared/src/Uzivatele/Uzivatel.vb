Namespace Uzivatele
Public Class Uzivatel

End Class

Public Class UI

    ''' <summary>
    ''' funkce vraci pole ID uzivatelů, kterým jsou predázterovány(odesílány) zprávy .... podle pobocky v zavislosti na nastavení jednotlivých uživatelů
    ''' </summary>
    Public Shared Function GetMessageRecipientsByBranch(ByVal IDStredisko As Integer) As List(Of Integer)
        Dim myOutPut As New List(Of Integer)

        Dim cmdMySql As New SqlClient.SqlCommand()
        Dim MyDataReader As SqlClient.SqlDataReader = Nothing

        cmdMySql.Connection = Database.Connection

        Try
            Dim strSQL As String = ""

            ' The join with UZIVATELE supplies the branch from set_ID_Stredisko. Users flagged
            ' SystemHidden are left out, and NULL counts as not hidden.
            strSQL = "SELECT " & _
                     "     v_UZIVATELE_Seznam.ID,       " & _
                     "     v_UZIVATELE_Seznam.Date_Valid,        " & _
                     "     v_UZIVATELE_Seznam.Je_Supervisor,       " & _
                     "     v_UZIVATELE_Seznam.Je_Uzivatel,       " & _
                     "     v_UZIVATELE_Seznam.Je_Uzivatel_Aktivni,       " & _
                     "     v_UZIVATELE_Seznam.Je_Zamestnanec,       " & _
                     "     v_UZIVATELE_Seznam.Je_Zamestnanec_Aktivni,       " & _
                     "     v_UZIVATELE_Seznam.Is_Pokladna,       " & _
                     "     v_UZIVATELE_Seznam.Uzivatel ,        " & _
                     "     UZIVATELE.Je_Ridic ," & vbTab & vbTab & vbTab & vbTab & "UZIVATELE.set_ID_Stredisko as ID_Stredisko" & _
                     " FROM " & _
                     "      v_UZIVATELE_Seznam " & _
                     "                LEFT JOIN UZIVATELE ON UZIVATELE.ID=v_UZIVATELE_Seznam.ID" & _
                     " WHERE " & _
                     "     isnull(v_UZIVATELE_Seznam.SystemHidden,0)=0 "

            ' ber jen ta ID ,kde  ID_Stredisko odpovida , resp. nejsou NULL
            strSQL = "SELECT " & _
                     "* " & _
                     "FROM (" & _
                              strSQL & _
                     ") DTBL WHERE ID_Stredisko=" & IDStredisko

            'filtr na uzivatele a aktivitu !!!!
            strSQL = "SELECT " & _
                     "* " & _
                     "FROM (" & _
                              strSQL & _
                     ") DTBL WHERE isnull(Je_Uzivatel,0)=1 AND isnull(Je_Uzivatel_Aktivni,0)=1"

            ' stejne jako v ostatnich seznamech uzivatelu serazeni dle jmena uzivatele vzestupne
            strSQL = "SELECT " & _
                     "* " & _
                     "FROM (" & _
                              strSQL & _
                     ") DTBL  Order by Uzivatel"

            cmdMySql.CommandText = strSQL

            MyDataReader = cmdMySql.ExecuteReader()

            Do While MyDataReader.Read()
                ' The list keeps the Uzivatel order from the query and holds each ID once, even if
                ' the join returns repeated rows.
                If Not myOutPut.Contains(CInt(MyDataReader.Item("ID"))) Then
                    myOutPut.Add(CInt(MyDataReader.Item("ID")))
                End If
            Loop
            MyDataReader.Close()


        Finally
            ' An error goes on to the caller, so it is not mistaken for a branch with no recipients;
            ' the reader and command are closed on every path.
            Database.Close(MyDataReader, cmdMySql)
        End Try

        Return myOutPut
    End Function


    ''' <summary>
    ''' funkce vraci pole ID uzivatelů, kterým jsou predázterovány(odesílány) zprávy .... všem naktivním uzivatelum
    ''' </summary>
    Public Shared Function GetMessageRecipientsAll() As List(Of Integer)
        Dim myOutPut As New List(Of Integer)

        Dim cmdMySql As New SqlClient.SqlCommand()
        Dim MyDataReader As SqlClient.SqlDataReader = Nothing

        cmdMySql.Connection = Database.Connection

        Try
            Dim strSQL As String = ""

            ' Same query as GetMessageRecipientsByBranch without the branch filter, so active
            ' users with any branch or none are included.
            strSQL = "SELECT " & _
                     "     v_UZIVATELE_Seznam.ID,       " & _
                     "     v_UZIVATELE_Seznam.Date_Valid,        " & _
                     "     v_UZIVATELE_Seznam.Je_Supervisor,       " & _
                     "     v_UZIVATELE_Seznam.Je_Uzivatel,       " & _
                     "     v_UZIVATELE_Seznam.Je_Uzivatel_Aktivni,       " & _
                     "     v_UZIVATELE_Seznam.Je_Zamestnanec,       " & _
                     "     v_UZIVATELE_Seznam.Je_Zamestnanec_Aktivni,       " & _
                     "     v_UZIVATELE_Seznam.Is_Pokladna,       " & _
                     "     v_UZIVATELE_Seznam.Uzivatel ,        " & _
                     "     UZIVATELE.Je_Ridic ," & vbTab & vbTab & vbTab & vbTab & "UZIVATELE.set_ID_Stredisko as ID_Stredisko" & _
                     " FROM " & _
                     "      v_UZIVATELE_Seznam " & _
                     "                LEFT JOIN UZIVATELE ON UZIVATELE.ID=v_UZIVATELE_Seznam.ID" & _
                     " WHERE " & _
                     "     isnull(v_UZIVATELE_Seznam.SystemHidden,0)=0 "

            'filtr na uzivatele a aktivitu !!!!
            strSQL = "SELECT " & _
                     "* " & _
                     "FROM (" & _
                              strSQL & _
                     ") DTBL WHERE isnull(Je_Uzivatel,0)=1 AND isnull(Je_Uzivatel_Aktivni,0)=1"

            ' stejne jako v ostatnich seznamech uzivatelu serazeni dle jmena uzivatele vzestupne
            strSQL = "SELECT " & _
                     "* " & _
                     "FROM (" & _
                              strSQL & _
                     ") DTBL  Order by Uzivatel"

            cmdMySql.CommandText = strSQL

            MyDataReader = cmdMySql.ExecuteReader()

            Do While MyDataReader.Read()
                If Not myOutPut.Contains(CInt(MyDataReader.Item("ID"))) Then
                    myOutPut.Add(CInt(MyDataReader.Item("ID")))
                End If
            Loop
            MyDataReader.Close()


        Finally
            ' As in the branch version, an error goes on to the caller, so it is not mistaken for
            ' having no active users.
            Database.Close(MyDataReader, cmdMySql)
        End Try

        Return myOutPut
    End Function
End Class
End Namespace
