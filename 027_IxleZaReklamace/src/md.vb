' Derives each complaint's workflow step from its own REKLAMACE columns. It writes back the step,
' the user in charge and two row colours. UpdateStavRK and Prehodnotit_Reklamace both call
' Prepocitat, one for a single row and one for every row. Stav picks the step, Sloupce turns it
' into the column stem, and Prepocitat reads the matching columns of the settings row with ID -1.
Imports IxleZa.Reklamace.Add_Reklamace

''' <summary>
''' State of a complaint (REKLAMACE.STAV_*): which step it waits for, who handles it and the row
''' colours of the list, from the task settings (REKLAMACE_Nastaveni_Ukoly, profile -1).
''' </summary>
Module md

    ''' <summary>The step a complaint waits for, from what is filled in on it.</summary>
    Private Function Stav(ByVal Radek As DataRow) As enums_StavReklamace
        ' Concatenating with "" turns DBNull into an empty string, and Val turns that, or any
        ' text, into 0, so a missing value counts as 0.
        Dim Cislo = Function(Sloupec As String) CInt(Val(Radek(Sloupec) & ""))
        Dim Reseni As Integer = Cislo("ID_Reseni")
        ' Checked first, so a complaint marked resolved, or with solution 5, is Vyrizeno even when
        ' no product is filled in.
        If Cislo("ZAK_Vyreseno") = 1 OrElse Reseni = 5 Then Return enums_StavReklamace.Vyrizeno
        If Cislo("ID_Produkt") < 1 Then Return enums_StavReklamace.Prijeti
        If Cislo("CH_Posouzeno") <> 1 Then Return enums_StavReklamace.Posouzeni
        Select Case Reseni
            ' Example: solution 1 with RS_Dobropis_ID = 55 gives Dobropis_Odeslani; with 0 or an
            ' empty value it gives Dobropis_Vystaveni.
            Case 1 : Return If(Cislo("RS_Dobropis_ID") > 0, enums_StavReklamace.Dobropis_Odeslani, enums_StavReklamace.Dobropis_Vystaveni)
            Case 2 : Return enums_StavReklamace.Oprava_OdeslaniKOprave
            Case 3 : Return enums_StavReklamace.Vymena_Odeslani
            Case 4 : Return enums_StavReklamace.Vraceni_VraceniZpet
            ' Solution 0, an empty value or any unlisted number means the solution still has to be
            ' decided.
            Case Else : Return enums_StavReklamace.RozhodnutiReseni
        End Select
    End Function

    ''' <summary>The settings columns' stem of a step (IDU_&lt;stem&gt;, _CLR1, _CLR2).</summary>
    Private Function Sloupce(ByVal IDStav As enums_StavReklamace) As String
        If IDStav = enums_StavReklamace.RozhodnutiReseni Then Return "Rozhodnuti"
        ' The enum member name is the column stem, so renaming a member changes which settings
        ' columns are read.
        Return IDStav.ToString
    End Function

    ''' <summary>Recomputes the state of complaint ID.</summary>
    Public Sub UpdateStavRK(ByVal ID As Integer)
        Prepocitat("SELECT * FROM REKLAMACE WHERE ID=@ID", ID)
    End Sub

    ''' <summary>Recomputes the state of every complaint.</summary>
    Public Sub Prehodnotit_Reklamace()
        ' @ID=@ID is true for any non-null value, so every row is returned; the -1 only supplies
        ' the parameter.
        Prepocitat("SELECT * FROM REKLAMACE WHERE @ID=@ID", -1)
    End Sub

    Private Sub Prepocitat(ByVal Sql As String, ByVal ID As Integer)
        Dim Reklamace As New DataTable, Nastaveni As New DataTable
        Dim cmd As New SqlClient.SqlCommand(Sql, Core.NETCore.Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", ID)
            ' Both tables are fully loaded before the UPDATE loop, so the same command can then be
            ' reused for writing.
            Reklamace.Load(cmd.ExecuteReader)
            cmd.CommandText = "SELECT * FROM REKLAMACE_Nastaveni_Ukoly WHERE ID=-1"
            Nastaveni.Load(cmd.ExecuteReader)
            cmd.CommandText = "UPDATE REKLAMACE SET STAV_IDStav=@Stav, STAV_Clr1=@Clr1, STAV_Clr2=@Clr2, STAV_IDUzivatel=@Uzivatel WHERE ID=@ID"
            For Each Radek As DataRow In Reklamace.Rows
                Dim IDStav As enums_StavReklamace = Stav(Radek)
                ' Defaults used for resolved complaints or when the settings row is missing: no
                ' user (-1), white and black.
                Dim Uzivatel As Integer = -1, Clr1 As Integer = Color.White.ToArgb, Clr2 As Integer = Color.Black.ToArgb
                If IDStav <> enums_StavReklamace.Vyrizeno AndAlso Nastaveni.Rows.Count > 0 Then
                    Dim S As String = "IDU_" & Sloupce(IDStav)
                    Uzivatel = CInt(Val(Nastaveni.Rows(0)(S) & ""))
                    Clr1 = CInt(Val(Nastaveni.Rows(0)(S & "_CLR1") & ""))
                    Clr2 = CInt(Val(Nastaveni.Rows(0)(S & "_CLR2") & ""))
                End If
                ' Clears the parameters left over from the SELECT and the previous row; adding @ID
                ' again without this would duplicate the parameter name.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Stav", CInt(IDStav))
                cmd.Parameters.AddWithValue("@Clr1", Clr1)
                cmd.Parameters.AddWithValue("@Clr2", Clr2)
                cmd.Parameters.AddWithValue("@Uzivatel", Uzivatel)
                cmd.Parameters.AddWithValue("@ID", CInt(Radek("ID")))
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
End Module
