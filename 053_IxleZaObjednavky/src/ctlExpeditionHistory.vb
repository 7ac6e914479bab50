' Shows the release history of one order item in a grid. The public Nacist(ID) stores the ID in
' iID and calls the private Nacist. That method builds a SELECT over OBJEDNAVKY_Polozky_Release,
' filtered by IDPolozka, and passes it to IxleZaGrid1.LoadData. When the grid raises
' InitializeLayout, the handler hides the key columns and sets captions, formats and widths by
' column name. Those names must therefore match the aliases in the query.
Imports Infragistics.Win.UltraWinGrid

Public Class ctlExpeditionHistory

#Region " Public Statements "

    ''' <summary>
    ''' Starts at -1 and is overwritten on every call to the public Nacist, which is the only caller
    ''' of the private loader.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Each call replaces the ID and reloads, so calling again with another ID refreshes the grid
    ''' for that item.
    ''' </summary>
    Public Sub Nacist(ByVal ID As Integer)
        iID = ID
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim qry As String = ""
        qry = qry + "SELECT		Release.ID, "
        qry = qry + "			Release.IDSklad, "
        qry = qry + "			Release.IDStredisko, "
        qry = qry + "			Release.IDUserRelease, "
        qry = qry + "			Release.IDUserCommit, "
        qry = qry + "			Release.DateReleased, "
        ' Builds the warehouse label as "(Number) Name", for example Number 12 and Name Main give
        ' "(12) Main".
        qry = qry + "			'(' + Sklady.Number + ') ' + Sklady.Name as Sklad , "
        qry = qry + "			Release.Mnozstvi, "
        qry = qry + "			Release.ClosedQty, "
        qry = qry + "			UserRelease.Uzivatel as UserReleased , "
        qry = qry + "			Release.DateCommited, "
        qry = qry + "			UserCommit.Uzivatel as UserCommited , "
        qry = qry + "			Release.WHSLocationPrimary, "
        qry = qry + "			Release.WHSLocation, "
        ' These aliases are the column names the layout handler looks up, so renaming them here
        ' means renaming them there too.
        qry = qry + "			Release.Alternative as IsAlternative, "
        qry = qry + "			Release.OrigQty as IsAlternativeOrigQty "
        qry = qry + "FROM		OBJEDNAVKY_Polozky_Release Release with (nolock) "
        ' The LEFT JOINs keep every release row even when no matching user or warehouse exists;
        ' those columns then come back NULL.
        qry = qry + "			LEFT JOIN "
        qry = qry + "			v_UZIVATELE_Jmeno UserRelease with (nolock) ON UserRelease.ID=Release.IDUserRelease "
        qry = qry + "			LEFT JOIN "
        qry = qry + "			v_UZIVATELE_Jmeno UserCommit with (nolock) ON UserCommit.ID=Release.IDUserCommit "
        qry = qry + "			LEFT JOIN "
        qry = qry + "			PROVOZOVNY_CIS_Sklady Sklady with (nolock)  ON Sklady.ID=Release.IDSklad  "
        qry = qry + "			"
        qry = qry + "			"
        ' The & operator turns the integer into text, so iID 4521 produces "WHERE
        ' Release.IDPolozka=4521".
        qry = qry & "WHERE		Release.IDPolozka=" & iID
        IxleZaGrid1.LoadData(qry, True)
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        Dim Layout As UltraGridLayout = e.Layout
        ' Only band 0 is configured, and each Columns lookup is by the name or alias the query
        ' returns.
        With Layout.Bands(0)
            .Columns("ID").Hidden = False
            .Columns("IDSklad").Hidden = True
            .Columns("IDStredisko").Hidden = True
            .Columns("IDUserRelease").Hidden = True
            .Columns("IDUserCommit").Hidden = True
            With .Columns("DateReleased")
                .Header.Caption = "Uvolněno"
                .Format = "dd.MM.yyyy HH:mm:ss"
                .Width = 110
                .MinWidth = 110
                .MaxLength = 110
            End With
            With .Columns("Sklad")
                .Header.Caption = "Sklad"
                .Width = 150
                .MinWidth = 140
            End With
            With .Columns("Mnozstvi")
                ' Chr(13) + Chr(10) is a line break, so the header shows on two lines.
                .Header.Caption = "MJ" + Chr(13) + Chr(10) + "uvolněné"
                .Width = 80
                .MinWidth = 80
                ' Equal Width, MinWidth and MaxWidth fix the column at 80.
                .MaxWidth = 80
                ' "#0.00" always shows two decimals and at least one integer digit, so 3.5 appears
                ' as 3.50.
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            With .Columns("ClosedQty")
                .Header.Caption = "MJ" + Chr(13) + Chr(10) + "uzavřené"
                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            With .Columns("UserReleased")
                .Header.Caption = "Uvolnil"
                .Width = 110
                .MinWidth = 90
            End With
            With .Columns("DateCommited")
                .Header.Caption = "Vychystáno"
                .Format = "dd.MM.yyyy HH:mm:ss"
                .Width = 110
                .MinWidth = 110
                .MaxLength = 110
            End With
            With .Columns("UserCommited")
                .Header.Caption = "Vychystal"
                .Width = 110
                .MinWidth = 110
            End With
            With .Columns("WHSLocationPrimary")
                .Header.Caption = "Pozice" + Chr(13) + Chr(10) + "primární"
                .Width = 110
                .MinWidth = 110
            End With
            With .Columns("WHSLocation")
                .Header.Caption = "Pozice"
                .Width = 110
                .MinWidth = 110
            End With
            With .Columns("IsAlternative")
                .Header.Caption = "Je" + Chr(13) + Chr(10) + "alternativní"
                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
            End With
            With .Columns("IsAlternativeOrigQty")
                .Header.Caption = "MJ" + Chr(13) + Chr(10) + "původní"
                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow

    End Sub
#End Region

End Class
