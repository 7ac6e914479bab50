' Writes a history row for one SYSTEM_Kontakty_Slevy discount entry by comparing its stored state
' against values the logger already holds. FinishLog calls GetItemID to find the entry by its five
' key IDs, reads that row's current rabat, marze, end-price charge and ValidTo into the New*
' values, and classifies the change from IDOriginal and the looked-up ID. It then writes the key
' IDs, the Orig* and New* values, the user and the change type into the
' GLOBAL_CHL_SYSTEM_Kontakty_Slevy row chosen by Core.NETCore.Database.NewID. IDOriginal and the
' Orig* values are read as they stand when FinishLog runs, so they are what gets logged as the
' original state. GetItemID returns -1 for "no row" and 0 for "lookup failed", and FinishLog
' depends on that split.
Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm

#Region "ZmenovyLogger"

    Partial Private Class ChangeLogger
        ''' <summary>
        ''' These numbers are what ends up in ChangeIDType; _NA (-1) stays when the ID pair fits no
        ''' branch, e.g. IDOriginal = -1 and IDNew = -1.
        ''' </summary>
        Public Enum ChangeTypes
            _NA = -1
            Created = 1
            Updated = 2
            Delete = 3
        End Enum

        ''' <summary>
        ''' Only entry point of the logger; it fills IDNew and the New* values itself, so callers
        ''' set only the key IDs, IDOriginal and the Orig* values first.
        ''' </summary>
        Public Sub FinishLog()
            IDNew = GetItemID()
            ' 0 means the lookup itself failed (already reported), so no history row is written.
            If IDNew = 0 Then Exit Sub
            Dim cmdT As New SqlClient.SqlCommand
            Dim rT As SqlClient.SqlDataReader = Nothing
            cmdT.Connection = Core.NETCore.Database.Connection
            Try
                ' When IDNew is -1 (no matching row) this read is skipped and the New* values keep
                ' whatever they already held, which is what gets logged.
                If IDNew > 0 Then ' Nacist vsechny aktualni hodnoty
                    cmdT.CommandText = "SELECT" + vbTab + vbTab + "Rabat_Procenta, " + _
                    vbTab + vbTab + vbTab + "Marze_Procenta_Min, " + _
                    vbTab + vbTab + vbTab + "Rabat_Procenta_Min, " + _
                    vbTab + vbTab + vbTab + "Marze_Procenta, " + _
                    vbTab + vbTab + vbTab + "EndPriceCharge, " + _
                    vbTab + vbTab + vbTab + "ValidTo" + _
                    " FROM" + vbTab + vbTab + "SYSTEM_Kontakty_Slevy with (nolock)" + _
                    " WHERE" + vbTab + vbTab + "ID=@ID"
                    cmdT.Parameters.AddWithValue("@ID", IDNew)
                    rT = cmdT.ExecuteReader
                    ' If the row no longer exists at this point, the New* values are likewise left
                    ' unchanged.
                    If rT.Read Then
                        NewRabat = rT.Item("Rabat_Procenta")
                        NewMinMarze = rT.Item("Marze_Procenta_Min")
                        NewMinRabat = rT.Item("Rabat_Procenta_Min")
                        NewMarze = rT.Item("Marze_Procenta")
                        NewPlatnostDo = rT.Item("ValidTo")
                        NewEndPriceCharge = rT.Item("EndPriceCharge")
                    End If
                    ' The reader must be closed before cmdT runs the UPDATE, because ADO.NET
                    ' rejects a second command on a connection that still has an open reader
                    ' unless multiple active result sets are enabled.
                    rT.Close()
                End If

                ' Trace: IDOriginal 12 with IDNew -1 gives Delete, -1 with 57 gives Created, 12
                ' with 12 gives Updated; IDNew is never 0 here because of the early exit.
                Dim eChangeType As ChangeTypes = ChangeTypes._NA
                If IDOriginal > 0 And IDNew = -1 Then
                    eChangeType = ChangeTypes.Delete
                ElseIf IDOriginal = -1 And IDNew >= 0 Then
                    eChangeType = ChangeTypes.Created
                ElseIf IDOriginal > 0 And IDNew > 0 Then
                    eChangeType = ChangeTypes.Updated
                End If
                ' The value returned for the log table's name decides which log row the UPDATE
                ' below writes to.
                Dim newIdentLoad As Integer = Core.NETCore.Database.NewID("GLOBAL_CHL_SYSTEM_Kontakty_Slevy")

                ' Each Orig/New value becomes the literal NULL when it is DBNull, otherwise it
                ' goes through cSysnum then cSQLnum (cSQLDat for ValidTo). Concatenating the enum
                ' yields its number, so Updated gives ChangeIDType=2; ChangeDate takes the server
                ' clock via GetDate().
                cmdT.CommandText = "UPDATE" + vbTab + vbTab + "GLOBAL_CHL_SYSTEM_Kontakty_Slevy SET" + _
                vbTab + vbTab + vbTab + _
                    vbTab + "ID_Zakaznik=" & IDPartner & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ID_Hladina=" & IDHladina & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ID_Dodavatel=" & IDDodavatel & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ID_Skupina=" & IDSkupina & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ID_Skupina_Typ=" & IDSkupinaTyp & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_Rabat_Procenta=" & _
                        IIf(IsDBNull(OrigRabat), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(OrigRabat & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_Marze_Procenta_Min=" & _
                        IIf(IsDBNull(OrigMinMarze), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(OrigMinMarze & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_Rabat_Procenta_Min=" & _
                        IIf(IsDBNull(OrigMinRabat), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(OrigMinRabat & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_Marze_Procenta=" & _
                        IIf(IsDBNull(OrigMarze), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(OrigMarze & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_ValidTo=" & _
                        IIf(IsDBNull(OrigPlatnostDo), "NULL", Core.NETCore.Database.cSQLDat(OrigPlatnostDo & "")) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "Orig_EndPriceCharge=" & _
                        IIf(IsDBNull(OrigEndPriceCharge), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(OrigEndPriceCharge & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_Rabat_Procenta=" & _
                        IIf(IsDBNull(NewRabat), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(NewRabat & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_Marze_Procenta_Min=" & _
                        IIf(IsDBNull(NewMinMarze), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(NewMinMarze & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_Rabat_Procenta_Min=" & _
                        IIf(IsDBNull(NewMinRabat), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(NewMinRabat & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_Marze_Procenta=" & _
                        IIf(IsDBNull(NewMarze), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(NewMarze & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_ValidTo=" & _
                        IIf(IsDBNull(NewPlatnostDo), "NULL", Core.NETCore.Database.cSQLDat(NewPlatnostDo & "")) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "New_EndPriceCharge=" & _
                        IIf(IsDBNull(NewEndPriceCharge), "NULL", Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(NewEndPriceCharge & ""))) & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ChangeDate=GetDate() , " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ChangeIDUser=" & Core.CurrentConnection.mdCurrent.User.ID & ", " + _
                vbTab + vbTab + vbTab + vbTab + _
                    vbTab + "ChangeIDType=" & eChangeType & " " + _
                "FROM" + _
                vbTab + vbTab + vbTab + "GLOBAL_CHL_SYSTEM_Kontakty_Slevy " + _
                "WHERE" + _
                vbTab + vbTab + "ID=" & newIdentLoad

                cmdT.ExecuteNonQuery()
            Catch ex As Exception
                ' Errors are reported and not rethrown, so a failure anywhere after the lookup
                ' leaves no history row and the caller carries on.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                ' Runs whether the read or the UPDATE succeeded or failed.
                Core.NETCore.Database.Close(cmdT)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the ID of the SYSTEM_Kontakty_Slevy row matching all five key IDs, -1 when none
        ''' matches, and 0 when the query throws.
        ''' </summary>
        Private Function GetItemID() As Integer
            Dim cmdT As New SqlClient.SqlCommand
            cmdT.Connection = Core.NETCore.Database.Connection
            Dim off As Integer
            Try
                cmdT.CommandText = "SELECT" + vbTab + vbTab + "ID" + _
                " FROM" + vbTab + vbTab + vbTab + "SYSTEM_Kontakty_Slevy with (nolock)" + _
                " WHERE" + vbTab + vbTab + "ID_Zakaznik=@IDPartner AND " + _
                vbTab + vbTab + vbTab + vbTab + vbTab + "ID_Hladina=@IDHladina AND " + _
                vbTab + vbTab + vbTab + vbTab + vbTab + "ID_Dodavatel=@IDDodavatel AND " + _
                vbTab + vbTab + vbTab + vbTab + vbTab + "ID_Skupina=@IDSkupina AND " + _
                vbTab + vbTab + vbTab + vbTab + vbTab + "ID_Skupina_Typ=@IDSkupinaTyp"
                cmdT.Parameters.AddWithValue("@IDPartner", IDPartner)
                cmdT.Parameters.AddWithValue("@IDHladina", IDHladina)
                cmdT.Parameters.AddWithValue("@IDDodavatel", IDDodavatel)
                cmdT.Parameters.AddWithValue("@IDSkupina", IDSkupina)
                cmdT.Parameters.AddWithValue("@IDSkupinaTyp", CInt(IDSkupinaTyp))

                ' ExecuteScalar returns Nothing when no row matches; appending "" turns that into
                ' an empty string and Val("") gives 0. With several matches, the first row's ID is
                ' taken.
                off = Val(cmdT.ExecuteScalar & "")

                ' Moving "not found" to -1 keeps 0 free to mean an error, which FinishLog tests
                ' before anything else.
                If off = 0 Then off = -1

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                ' A failed lookup returns 0, which FinishLog takes as "state unknown" and logs
                ' nothing.
                off = 0
            Finally
                ' Runs on both the success and the error path.
                Core.NETCore.Database.Close(cmdT)
            End Try
            Return off
        End Function
    End Class

#End Region

End Class
