' Shows and edits per-season minimum and maximum quantities for one group and warehouse pair in an
' Infragistics tree, with one root node per season. The public initcontrol overload stores the
' pair in fields, and the private initcontrol reloads the tree from the database; reinitcontrol
' and the toolbar reload with the same stored pair. Editing the Min or Max cell keeps Min no
' greater than Max and tags the node with 1. Save then writes only tagged nodes through
' SaveMinMax, which raises OnChange(True) after each successful write. Save must follow
' initcontrol, because SaveMinMax reads the stored pair.
Imports System.Data.sqlclient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class ctlSeasonMinMax

    ''' <summary>
    ''' Both IDs stay -1 until the public initcontrol overload sets them; they filter the load query
    ''' and key every saved row.
    ''' </summary>
    Dim iIDSklad As Integer = -1
    Dim iIDSkupina As Integer = -1

    Public Sub initcontrol(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)

        iIDSkupina = IDSkupina
        iIDSklad = IDSklad

        initcontrol()
    End Sub
    Public Sub reinitcontrol()

        initcontrol()

    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch: it clears the nodes, then adds one node per season row,
    ''' keyed by season ID, so Save can read the ID back from the key.
    ''' </summary>
    Private Sub initcontrol()

        treeStructure.Nodes.Clear()

        Dim oCMD As New sqlCommand
        Dim RS As SqlClient.SqlDataReader = Nothing
        Try
            ' The group and warehouse filter sits inside the joined subquery rather than in a
            ' WHERE clause, so every season is listed even with no saved row; for such seasons Min
            ' and Max come back as 0.00, and ModifiedDate and Uzivatel come back as null.
            oCMD.CommandText = "SELECT         GLOBAL_CIS_Seasons.ID, " & _
                                "       GLOBAL_CIS_Seasons.Name, " & _
                                "      GLOBAL_CIS_Seasons.FromMonth, " & _
                                "      GLOBAL_CIS_Seasons.FromDay, " & _
                                "      GLOBAL_CIS_Seasons.ToMonth, " & _
                                "      GLOBAL_CIS_Seasons.ToDay, " & _
                                "      SKLAD_Produkty_MinMax_Season.ModifiedDate, " & _
                                "      isnull(SKLAD_Produkty_MinMax_Season.MJ_Min,0.00) as MJ_Min , " & _
                                "      isnull(SKLAD_Produkty_MinMax_Season.MJ_Max, 0.00) as MJ_Max, " & _
                                "       v_UZIVATELE_Jmeno.Uzivatel" & _
                                " FROM            GLOBAL_CIS_Seasons " & _
                                "                      LEFT JOIN  " & _
                                "                      (SELECT * FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@IDSkupina AND ID_Sklad=@IDSklad) SKLAD_Produkty_MinMax_Season" & _
                                "                      ON SKLAD_Produkty_MinMax_Season.ID_Season=GLOBAL_CIS_Seasons.ID" & _
                                "                      LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=SKLAD_Produkty_MinMax_Season.ModifiedIDUser "
            oCMD.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            oCMD.Parameters.AddWithValue("@IDSklad", iIDSklad)

            oCMD.Connection = Database.Connection
            RS = oCMD.ExecuteReader

            Dim oNode As UltraTreeNode
            Dim cls As UltraTreeColumnSet

            While RS.Read

                oNode = New UltraTreeNode(RS("ID"))


                treeStructure.Nodes.Add(oNode)

                cls = treeStructure.ColumnSettings.RootColumnSet

                oNode.Cells("Sezona").Value = (Trim(RS("Name") & ""))

                ' Builds the period as day.month - day.month with two-digit parts; for example,
                ' FromDay 5, FromMonth 3, ToDay 31 and ToMonth 5 give "05.03 - 31.05".
                oNode.Cells("Obdobi").Value = Format((Val(RS("FromDay") & "")), "#00") & "." & Format(Val(RS("FromMonth") & ""), "#00") & " - " & Format(Val(RS("ToDay") & ""), "#00") & "." & Format(Val(RS("ToMonth") & ""), "#00")
                oNode.Cells("Min").Value = RS("MJ_Min")
                oNode.Cells("Max").Value = RS("MJ_Max")
                oNode.Cells("Datum").Value = RS("ModifiedDate")
                oNode.Cells("Uzivatel").Value = RS("Uzivatel")

                cls = Nothing

            End While


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Runs on success and on failure, closing the reader and the command; errors are
            ' reported through ErrorHandler, and the tree keeps whatever nodes were added before
            ' the failure.
            Database.Close(RS, oCMD)
        End Try
    End Sub
    Sub ResetOC()
        ' Returns without doing anything unless the user answers Yes.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit nastavení rabatů v této skupině?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Dim oCMD As New sqlCommand
        Try

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(oCMD)
        End Try

        ' Raises OnChange with False once the user has confirmed, whether or not the Try block
        ' threw.
        RaiseEvent OnChange(False)

    End Sub
    Sub ResetOC(ByVal IDHladina As Integer)


        Dim oCMD As New sqlCommand
        Try
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(oCMD)
        End Try

        ' Raises OnChange with False; unlike the parameterless overload, this one asks for no
        ' confirmation first.
        RaiseEvent OnChange(False)
    End Sub

    ''' <summary>
    ''' Raised with True after each successful SaveMinMax, and with False by both ResetOC overloads.
    ''' </summary>
    Public Event OnChange(ByVal HasSettings As Boolean)

    ''' <summary>
    ''' Looks up the row for this season, group and warehouse. If it exists, Min, Max, the
    ''' modification date and the current user are updated by its ID. Otherwise a new ID is taken
    ''' from Database.NewID, and an UPDATE sets all key columns and values on that ID. Errors go to
    ''' ErrorHandler and skip OnChange.
    ''' </summary>
    Private Sub SaveMinMax(ByVal IDSeason As Integer, ByVal Min As Double, ByVal Max As Double)

        Try
            Dim oCmd As New SqlClient.SqlCommand("SELECT * from SKLAD_Produkty_MinMax_Season WHERE  ID_Season=@IDSeason AND        ID_Skupina=@IDSkupina AND        ID_Sklad=@IDSklad ", Database.Connection)
            oCmd.Parameters.AddWithValue("@IDSeason", IDSeason)
            oCmd.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            oCmd.Parameters.AddWithValue("@IDSklad", iIDSklad)
            Dim iID As Integer

            Dim oRS As SqlClient.SqlDataReader
            oRS = oCmd.ExecuteReader
            If oRS.Read Then
                iID = CInt(oRS("ID"))
                ' The reader is closed before the next command runs, because a SqlConnection
                ' without multiple active result sets refuses a second command while a reader is
                ' open on it.
                Database.Close(oRS, oCmd)

                oCmd = New SqlClient.SqlCommand("UPDATE     SKLAD_Produkty_MinMax_Season " & _
                                                "SET            MJ_Min=@Min,  " & _
                                                "                  MJ_Max=@Max,  " & _
                                                "                  ModifiedDate=GetDate(), " & _
                                                "                   ModifiedIDUser=@IDUser " & _
                                                "                   WHERE      ID=@ID", Database.Connection)
                oCmd.Parameters.AddWithValue("@Min", Min)
                oCmd.Parameters.AddWithValue("@Max", Max)
                oCmd.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
                oCmd.Parameters.AddWithValue("@ID", iID)

                oCmd.ExecuteNonQuery()
                Database.Close(oCmd)



            Else

                Database.Close(oRS, oCmd)
                Dim iNewId As Integer = Database.NewID("SKLAD_Produkty_MinMax_Season")
                oCmd = New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_MinMax_Season " & _
                                                "SET            ID_Season=@IDSeason, " & _
                                                "               ID_Skupina=@IDSkupina, " & _
                                                "               ID_Sklad=@IDSklad, " & _
                                                "               MJ_Min=@Min, " & _
                                                "               MJ_Max=@Max, " & _
                                                "               ModifiedDate=GetDate(), " & _
                                                "               ModifiedIDUser=@IDUser" & _
                                                " where          ID = @ID", Database.Connection)
                oCmd.Parameters.AddWithValue("@IDSeason", IDSeason)
                oCmd.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
                oCmd.Parameters.AddWithValue("@IDSklad", iIDSklad)
                oCmd.Parameters.AddWithValue("@Min", Min)
                oCmd.Parameters.AddWithValue("@Max", Max)
                oCmd.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
                oCmd.Parameters.AddWithValue("@ID", iNewId)
                oCmd.ExecuteNonQuery()
                Database.Close(oCmd)
            End If
            RaiseEvent OnChange(True)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps Min no greater than Max on the edited node by pulling the other cell along. For
    ''' example, with Max 10, entering Min 12 sets Max to 12, and with Min 6, entering Max 4 sets
    ''' Min to 4. The bold font and the Tag of 1 mark the node as edited for Save.
    ''' </summary>
    Private Sub treeStructure_CellValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeStructure.CellValueChanged

        Try

            e.Cell.Appearance.FontData.Bold = DefaultableBoolean.True

            Dim fMax As Double
            Dim fMin As Double

            Select Case e.Cell.Key
                Case "Min"
                    fMin = Database.cSysnum(CType(e.CurrentValue, String))
                    fMax = Database.cSysnum(CStr(e.Cell.Node.Cells("Max").Value & ""))

                    If fMin > fMax Then e.Cell.Node.Cells("Max").Value = fMin
                    e.Node.tag = 1
                Case "Max"
                    fMin = Database.cSysnum(CStr(e.Cell.Node.Cells("Min").Value & ""))
                    fMax = Database.cSysnum(CType(e.CurrentValue, String))
                    If fMax < fMin Then e.Cell.Node.Cells("Min").Value = fMax
                    e.Node.tag = 1
            End Select


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


        ' Sits after the Try block, so the node is updated even when conversion fails.
        e.Node.Update()
    End Sub

    ''' <summary>
    ''' Persists only nodes whose Tag is 1, passing the node key as the season ID and the cell
    ''' values converted with Database.cSysnum. Untouched seasons are never passed to SaveMinMax, so
    ''' their default zero values are not written.
    ''' </summary>
    Public Sub Save()
        Dim oMod As UltraTreeNode
        Dim fMax As Double
        Dim fMin As Double
        For Each oMod In treeStructure.Nodes


            If Val(oMod.Tag & "") = 1 Then
                fMin = Database.cSysnum(CStr(oMod.Cells("Min").Value & ""))
                fMax = Database.cSysnum(CStr(oMod.Cells("Max").Value & ""))

                SaveMinMax(Val(oMod.Key & ""), fMin, fMax)

            End If

        Next
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Aktualizovat"
                reinitcontrol()

            ' Calls Sezony.UI.List(-1), then reloads so the tree reflects the seasons as they are
            ' afterwards; either reload clears the nodes, so unsaved edits in the tree are lost.
            Case "Config"
                Sezony.UI.List(-1)
                reinitcontrol()
        End Select

    End Sub
End Class
