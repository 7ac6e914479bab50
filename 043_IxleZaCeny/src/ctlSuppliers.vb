''' <summary>
''' Shows a searchable list of supplier contacts in Grd, topped by one pinned row with ID -1 that
''' stands for group-level settings. Nacist builds a single UNION query from the search text and the
''' chkZeroSupplier checkbox, loads it into Grd and pins the -1 row. InitializeLayout hides the
''' helper columns, and InitializeRow turns the hidden 0/1 columns IsGlobalVal and IsConfiguredVal
''' into check images in the visible IsGlobal and IsConfigured cells. RefreshSupplierInfo re-reads
''' one supplier and rewrites those two flags in the loaded data set. Selection changes go out as
''' OnSelect, and the Loaded flag keeps the filter controls from reloading until Nacist has run
''' once.
''' </summary>
Public Class ctlSuppliers

#Region "Events"
    ''' <summary>
    ''' Raised with whatever Grd.SelectedID returns, each time the grid selection changes.
    ''' </summary>
    Public Event OnSelect(ByVal ID As Integer)
#End Region

    ''' <summary>
    ''' Rebuilds the whole list from the database. Errors go to the shared error handler, and Loaded
    ''' is still set in Finally, so even a failed first load turns on reloading from the filter
    ''' controls.
    ''' </summary>
    Public Sub Nacist()

        Try
            Dim SQL As String
            ' Doubling single quotes keeps the search text inside the SQL string literals it is
            ' pasted into; for example, O'Neil becomes O''Neil.
            Dim Hledani As String = Replace(txtHledaniDodavatele.Text, "'", "''")

            ' The first branch always yields exactly one row with ID -1 and ID2 1. Its Info counts
            ' SKLAD_Produkty rows with ID_Level 1, and its IsConfiguredVal is 1 when
            ' SYSTEM_Kontakty_Ceny_Marze or SYSTEM_Kontakty_Ceny hold rows for ID -1. For example,
            ' counts of 2 and none give 2 + 0 > 0, so the value is 1. The second branch lists
            ' contacts with JeDodavatel_Zbozi = 1 and ID > 0, counting their ID_Level 2 products.
            ' The search filter applies only to the second branch, so the -1 row stays visible for
            ' any search. When the checkbox is off, Produkty.Pocet > 0 also drops suppliers with
            ' no products, because their LEFT JOIN count is NULL. IsGlobal and IsConfigured are
            ' NULL columns that exist only to hold images.
            SQL = "SELECT			* FROM (" & _
                " SELECT         Dodavatele.ID as ID," & _
                "                1 as ID2 ," & _
                "                '---' as Zkratka , " & _
                "				'Položky: ' + ltrim(Convert(char(10),Produkty.Pocet)) as Info," & _
                "                'NASTAVENÍ NA SKUPINY' as Dodavatel , " & _
                "				NULL as IsGlobal, " & _
                "				NULL as IsConfigured," & _
                "                0 as IsGlobalVal ," & _
                "                CASE WHEN (isnull(PocetMarzi.Pocet,0) + isnull(PocetRabatu.Pocet,0)) > 0 THEN 1 ELSE 0 END as IsConfiguredVal" & _
                " FROM			(SELECT -1 as ID) Dodavatele" & _
                "                LEFT JOIN" & _
                "                (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny_Marze GROUP BY ID_Kontakt)  PocetMarzi" & _
                "                 ON PocetMarzi.ID_Kontakt=Dodavatele.ID" & _
                "                LEFT JOIN" & _
                "                (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny GROUP BY ID_Kontakt)  PocetRabatu" & _
                "                 ON PocetRabatu.ID_Kontakt=Dodavatele.ID " & _
                "				LEFT JOIN " & _
                "				(SELECT Count(ID) as Pocet, -1 as ID_Dodavatel FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Produkty " & _
                "				ON Dodavatele.ID=Produkty.ID_Dodavatel " & _
                "				UNION							" & _
                "SELECT         SYSTEM_Kontakty.ID," & _
                "                2 as ID2 ," & _
                "                SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka , " & _
                "				'Položky: ' + ltrim(Convert(char(10),Produkty.Pocet)) as Info," & _
                "                v_KONTAKTY_Nazev.Nazev as Dodavatel , " & _
                "				NULL as IsGlobal, " & _
                "				NULL as IsConfigured," & _
                "                isnull(SYSTEM_Kontakty.Price_GlobalPricing,0) as IsGlobalVal ," & _
                "                CASE WHEN (isnull(PocetMarzi.Pocet,0) + isnull(PocetRabatu.Pocet,0)) > 0 THEN 1 ELSE 0 END as IsConfiguredVal" & _
                " FROM           SYSTEM_Kontakty" & _
                "                LEFT JOIN" & _
                "                v_KONTAKTY_Nazev" & _
                "                ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
                "                LEFT JOIN" & _
                "                (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny_Marze GROUP BY ID_Kontakt)  PocetMarzi" & _
                "                 ON PocetMarzi.ID_Kontakt=SYSTEM_Kontakty.ID" & _
                "                LEFT JOIN" & _
                "                (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny GROUP BY ID_Kontakt)  PocetRabatu" & _
                "                 ON PocetRabatu.ID_Kontakt=SYSTEM_Kontakty.ID " & _
                "				LEFT JOIN " & _
                "				(SELECT Count(ID) as Pocet, ID_Dodavatel FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2 GROUP BY ID_Dodavatel) Produkty " & _
                "				ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel" & _
                " WHERE          SYSTEM_Kontakty.JeDodavatel_Zbozi=1 AND " & _
                "				SYSTEM_Kontakty.ID > 0 AND " & _
                "				" & IIf(chkZeroSupplier.Checked, "", " Produkty.Pocet > 0 AND ") & " " & _
                "				(v_KONTAKTY_Nazev.Nazev Like '%" & Hledani & "%' OR SYSTEM_Kontakty.JeDodavatel_Zkratka Like '%" & Hledani & "%') " & _
                "				) DTBL " & _
                "ORDER BY		Dodavatel "

            Grd.LoadData(SQL, True)
            ' ID2 is 1 for the settings row and 2 for every supplier row, and it serves as the
            ' grid's row indicator data.
            Grd.RowIndicatorFieldData = "ID2"
            Grd.RowIndicatorEnabled = True

            Dim MyRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            ' Pinning the -1 row works together with FixedRowStyle.Top in the layout. This keeps
            ' it above the suppliers, even though ORDER BY Dodavatel would otherwise sort its
            ' caption in among the supplier names.
            For Each MyRow In Grd.Rows
                If MyRow.Cells("ID").Value = -1 Then
                    MyRow.AllowFixing = Infragistics.Win.DefaultableBoolean.[True]
                    MyRow.Fixed = True
                End If
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Loaded = True
        End Try
    End Sub


    ''' <summary>
    ''' Every column key here must match an alias in the Nacist query. ID, ID2 and the two Val
    ''' columns stay hidden because they only carry data for matching and for choosing images.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'Format all Columns
        With e.Layout

            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
            .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
            'pouze jedna skupina
            With .Bands(0)

                .Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                .Override.HeaderAppearance.ForeColor = Color.DimGray

                .Override.RowAlternateAppearance.BackColor = Color.White

                ' These fixed-row settings style the -1 row that Nacist pins, placing it on top
                ' with a gray background.
                .Override.FixedRowStyle = Infragistics.Win.UltraWinGrid.FixedRowStyle.Top
                .Override.FixedRowSortOrder = Infragistics.Win.UltraWinGrid.FixedRowSortOrder.Sorted
                .Override.FixedRowIndicator = Infragistics.Win.UltraWinGrid.FixedRowIndicator.Default
                .Override.FixedRowAppearance.BackColor = Color.Gainsboro
                .Override.FixedRowAppearance.BorderColor = Color.Gray

                With .Columns("ID")
                    .Header.Caption = ""
                    .Hidden = True
                End With

                With .Columns("ID2")
                    .Header.Caption = ""
                    .Hidden = True
                End With

                With .Columns("Zkratka")
                    .Header.Caption = "Zkratka"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("Info")
                    .Header.Caption = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.ForeColor = Color.DimGray
                End With

                With .Columns("Dodavatel")
                    .Header.Caption = "Dodavatel"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
                End With

                ' GP and IC cells carry no data, since the query returns NULL for them; they show
                ' only the images that InitializeRow assigns.
                With .Columns("IsGlobal")
                    .Header.Caption = "GP"
                End With

                With .Columns("IsConfigured")
                    .Header.Caption = "IC"
                End With

                With .Columns("IsGlobalVal")
                    .Header.Caption = ""
                    .Hidden = True
                End With

                With .Columns("IsConfiguredVal")
                    .Header.Caption = ""
                    .Hidden = True
                End With

            End With
        End With
    End Sub



    ''' <summary>
    ''' Runs for each row as it is set up. The Appearance objects are created once under fixed keys
    ''' in the layout's Appearances collection and then shared by every row, so later calls find
    ''' them and add no duplicates.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        'vybarvení buněk
        Dim APChecked As Infragistics.Win.Appearance
        Dim APUnChecked As Infragistics.Win.Appearance

        If Grd.DisplayLayout.Appearances.Exists("APChecked") = False Then
            APChecked = New Infragistics.Win.Appearance("APChecked")
            APChecked.Image = My.Resources.check_active_16
            Grd.DisplayLayout.Appearances.Add(APChecked)
        End If

        If Grd.DisplayLayout.Appearances.Exists("APUnChecked") = False Then
            APUnChecked = New Infragistics.Win.Appearance("APUnChecked")
            APUnChecked.Image = My.Resources.check_inactive_16_b
            Grd.DisplayLayout.Appearances.Add(APUnChecked)
        End If

        If Grd.DisplayLayout.Appearances.Exists("APGlobal") = False Then
            Dim APGlobal As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APGlobal")
            APGlobal.BackColor = Color.Gainsboro
            Grd.DisplayLayout.Appearances.Add(APGlobal)
        End If

        'chceckboxy
        If Val(e.Row.Cells("ID").Value & "") = -1 Then
            ' For the settings row only the IC cell gets an image, since its IsGlobalVal is always
            ' 0. Appending "" before Val turns a DBNull into 0, which shows as unchecked.
            If Val(e.Row.Cells("IsConfiguredVal").Value & "") = 1 Then
                e.Row.Cells("IsConfigured").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("IsConfigured").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If
        Else
            ' Supplier rows get both images, and each hidden value counts as checked only when it
            ' equals exactly 1.
            If Val(e.Row.Cells("IsGlobalVal").Value & "") = 1 Then
                e.Row.Cells("IsGlobal").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("IsGlobal").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If
            If Val(e.Row.Cells("IsConfiguredVal").Value & "") = 1 Then
                e.Row.Cells("IsConfigured").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("IsConfigured").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Updates the two flag columns in Grd.iDataSet table 0 for every row whose ID matches. This
    ''' relies on Nacist having loaded that table first. ID -1 returns at once, so the settings
    ''' row's IC flag changes only on a full Nacist. If the query reads no row, nothing is changed.
    ''' </summary>
    Public Sub RefreshSupplierInfo(ByVal IDDodavatel As Integer)

        If IDDodavatel = -1 Then Exit Sub

        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try

            ' The query does not filter on JeDodavatel_Zbozi or product counts, so it reads the
            ' contact by ID alone. PocetNastaveni is the sum of both settings counts, with a
            ' missing count taken as 0.
            cmd.CommandText = "SELECT          SYSTEM_Kontakty.ID, " & _
                "                       v_KONTAKTY_Nazev.Nazev, " & _
                "                       SYSTEM_Kontakty.JeDodavatel_Zkratka , " & _
                "                       SYSTEM_Kontakty.Price_GlobalPricing, " & _
                "                       isnull(PocetMarzi.Pocet,0) + isnull(PocetRabatu.Pocet,0) as PocetNastaveni" & _
                " FROM             SYSTEM_Kontakty with (nolock)" & _
                "                        LEFT JOIN" & _
                "                        v_KONTAKTY_Nazev  with (nolock)" & _
                "                         ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
                "                        LEFT JOIN" & _
                "                        (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny_Marze  with (nolock) GROUP BY ID_Kontakt)  PocetMarzi" & _
                "                         ON PocetMarzi.ID_Kontakt=SYSTEM_Kontakty.ID" & _
                "                        LEFT JOIN" & _
                "                        (SELECT Count (ID) as Pocet, ID_Kontakt FROM SYSTEM_Kontakty_Ceny  with (nolock) GROUP BY ID_Kontakt)  PocetRabatu" & _
                "                         ON PocetRabatu.ID_Kontakt=SYSTEM_Kontakty.ID" & _
                " WHERE          SYSTEM_Kontakty.ID=" & IDDodavatel & " "

            cmd.Connection = Core.NETCore.Database.Connection

            dr = cmd.ExecuteReader

            ' The flag columns are unlocked only for this update, and Finally locks them again
            ' whether or not the read succeeds.
            Grd.iDataSet.Tables(0).Columns("IsGlobalVal").ReadOnly = False
            Grd.iDataSet.Tables(0).Columns("IsConfiguredVal").ReadOnly = False

            If dr.Read = True Then

                For Each MyRow As DataRow In Grd.iDataSet.Tables(0).Rows
                    If Val(MyRow("ID")) = IDDodavatel Then
                        ' A Price_GlobalPricing of 1 gives 1, and anything else, NULL included,
                        ' gives 0. A PocetNastaveni of 3 gives 1, and 0 gives 0, matching the CASE
                        ' in Nacist.
                        MyRow("IsGlobalVal") = IIf(Val(dr("Price_GlobalPricing") & "") = 1, 1, 0)
                        MyRow("IsConfiguredVal") = IIf(Val(dr("PocetNastaveni") & "") > 0, 1, 0)
                    End If
                Next

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dr, cmd)

            Grd.iDataSet.Tables(0).Columns("IsGlobalVal").ReadOnly = True
            Grd.iDataSet.Tables(0).Columns("IsConfiguredVal").ReadOnly = True
        End Try
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        RaiseEvent OnSelect(Grd.SelectedID)
    End Sub

    ''' <summary>
    ''' Stays False until the first Nacist finishes, so changing the search box or checkbox before
    ''' then runs no query.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Each change of the search text re-runs the full Nacist query, rather than filtering the rows
    ''' already loaded.
    ''' </summary>
    Private Sub txtHledaniDodavatele_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHledaniDodavatele.ValueChanged
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub

    ''' <summary>
    ''' Toggling the checkbox adds or removes the Produkty.Pocet &gt; 0 condition and reloads the
    ''' list.
    ''' </summary>
    Private Sub chkZeroSupplier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZeroSupplier.CheckedChanged
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub

End Class
