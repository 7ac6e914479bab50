' Loads and saves one settings row of the table REKLAMACE_Nastaveni_Ukoly, which holds twelve
' stages, each with an assigned employee, two colours and a numeric limit. Nacist reads the row
' whose ID is the class field iIDProfil into the combo boxes, colour pickers and numeric fields.
' Ulozit writes the same controls back into that row with one parameterised UPDATE. Both methods
' rely on a fixed mapping between controls and columns, so a stage added or renamed in one must be
' changed in the other too. The OK button saves and then closes the form; the cancel button only
' closes it.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.Utils

Partial Public Class NastaveniUkoluRK
    Inherits IForm

#Region "FUNKCE FORMULARE"

#Region "LOAD"

    ''' <summary>
    ''' The user combo boxes get their lists only here. If no row has the ID iIDProfil, the If below
    ''' is skipped, the combo boxes stay unfilled, and every other control keeps whatever value it
    ''' already had.
    ''' </summary>
    Public Sub Nacist()
        ' SELECT * returns every column, and each one is then read by name below. The column order
        ' in the table therefore does not matter, but a renamed or dropped column makes the reader
        ' raise an error when that name is looked up.
        Dim sql As New SqlClient.SqlCommand("SELECT * FROM REKLAMACE_Nastaveni_Ukoly where ID=" & iIDProfil, Database.Connection)
        Dim dr As SqlClient.SqlDataReader = sql.ExecuteReader

        ' Only the first row is read; any further rows with the same ID are ignored.
        If dr.Read Then
            ' Each stage follows the same pattern. The user ID is read as text, where & "" turns
            ' DBNull into an empty string, and Val parses it, giving 0 for empty or non-numeric
            ' text. CInt then converts the result, so a stored 17 passes 17 and NULL passes 0.
            ' FillListOfUsers fills the combo with all employees and is given that ID.
            Users.UI.FillListOfUsers(CBO_Prijeti, CInt(Val(dr("IDU_Prijeti") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            ' The colour column is passed as text to UtilsColor.FromIntToColor. Ulozit stores this
            ' column with UtilsColor.FromColorToInt, so load and save go through this pair of
            ' helpers.
            CLR_Prijeti_1.Color = UtilsColor.FromIntToColor(dr("IDU_Prijeti_CLR1") & "")
            CLR_Prijeti_2.Color = UtilsColor.FromIntToColor(dr("IDU_Prijeti_CLR2") & "")
            ' Val turns NULL or empty text into 0; a stored 5 gives 5.
            NM_Prijeti.Value = Val(dr("IDU_Prijeti_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Posouzeni, CInt(Val(dr("IDU_Posouzeni") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Posouzeni_1.Color = UtilsColor.FromIntToColor(dr("IDU_Posouzeni_CLR1") & "")
            CLR_Posouzeni_2.Color = UtilsColor.FromIntToColor(dr("IDU_Posouzeni_CLR2") & "")
            NM_Posouzeni.Value = Val(dr("IDU_Posouzeni_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Rozhodnuti, CInt(Val(dr("IDU_Rozhodnuti") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Rozhodnuti_1.Color = UtilsColor.FromIntToColor(dr("IDU_Rozhodnuti_CLR1") & "")
            CLR_Rozhodnuti_2.Color = UtilsColor.FromIntToColor(dr("IDU_Rozhodnuti_CLR2") & "")
            NM_Rozhodnuti.Value = Val(dr("IDU_Rozhodnuti_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Dobropis_Vystaveni, CInt(Val(dr("IDU_Dobropis_Vystaveni") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Dobropis_Vystaveni_1.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Vystaveni_CLR1") & "")
            CLR_Dobropis_Vystaveni_2.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Vystaveni_CLR2") & "")
            NM_Dobropis_Vystaveni.Value = Val(dr("IDU_Dobropis_Vystaveni_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Dobropis_Odeslani, CInt(Val(dr("IDU_Dobropis_Odeslani") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Dobropis_Odeslani_1.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Odeslani_CLR1") & "")
            CLR_Dobropis_Odeslani_2.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Odeslani_CLR2") & "")
            NM_Dobropis_Odeslani.Value = Val(dr("IDU_Dobropis_Odeslani_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Dobropis_Prijeti, CInt(Val(dr("IDU_Dobropis_Prijeti") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Dobropis_Prijeti_1.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Prijeti_CLR1") & "")
            CLR_Dobropis_Prijeti_2.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Prijeti_CLR2") & "")
            NM_Dobropis_Prijeti.Value = Val(dr("IDU_Dobropis_Prijeti_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Dobropis_Proplaceni, CInt(Val(dr("IDU_Dobropis_Proplaceni") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Dobropis_Proplaceni_1.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Proplaceni_CLR1") & "")
            CLR_Dobropis_Proplaceni_2.Color = UtilsColor.FromIntToColor(dr("IDU_Dobropis_Proplaceni_CLR2") & "")
            NM_Dobropis_Proplaceni.Value = Val(dr("IDU_Dobropis_Proplaceni_LIMIT") & "")

            ' Control and column names differ here: the Oprava_OdeslaniOpravy controls map to the
            ' IDU_Oprava_OdeslaniKOprave columns, and Ulozit uses the same pairing.
            Users.UI.FillListOfUsers(CBO_Oprava_OdeslaniOpravy, CInt(Val(dr("IDU_Oprava_OdeslaniKOprave") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Oprava_OdeslaniOpravy_1.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_OdeslaniKOprave_CLR1") & "")
            CLR_Oprava_OdeslaniOpravy_2.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_OdeslaniKOprave_CLR2") & "")
            NM_Oprava_OdeslaniOpravy.Value = Val(dr("IDU_Oprava_OdeslaniKOprave_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Oprava_PrijetiOpravy, CInt(Val(dr("IDU_Oprava_PrijetiOpravy") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Oprava_PrijetiOpravy_1.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_PrijetiOpravy_CLR1") & "")
            CLR_Oprava_PrijetiOpravy_2.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_PrijetiOpravy_CLR2") & "")
            NM_Oprava_PrijetiOpravy.Value = Val(dr("IDU_Oprava_PrijetiOpravy_LIMIT") & "")

            ' Control and column names differ here: the Oprava_OdeslaniZpet controls map to the
            ' IDU_Oprava_OdeslaniZakaznikovi columns, as they do in Ulozit.
            Users.UI.FillListOfUsers(CBO_Oprava_OdeslaniZpet, CInt(Val(dr("IDU_Oprava_OdeslaniZakaznikovi") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Oprava_OdeslaniZpet_1.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_OdeslaniZakaznikovi_CLR1") & "")
            CLR_Oprava_OdeslaniZpet_2.Color = UtilsColor.FromIntToColor(dr("IDU_Oprava_OdeslaniZakaznikovi_CLR2") & "")
            NM_Oprava_OdeslaniZpet.Value = Val(dr("IDU_Oprava_OdeslaniZakaznikovi_LIMIT") & "")

            Users.UI.FillListOfUsers(CBO_Vymena_Odeslani, CInt(Val(dr("IDU_Vymena_Odeslani") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Vymena_Odeslani_1.Color = UtilsColor.FromIntToColor(dr("IDU_Vymena_Odeslani_CLR1") & "")
            CLR_Vymena_Odeslani_2.Color = UtilsColor.FromIntToColor(dr("IDU_Vymena_Odeslani_CLR2") & "")
            NM_Vymena_Odeslani.Value = Val(dr("IDU_Vymena_Odeslani_LIMIT") & "")

            ' Control and column names differ here: the Vraceni_Odeslani controls map to the
            ' IDU_Vraceni_VraceniZpet columns, as they do in Ulozit.
            Users.UI.FillListOfUsers(CBO_Vraceni_Odeslani, CInt(Val(dr("IDU_Vraceni_VraceniZpet") & "")), Users.Enums.UserTypes.AllEmployees, False, False, False)
            CLR_Vraceni_Odeslani_1.Color = UtilsColor.FromIntToColor(dr("IDU_Vraceni_VraceniZpet_CLR1") & "")
            CLR_Vraceni_Odeslani_2.Color = UtilsColor.FromIntToColor(dr("IDU_Vraceni_VraceniZpet_CLR2") & "")
            NM_Vraceni_Odeslani.Value = Val(dr("IDU_Vraceni_VraceniZpet_LIMIT") & "")
        End If
        ' Database.Close is called after the If, so it runs whether or not a row was found.
        Database.Close(dr, sql)
    End Sub

#End Region

#End Region

#Region "ULOZENI"

    ''' <summary>
    ''' Saves the controls into the profile row iIDProfil, the row Nacist loaded (the same columns:
    ''' one user, two colours and a limit per stage). It only updates an existing row.
    ''' </summary>
    Public Sub Ulozit()
        ' One UPDATE covers all twelve stages at four columns each, plus the WHERE on ID. Every
        ' @name in this text needs a matching AddWithValue below. The values travel as parameters
        ' rather than being put into the SQL text.
        Dim cmd As New SqlClient.SqlCommand("UPDATE REKLAMACE_Nastaveni_Ukoly SET " & _
"IDU_Prijeti=@IDU_Prijeti, " & _
"IDU_Prijeti_CLR1=@IDU_Prijeti_CLR1, " & _
"IDU_Prijeti_CLR2=@IDU_Prijeti_CLR2, " & _
"IDU_Prijeti_LIMIT=@IDU_Prijeti_LIMIT, " & _
"IDU_Posouzeni=@IDU_Posouzeni, " & _
"IDU_Posouzeni_CLR1=@IDU_Posouzeni_CLR1, " & _
"IDU_Posouzeni_CLR2=@IDU_Posouzeni_CLR2, " & _
"IDU_Posouzeni_LIMIT=@IDU_Posouzeni_LIMIT, " & _
"IDU_Rozhodnuti=@IDU_Rozhodnuti, " & _
"IDU_Rozhodnuti_CLR1=@IDU_Rozhodnuti_CLR1, " & _
"IDU_Rozhodnuti_CLR2=@IDU_Rozhodnuti_CLR2, " & _
"IDU_Rozhodnuti_LIMIT=@IDU_Rozhodnuti_LIMIT, " & _
"IDU_Dobropis_Vystaveni=@IDU_Dobropis_Vystaveni, " & _
"IDU_Dobropis_Vystaveni_CLR1=@IDU_Dobropis_Vystaveni_CLR1, " & _
"IDU_Dobropis_Vystaveni_CLR2=@IDU_Dobropis_Vystaveni_CLR2, " & _
"IDU_Dobropis_Vystaveni_LIMIT=@IDU_Dobropis_Vystaveni_LIMIT, " & _
"IDU_Dobropis_Odeslani=@IDU_Dobropis_Odeslani, " & _
"IDU_Dobropis_Odeslani_CLR1=@IDU_Dobropis_Odeslani_CLR1, " & _
"IDU_Dobropis_Odeslani_CLR2=@IDU_Dobropis_Odeslani_CLR2, " & _
"IDU_Dobropis_Odeslani_LIMIT=@IDU_Dobropis_Odeslani_LIMIT, " & _
"IDU_Dobropis_Prijeti=@IDU_Dobropis_Prijeti, " & _
"IDU_Dobropis_Prijeti_CLR1=@IDU_Dobropis_Prijeti_CLR1, " & _
"IDU_Dobropis_Prijeti_CLR2=@IDU_Dobropis_Prijeti_CLR2, " & _
"IDU_Dobropis_Prijeti_LIMIT=@IDU_Dobropis_Prijeti_LIMIT, " & _
"IDU_Dobropis_Proplaceni=@IDU_Dobropis_Proplaceni, " & _
"IDU_Dobropis_Proplaceni_CLR1=@IDU_Dobropis_Proplaceni_CLR1, " & _
"IDU_Dobropis_Proplaceni_CLR2=@IDU_Dobropis_Proplaceni_CLR2, " & _
"IDU_Dobropis_Proplaceni_LIMIT=@IDU_Dobropis_Proplaceni_LIMIT, " & _
"IDU_Oprava_OdeslaniKOprave=@IDU_Oprava_OdeslaniKOprave, " & _
"IDU_Oprava_OdeslaniKOprave_CLR1=@IDU_Oprava_OdeslaniKOprave_CLR1, " & _
"IDU_Oprava_OdeslaniKOprave_CLR2=@IDU_Oprava_OdeslaniKOprave_CLR2, " & _
"IDU_Oprava_OdeslaniKOprave_LIMIT=@IDU_Oprava_OdeslaniKOprave_LIMIT, " & _
"IDU_Oprava_PrijetiOpravy=@IDU_Oprava_PrijetiOpravy, " & _
"IDU_Oprava_PrijetiOpravy_CLR1=@IDU_Oprava_PrijetiOpravy_CLR1, " & _
"IDU_Oprava_PrijetiOpravy_CLR2=@IDU_Oprava_PrijetiOpravy_CLR2, " & _
"IDU_Oprava_PrijetiOpravy_LIMIT=@IDU_Oprava_PrijetiOpravy_LIMIT, " & _
"IDU_Oprava_OdeslaniZakaznikovi=@IDU_Oprava_OdeslaniZakaznikovi, " & _
"IDU_Oprava_OdeslaniZakaznikovi_CLR1=@IDU_Oprava_OdeslaniZakaznikovi_CLR1, " & _
"IDU_Oprava_OdeslaniZakaznikovi_CLR2=@IDU_Oprava_OdeslaniZakaznikovi_CLR2, " & _
"IDU_Oprava_OdeslaniZakaznikovi_LIMIT=@IDU_Oprava_OdeslaniZakaznikovi_LIMIT, " & _
"IDU_Vymena_Odeslani=@IDU_Vymena_Odeslani, " & _
"IDU_Vymena_Odeslani_CLR1=@IDU_Vymena_Odeslani_CLR1, " & _
"IDU_Vymena_Odeslani_CLR2=@IDU_Vymena_Odeslani_CLR2, " & _
"IDU_Vymena_Odeslani_LIMIT=@IDU_Vymena_Odeslani_LIMIT, " & _
"IDU_Vraceni_VraceniZpet=@IDU_Vraceni_VraceniZpet, " & _
"IDU_Vraceni_VraceniZpet_CLR1=@IDU_Vraceni_VraceniZpet_CLR1, " & _
"IDU_Vraceni_VraceniZpet_CLR2=@IDU_Vraceni_VraceniZpet_CLR2, " & _
"IDU_Vraceni_VraceniZpet_LIMIT=@IDU_Vraceni_VraceniZpet_LIMIT where ID=@ID", Database.Connection)
        ' A combo box with no selection stores -1; otherwise the selected item's DataValue is
        ' sent. When Nacist later reads -1 back, it passes -1 to FillListOfUsers as the selected
        ' ID.
        cmd.Parameters.AddWithValue("@IDU_Prijeti", If(CBO_Prijeti.SelectedItem Is Nothing, -1, CBO_Prijeti.SelectedItem.DataValue))
        ' The colour goes through UtilsColor.FromColorToInt, so the column keeps the integer form
        ' that Nacist turns back into a Color with FromIntToColor.
        cmd.Parameters.AddWithValue("@IDU_Prijeti_CLR1", UtilsColor.FromColorToInt(CLR_Prijeti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Prijeti_CLR2", UtilsColor.FromColorToInt(CLR_Prijeti_2.Color))
        ' The limit is turned into text and parsed by Val, which reads a leading number with '.'
        ' as the decimal point; a value of 3 is stored as 3. AddWithValue infers the SQL type from
        ' the Double that Val returns.
        cmd.Parameters.AddWithValue("@IDU_Prijeti_LIMIT", Val(NM_Prijeti.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni", If(CBO_Posouzeni.SelectedItem Is Nothing, -1, CBO_Posouzeni.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_CLR1", UtilsColor.FromColorToInt(CLR_Posouzeni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_CLR2", UtilsColor.FromColorToInt(CLR_Posouzeni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_LIMIT", Val(NM_Posouzeni.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti", If(CBO_Rozhodnuti.SelectedItem Is Nothing, -1, CBO_Rozhodnuti.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_CLR1", UtilsColor.FromColorToInt(CLR_Rozhodnuti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_CLR2", UtilsColor.FromColorToInt(CLR_Rozhodnuti_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_LIMIT", Val(NM_Rozhodnuti.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni", If(CBO_Dobropis_Vystaveni.SelectedItem Is Nothing, -1, CBO_Dobropis_Vystaveni.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_CLR1", UtilsColor.FromColorToInt(CLR_Dobropis_Vystaveni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_CLR2", UtilsColor.FromColorToInt(CLR_Dobropis_Vystaveni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_LIMIT", Val(NM_Dobropis_Vystaveni.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani", If(CBO_Dobropis_Odeslani.SelectedItem Is Nothing, -1, CBO_Dobropis_Odeslani.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_CLR1", UtilsColor.FromColorToInt(CLR_Dobropis_Odeslani_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_CLR2", UtilsColor.FromColorToInt(CLR_Dobropis_Odeslani_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_LIMIT", Val(NM_Dobropis_Odeslani.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti", If(CBO_Dobropis_Prijeti.SelectedItem Is Nothing, -1, CBO_Dobropis_Prijeti.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_CLR1", UtilsColor.FromColorToInt(CLR_Dobropis_Prijeti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_CLR2", UtilsColor.FromColorToInt(CLR_Dobropis_Prijeti_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_LIMIT", Val(NM_Dobropis_Prijeti.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni", If(CBO_Dobropis_Proplaceni.SelectedItem Is Nothing, -1, CBO_Dobropis_Proplaceni.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_CLR1", UtilsColor.FromColorToInt(CLR_Dobropis_Proplaceni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_CLR2", UtilsColor.FromColorToInt(CLR_Dobropis_Proplaceni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_LIMIT", Val(NM_Dobropis_Proplaceni.Value & ""))
        ' Control and parameter names differ here: the Oprava_OdeslaniOpravy controls fill the
        ' IDU_Oprava_OdeslaniKOprave parameters, mirroring the pairing in Nacist.
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniKOprave", If(CBO_Oprava_OdeslaniOpravy.SelectedItem Is Nothing, -1, CBO_Oprava_OdeslaniOpravy.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniKOprave_CLR1", UtilsColor.FromColorToInt(CLR_Oprava_OdeslaniOpravy_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniKOprave_CLR2", UtilsColor.FromColorToInt(CLR_Oprava_OdeslaniOpravy_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniKOprave_LIMIT", Val(NM_Oprava_OdeslaniOpravy.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Oprava_PrijetiOpravy", If(CBO_Oprava_PrijetiOpravy.SelectedItem Is Nothing, -1, CBO_Oprava_PrijetiOpravy.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Oprava_PrijetiOpravy_CLR1", UtilsColor.FromColorToInt(CLR_Oprava_PrijetiOpravy_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_PrijetiOpravy_CLR2", UtilsColor.FromColorToInt(CLR_Oprava_PrijetiOpravy_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_PrijetiOpravy_LIMIT", Val(NM_Oprava_PrijetiOpravy.Value & ""))
        ' Control and parameter names differ here: the Oprava_OdeslaniZpet controls fill the
        ' IDU_Oprava_OdeslaniZakaznikovi parameters, mirroring Nacist.
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniZakaznikovi", If(CBO_Oprava_OdeslaniZpet.SelectedItem Is Nothing, -1, CBO_Oprava_OdeslaniZpet.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniZakaznikovi_CLR1", UtilsColor.FromColorToInt(CLR_Oprava_OdeslaniZpet_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniZakaznikovi_CLR2", UtilsColor.FromColorToInt(CLR_Oprava_OdeslaniZpet_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Oprava_OdeslaniZakaznikovi_LIMIT", Val(NM_Oprava_OdeslaniZpet.Value & ""))
        cmd.Parameters.AddWithValue("@IDU_Vymena_Odeslani", If(CBO_Vymena_Odeslani.SelectedItem Is Nothing, -1, CBO_Vymena_Odeslani.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Vymena_Odeslani_CLR1", UtilsColor.FromColorToInt(CLR_Vymena_Odeslani_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Vymena_Odeslani_CLR2", UtilsColor.FromColorToInt(CLR_Vymena_Odeslani_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Vymena_Odeslani_LIMIT", Val(NM_Vymena_Odeslani.Value & ""))
        ' Control and parameter names differ here: the Vraceni_Odeslani controls fill the
        ' IDU_Vraceni_VraceniZpet parameters, mirroring Nacist.
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet", If(CBO_Vraceni_Odeslani.SelectedItem Is Nothing, -1, CBO_Vraceni_Odeslani.SelectedItem.DataValue))
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_CLR1", UtilsColor.FromColorToInt(CLR_Vraceni_Odeslani_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_CLR2", UtilsColor.FromColorToInt(CLR_Vraceni_Odeslani_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_LIMIT", Val(NM_Vraceni_Odeslani.Value & ""))
        ' @ID is the same iIDProfil that Nacist loaded, so the save targets the row shown on the
        ' form. If no row has that ID, ExecuteNonQuery changes nothing and raises no error.
        cmd.Parameters.AddWithValue("@ID", iIDProfil)
        ' An error from ExecuteNonQuery is not caught here; it reaches the caller after the
        ' Finally block has run.
        Try
            cmd.ExecuteNonQuery()
        Finally
            ' Database.Close sits in Finally, so it is called whether the update succeeds or
            ' throws.
            Database.Close(cmd)
        End Try
    End Sub

#End Region

#Region "UDALOSTI"

    ''' <summary>Uložit: saves the task settings and closes the form.</summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saving comes before Close, so the controls are read while the form is still open. If
        ' Ulozit throws, Close is never reached and the form stays open with the user's edits.
        Ulozit()
        Me.Close()
    End Sub

    ''' <summary>Zavřít: closes the form without saving.</summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Nothing is written, so edits made since Nacist are discarded and the row keeps its
        ' stored values.
        Me.Close()
    End Sub

#End Region

End Class
