' Shows catalog groups and their catalogs as a two-level grid and reloads it from the find bar.
' The constructor and the Find handler both call Nacist. Nacist queries groups and catalogs into
' one DataSet and relates them by group ID. It then binds the grid to the group table, so catalogs
' appear as child rows in band 1. Grd_InitializeLayout styles both bands after binding.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Public Class SeznamCiselniku
    Inherits IForm


#Region "Konstruktor, destruktor, inicializace ..."

    '' <summary>
    '' Inicializace - Constructor
    '' </summary>
    '' <remarks></remarks>
    Sub New()
        ' Base construction and InitializeComponent must run before Nacist, because Nacist reads
        ' AxFindBar1 and binds Grd.
        MyBase.New()
        InitializeComponent()

        ''Inicializace do databaze grafickych elementu (Hlavni strom a tlacitka) 
        Nacist()

    End Sub


#End Region

    Public Sub Nacist()
        ' Pumping messages here lets the wait cursor appear before the blocking queries start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()


        Try

            Dim SQL As String

            '' Položka levého stromu
            Dim SQLleft As String = "SELECT ID,Nazev from a_Ciselnik_Skupiny ORDER BY Nazev "


            ''''Pokud se jedna o uzel Seznam ciselnika
            SQL = "SELECT      " & _
                    "a_Ciselnik_Seznam_Ciselniku.ID,   " & _
                    "         a_Ciselnik_Seznam_Ciselniku.SkupinaID ,    " & _
                    "         a_Ciselnik_Seznam_Ciselniku.Nazev ,    " & _
                    "         a_Ciselnik_Skupiny.Nazev as Popis,    " & _
                    "         '' as Ikona" & _
                    " FROM       a_Ciselnik_Seznam_Ciselniku    " & _
                    "         LEFT JOIN a_Ciselnik_Skupiny   " & _
                    "         ON a_Ciselnik_Seznam_Ciselniku.SkupinaID=a_Ciselnik_Skupiny.ID "

            ' '' Pokud existuje filtr
            If AxFindBar1.FindedText <> "" Then
                ' The filter applies only to catalogs, not to groups. Groups with no matching
                ' catalog still show, just without children.
                SQL = "SELECT * FROM (" & SQL & ") DTBL where Nazev Like @Hledat "
            End If

            ' This wrapping always runs, so results are sorted by catalog name whether or not a
            ' filter is set.
            SQL = "SELECT * FROM (" & SQL & ") DTBL  ORDER BY Nazev "


            ''Definice zdroje dat
            Dim TblTopDA As New SqlDataAdapter(SQLleft, Database.Connection)
            Dim TblDA As New SqlDataAdapter(SQL, Database.Connection)
            If AxFindBar1.FindedText <> "" Then
                ' The search text is sent as a parameter with wildcards on both sides. For
                ' example, "ab" becomes "%ab%" and matches any name containing ab.
                TblDA.SelectCommand.Parameters.AddWithValue("@Hledat", "%" & AxFindBar1.FindedText & "%")
            End If
            Dim DS As New DataSet

            ''naplneni zdroje dat
            TblTopDA.Fill(DS, "TblTop")
            TblDA.Fill(DS, "Tbl")

            ''Definice vztahu
            DS.Relations.Add("Band 1", DS.Tables("TblTop").Columns("ID"), DS.Tables("Tbl").Columns("SkupinaID"))

            ''Vazani grafickych elementu s databazi
            Grd.SetDataBinding(DS, "TblTop")


            ''''Uvolneni z databaze
            Database.Close(TblTopDA)
            Database.Close(TblDA)

            SetTlacitka()
        Catch ex As Exception
            ' After an error, execution still continues to the cursor reset below.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub SetTlacitka()

    End Sub

    ''' <summary>
    ''' Nastaveni vzhledu mrizky
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' A click on any cell selects its whole row.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White

            e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
            e.Layout.RowConnectorColor = Color.Gray


            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never


            ' Band 0 holds groups and band 1 holds catalogs through the relation. Column 0 in each
            ' band is ID, which is hidden.
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(1).ColHeadersVisible = False
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(1).Columns(0).Hidden = True
        Catch

            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub

    ''' <summary>
    ''' Each search rebuilds the whole DataSet and rebinds the grid.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find

        ''Nacteni polozek stromu
        Nacist()

    End Sub


    ''' <summary>
    ''' Událost po změně výběru
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_AfterSelectChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        If Grd.Selected.Rows.Count = 1 AndAlso Grd.Selected.Rows(0).Band.Index = 1 Then

        End If
    End Sub
End Class
