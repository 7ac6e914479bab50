' Exports payment totals of selected documents from the database behind
' Core.NETCore.Database.Connection into a newly created Access file. ExportToMDB creates the file,
' adds an Uhrady table, reads the documents and inserts one row for each. It raises OnProgress
' before and after generation and OnCheckCancel after every inserted row.
Namespace Export.VarioUhrady
Public Class Export

#Region "Events"

    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    Public Event WorkCompleted()

#End Region


    ''' <summary>
    ''' Returns an ExportResponse instead of throwing. Success gives True with an empty message.
    ''' When a handler sets Cancel, it returns True with a cancel message. Any failure gives False
    ''' with the exception text. WorkCompleted is raised only on full success.
    ''' </summary>
    Public Function ExportToMDB(ByVal File As String, ByVal DatumOd As Date, ByVal DatumDo As Date) As Global.IxleZa.EDI.Export.Export.ExportResponse
        Dim cn As OleDb.OleDbConnection = Nothing
        Dim reader As SqlClient.SqlDataReader = Nothing
        Try
            Dim Cancel As Boolean = False
            RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")

            Dim FileName As String = File
            Dim catalog As New ADOX.Catalog
            catalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName & ";Jet OLEDB:Engine Type=5")
            ' Closes the connection ADOX opened while creating the file before OleDb opens the
            ' file again. The call is late-bound, so it is resolved at run time.
            CallByName(catalog.ActiveConnection, "Close", CallType.Method)
            Dim SQL As String
            Dim AccessTable As DataTable
            Dim cmd As OleDb.OleDbCommand

            cn = New OleDb.OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & FileName)
            cn.Open()

            AccessTable = cn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, "Uhrady", "TABLE"})

            cmd = New OleDb.OleDbCommand("CREATE TABLE [Uhrady] ( Cislo_dokladu text(30), Celkem money, Uhrazeno money, Zbyva_uhradit money, Celkem_m money, Uhrazeno_m money, Zbyva_uhradit_m money )", cn)
            cmd.ExecuteNonQuery()


            ' A document is selected only if at least one of its payments falls between DatumOd at
            ' 00:00:00 and DatumDo at 23:59:59. However, uhrada sums all of its payments
            ' regardless of date, and zbyva is Castka minus that sum.
            SQL = "select DOKLADY.Cislo_Dokladu, DOKLADY.Castka,  uhrady.uhrada,  (DOKLADY.Castka - uhrady.uhrada) as zbyva from DOKLADY" & _
      " Join (select Id_doklad from doklady_uhrady where  DOKLADY_Uhrady.Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND DOKLADY_Uhrady.Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59' group by  DOKLADY_Uhrady.ID_Doklad ) uhradyDatum on uhradyDatum.ID_Doklad = doklady.ID" & _
      " Left Join (select id_doklad, sum(Castka) as uhrada from doklady_uhrady group by id_doklad) uhrady on uhrady.ID_Doklad = DOKLADY.ID" & _
      " where DOKLADY.ID_TypDokladu=2 and DOKLADY.ID_DruhDokladu in (1,6,8) order by doklady.Cislo_Dokladu asc "

            Dim cmd1 As New SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
            reader = cmd1.ExecuteReader()

            Dim sb As Text.StringBuilder = New System.Text.StringBuilder()
            RaiseEvent OnProgress(3, 2, "Export dokladů", 2, 1, "Generování exportního souboru")
            While reader.Read()


                sb.Append("INSERT INTO Uhrady VALUES (?,?,?,?,?,?,?)")


                ' Reuses the CREATE TABLE command and its connection. The ? placeholders are
                ' positional, so parameters must be added in the table's column order, and each _m
                ' column gets the same value as its counterpart.
                cmd.CommandText = sb.ToString
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Cislo_dokladu", OleDb.OleDbType.VarWChar, 30).Value = Trim(CStr(reader.Item("Cislo_Dokladu")))
                cmd.Parameters.Add("@Celkem", OleDb.OleDbType.Currency).Value = reader.Item("Castka")
                cmd.Parameters.Add("@Uhrazeno", OleDb.OleDbType.Currency).Value = reader.Item("uhrada")
                cmd.Parameters.Add("@Zbyva_uhradit", OleDb.OleDbType.Currency).Value = reader.Item("zbyva")
                cmd.Parameters.Add("@Celkem_m", OleDb.OleDbType.Currency).Value = reader.Item("Castka")
                cmd.Parameters.Add("@Uhrazeno_m", OleDb.OleDbType.Currency).Value = reader.Item("uhrada")
                cmd.Parameters.Add("@Zbyva_uhradit_m", OleDb.OleDbType.Currency).Value = reader.Item("zbyva")
                cmd.ExecuteNonQuery()
                sb.Clear()

                ' This check runs after the row is inserted, so a cancelled export leaves a file
                ' with every row written so far.
                RaiseEvent OnCheckCancel(Cancel)
                If Cancel Then Return New Global.IxleZa.EDI.Export.Export.ExportResponse(True, "Export přerušen uživatelem.")

            End While

            RaiseEvent OnProgress(3, 2, "Export dokladů", 2, 2, "Generování exportního souboru")
            Core.NETCore.Database.Close(reader, cmd1)

            RaiseEvent WorkCompleted()
            Return New Global.IxleZa.EDI.Export.Export.ExportResponse(True, "")

        Catch ex As Exception
            Return New Global.IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        Finally
            ' The IsClosed guard avoids closing a reader that was already closed on the normal
            ' path. It still closes the reader after a cancel or an exception.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If cn IsNot Nothing Then cn.Dispose()
        End Try

    End Function

End Class
End Namespace
