' Edits rebate and minimum-margin percentages per price level for one combination of contact,
' group, group type and area. The public initcontrol stores that key, sets the Rabat column
' caption, then the private initcontrol fills the tree with one node per price level from
' GLOBAL_Cenovehladiny, joined to any saved SYSTEM_Kontakty_Ceny row for the key. Editing a Rabat
' or MinMarze cell either saves the level through SaveOC or, when both cells are empty, deletes it
' through ResetOC(IDHladina). ResetOC() deletes every row for the key after confirmation, and each
' write path raises OnRabatChange. The public initcontrol must run first, because every SQL
' statement is built from the stored key fields.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty
Imports Core.Shared.NETCore.Ceny
Imports Core.Shared.NETCore

Public Class ctlSlevy

#Region " Constructor "

    Public Sub New()

        InitializeComponent()

    End Sub

#End Region

#Region " Local Properties "

    ''' <summary>
    ''' Key fields start at -1 until initcontrol sets them. An area of -1 matches rows whose ID_Area
    ''' is NULL, because each query compares isnull(ID_Area,-1).
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' The cast gives the enum field the same -1 unset marker as the integer key fields.
    ''' </summary>
    Private iIDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu = CType(-1, Core.NETCore.Produkty.Enums.UrovenSkladu)
    Private iIDArea As Integer = -1
    Private iTypSlevy As Core.Shared.NETCore.Ceny.Enums.TypSlevy = Nothing

#End Region

#Region " User Interface "

    ''' <summary>
    ''' Stores the key used by all later queries and reloads the tree. The column caption depends on
    ''' the discount type.
    ''' </summary>
    Public Sub initcontrol(ByVal IDDodavatel As Integer, ByVal IDSkupina As Integer, ByVal IDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu, ByVal IDArea As Integer, ByVal TypSlevy As Core.Shared.NETCore.Ceny.Enums.TypSlevy)

        ''nahodime si lokalni promenne
        iIDDodavatel = IDDodavatel
        iIDSkupina = IDSkupina
        iIDSkupinaTyp = IDSkupinaTyp
        iIDArea = IDArea
        iTypSlevy = TypSlevy

        ' There is no Case Else, so any other TypSlevy value leaves the Rabat header text as it
        ' was.
        Select Case iTypSlevy
            Case Core.Shared.NETCore.Ceny.Enums.TypSlevy.PomerYM
                treeStructure.ColumnSettings.RootColumnSet.Columns("Rabat").Text = "Poměr (%) / Rabat (%)"
            Case Core.Shared.NETCore.Ceny.Enums.TypSlevy.PomerRabat
                treeStructure.ColumnSettings.RootColumnSet.Columns("Rabat").Text = "Poměr (%)"
            Case Core.Shared.NETCore.Ceny.Enums.TypSlevy.Rabat
                treeStructure.ColumnSettings.RootColumnSet.Columns("Rabat").Text = "Rabat (%)"
        End Select


        initcontrol()

    End Sub

    ''' <summary>
    ''' Reloads with the key already stored and leaves the column caption unchanged.
    ''' </summary>
    Public Sub reinitcontrol()

        initcontrol()

    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch, so edited-cell bolding from earlier edits disappears with
    ''' the old nodes.
    ''' </summary>
    Private Sub initcontrol()

        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim oTreeNodOC As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim oCCSetOC As Infragistics.Win.UltraWinTree.UltraTreeColumnSet

        ''otrimme treeviewu
        treeStructure.Nodes.Clear()

        ''budem coby
        Try

            ''priprvenem si comand
            cmd.CommandText = "" & _
                             "SELECT         GLOBAL_Cenovehladiny.ID, " & _
                             "                SYSTEM_Kontakty_Ceny.ID as ID_Cena, " & _
                             "               GLOBAL_Cenovehladiny.Rabat_Procenta AS      Rabat_Puvodni, " & _
                             "               SYSTEM_Kontakty_Ceny.Rabat_Procenta AS Rabat, " & _
                             "               SYSTEM_Kontakty_Ceny.Marze_Procenta_Min AS Marze_Procenta_Min, " & _
                             "               GLOBAL_Cenovehladiny.Nazev " & _
                             " FROM           GLOBAL_Cenovehladiny LEFT OUTER JOIN " & _
                             "               (SELECT	* " & _
                             "                 FROM		SYSTEM_Kontakty_Ceny where " & _
                             "							ID_Skupina=" & iIDSkupina & " AND " & _
                             "							ID_Skupina_Typ=" & iIDSkupinaTyp & " AND " & _
                             "							ID_Kontakt=" & iIDDodavatel & " AND " & _
                             "							isnull(ID_Area,-1)=" & iIDArea & _
                             "				 ) SYSTEM_Kontakty_Ceny ON GLOBAL_Cenovehladiny.ID = SYSTEM_Kontakty_Ceny.ID_Hladina" & _
                             " WHERE          GLOBAL_Cenovehladiny.ID > 0 " & _
                             " ORDER BY GLOBAL_Cenovehladiny.Nazev asc "

            cmd.Connection = Database.Connection
            dr = cmd.ExecuteReader

            While dr.Read
                ' The node key is the price-level ID, and the cell handler parses it back with Val
                ' to know which level to save or delete.
                oTreeNodOC = New Infragistics.Win.UltraWinTree.UltraTreeNode(dr("ID"))
                Me.treeStructure.Nodes.Add(oTreeNodOC)

                oCCSetOC = treeStructure.ColumnSettings.RootColumnSet

                ' Appending "" turns a DBNull name into an empty string.
                oTreeNodOC.SetCellValue(oCCSetOC.Columns("Nazev"), dr("Nazev") & "")
                oTreeNodOC.SetCellValue(oCCSetOC.Columns("RabatOrig"), dr("Rabat_Puvodni"))
                oTreeNodOC.SetCellValue(oCCSetOC.Columns("Rabat"), dr("Rabat"))
                oTreeNodOC.SetCellValue(oCCSetOC.Columns("MinMarze"), dr("Marze_Procenta_Min"))

                oCCSetOC = Nothing
            End While

        Catch ex As Exception
            ' Errors are reported and not rethrown, so the tree may stay partly filled.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, closing the reader and the command.
            Database.Close(dr, cmd)
        End Try


    End Sub

    ''' <summary>
    ''' Deletes every saved level for the current key. OnRabatChange(False) is raised after the Try
    ''' block, so it is raised whether or not the delete succeeded.
    ''' </summary>
    Public Sub ResetOC()

        Dim cmd As New SqlClient.SqlCommand

        ''opravdu?
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit nastavení rabatů v této skupině?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Return
        End If

        Try

            ''priprvenem si comand
            cmd.CommandText = "" & _
            "DELETE     SYSTEM_Kontakty_Ceny where " & _
            "     ID_Skupina=" & iIDSkupina & " AND " & _
            "            ID_Skupina_Typ=" & iIDSkupinaTyp & " AND " & _
            "            ID_Kontakt=" & iIDDodavatel & " AND isnull(ID_Area,-1)=" & iIDArea & " "

            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

            ''reinitneme control :)
            initcontrol()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

        RaiseEvent OnRabatChange(False)

    End Sub

    ''' <summary>
    ''' Deletes one level's row, then counts the rows left for the key. Example: with two levels
    ''' saved, clearing one leaves a count of 1 and raises True, while clearing the last leaves 0
    ''' and raises False. If anything throws, bHasSettings stays False.
    ''' </summary>
    Public Sub ResetOC(ByVal IDHladina As Integer)

        Dim cmd As New SqlClient.SqlCommand
        Dim bHasSettings As Boolean = False

        Try

            cmd.CommandText = "" & _
            "DELETE     SYSTEM_Kontakty_Ceny where " & _
            "     ID_Skupina=" & iIDSkupina & " AND " & _
            "            ID_Skupina_Typ=" & iIDSkupinaTyp & " AND " & _
            "            ID_Kontakt=" & iIDDodavatel & " AND isnull(ID_Area,-1)=" & iIDArea & " AND " & _
            "            ID_Hladina=" & IDHladina

            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

            ' The same command object is reused, and its parameters are added only now, after the
            ' delete has already run without them.
            cmd.CommandText = "SELECT COUNT(*) FROM SYSTEM_Kontakty_Ceny where ID_Skupina=@IDSkupina AND ID_Skupina_Typ=@IDSkupinaTyp AND ID_Kontakt=@IDKontakt AND isnull(ID_Area,-1)=@IDArea"
            cmd.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            ' The enum is passed to the parameter as its integer value.
            cmd.Parameters.AddWithValue("@IDSkupinaTyp", CInt(iIDSkupinaTyp))
            cmd.Parameters.AddWithValue("@IDKontakt", iIDDodavatel)
            cmd.Parameters.AddWithValue("@IDArea", iIDArea)
            bHasSettings = CInt(cmd.ExecuteScalar()) > 0

            ''reinitneme control :)
            initcontrol()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

        RaiseEvent OnRabatChange(bHasSettings)

    End Sub

    ''' <summary>
    ''' Tells the host whether the current key still has any saved rebate settings.
    ''' </summary>
    Public Event OnRabatChange(ByVal HasSettings As Boolean)

    ''' <summary>
    ''' Saves one level, updating the existing row for key plus level or filling a new one. There is
    ''' no Try block, so a failing query propagates out to the cell-changed handler.
    ''' </summary>
    Private Sub SaveOC(ByVal IDHladina As Integer, ByVal Rabat As Object, ByVal MinMarze As Object)

        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim iIDPrider As Integer
        Dim iID As Integer

        cmd = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Ceny " & _
                                       "WHERE  " & _
                                       "       ID_Kontakt=" & iIDDodavatel & " AND " & _
                                       "        ID_Hladina=" & IDHladina & " AND" & _
                                       "        ID_Skupina=" & Me.iIDSkupina & " AND" & _
                                       "        ID_Skupina_Typ=" & Me.iIDSkupinaTyp & " AND" & _
                                       "        isnull(ID_Area,-1)=" & Me.iIDArea, Database.Connection)
        dr = cmd.ExecuteReader
        ''dodavatel uz existoval
        If dr.Read Then
            ' The reader is closed before the next command because that command uses the same
            ' Database.Connection.
            iIDPrider = dr("ID")
            Database.Close(dr, cmd)

            'alter
            cmd = New SqlClient.SqlCommand("" & _
              "UPDATE     SYSTEM_Kontakty_Ceny " & _
              "SET            Rabat_Procenta=" & IIf(Not IsDBNull(Rabat), Database.cSQLnum(Database.cSysnum(Rabat & "")), "NULL") & ", " & _
              "                  Marze_Procenta_Min=" & IIf(Not IsDBNull(MinMarze), Database.cSQLnum(Database.cSysnum(MinMarze & "")), "NULL") & " " & _
              "WHERE      ID=" & iIDPrider, Database.Connection)

            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Else
            Database.Close(dr, cmd)

            'new
            iID = Database.NewID("SYSTEM_Kontakty_Ceny")

            cmd = New SqlClient.SqlCommand("" & _
                                           "UPDATE SYSTEM_Kontakty_Ceny " & _
                                           "SET " & _
                                           "ID_Kontakt=" & Me.iIDDodavatel & ", " & _
                                           "ID_Hladina=" & IDHladina & ", " & _
                                           "ID_Skupina=" & Me.iIDSkupina & ", " & _
                                           "ID_Skupina_Typ=" & Me.iIDSkupinaTyp & ", " & _
                                           "Rabat_Procenta=" & IIf(Not IsDBNull(Rabat), Database.cSQLnum(Database.cSysnum(Rabat & "")), "NULL") & ", " & _
                                           "Marze_Procenta_Min=" & IIf(Not IsDBNull(MinMarze), Database.cSQLnum(Database.cSysnum(MinMarze & "")), "NULL") & ", " & _
                                           "ID_Area=" & Me.iIDArea & " " & _
                                           "where ID = " & iID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End If

        ' Reached only when no query threw, and a row for this level now exists, so True is
        ' passed.
        RaiseEvent OnRabatChange(True)

    End Sub

    ''' <summary>
    ''' Bolds the edited cell to mark changes made in this session, then saves or deletes that
    ''' level.
    ''' </summary>
    Private Sub treeStructure_CellValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeStructure.CellValueChanged

        Dim x As Object
        Dim y As Object

        DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' The new value comes from e.CurrentValue and the other column's value from the node.
        ' Example: clearing Rabat while MinMarze holds 5 calls SaveOC with DBNull and 5, but
        ' clearing both deletes the level's row.
        Select Case DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Key
            Case "Rabat"
                x = e.CurrentValue
                y = DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Cells("MinMarze").Value
                If IsDBNull(x) And IsDBNull(y) Then
                    ' Val turns the node key, with "" appended, into the price-level ID.
                    Me.ResetOC(CInt(Val(DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Key & "")))
                Else
                    Me.SaveOC(CInt(Val(DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Key & "")), x, y)
                End If
            Case "MinMarze"
                x = DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Cells("Rabat").Value
                y = e.CurrentValue
                If IsDBNull(x) And IsDBNull(y) Then
                    Me.ResetOC(CInt(Val(DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Key & "")))
                Else
                    Me.SaveOC(CInt(Val(DirectCast(e, Infragistics.Win.UltraWinTree.CellEventArgs).Cell.Node.Key & "")), x, y)
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Selection changes trigger no action.
    ''' </summary>
    Private Sub treeStructure_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeStructure.AfterSelect

    End Sub


#End Region

End Class
