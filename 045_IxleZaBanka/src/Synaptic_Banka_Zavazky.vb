' Lists documents whose remaining amount is still open and lets the user act on them. Nacist
' builds a layered SQL query from the filter bar, fills a table and binds it to the grid.
' Grd_InitializeLayout then sets captions, formats and the sum footer. Grd_InitializeRow fills the
' derived cells of each row: the remaining amount, the payment state, the due state and the
' signed-lock marker. Toolbar clicks open, delete, export or turn the selection into a bank order,
' and reload through Nacist, while Set_Tlacitka keeps Edit and Delete enabled only while rows are
' selected.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.Login
Imports Core.NETCore.Database
Imports Core.Utils
Imports System.ComponentModel
Imports System.Resources
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.Localization

''' <summary>
''' Keeps no data of its own between loads: each Nacist call replaces the grid's data source with a
''' new table, and every derived cell is recomputed from it.
''' </summary>
Public Class Synaptic_Banka_Zavazky
    Inherits UserControl

	''' <summary>
	''' Each active filter wraps the query built so far in "SELECT * from (...) alias WHERE ...".
	''' Outer filters therefore see the aliased column names (Castka, Nazev_Firmy, VariabilniSymbol,
	''' Datum) rather than the table columns. The order is date, then text, then amount, and the
	''' ORDER BY wrapper goes on last.
	''' </summary>
	Sub Nacist()
        ' The matching RaiseProgress() call sits after the Try block, so the progress indicator is
        ' cleared both after a successful load and after a handled error.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(2, 1, "Načítání...")

        Try
            Dim Pom As String

            ' Returns one row per document whose absolute remaining amount exceeds 0.009, so
            ' anything that rounds to zero cents is dropped: 0.004 is excluded and 0.01 is kept.
            ' Amounts pass through ABS, so documents with negative sums show positive values. The
            ' join condition with MIN(U2.ID) attaches at most one bank account per contact, so a
            ' contact with several accounts does not duplicate rows, and a document without an
            ' account still appears with an empty Ucet. The '---' columns are placeholders that
            ' Grd_InitializeRow overwrites.
            Pom = "SELECT      dbo.std_Doklady.ID,            dbo.std_Doklady.ID_Kontakt,            dbo.std_Doklady.ID_Sklad,            " & _
                  "dbo.std_Doklady.ID_Stredisko,            dbo.std_Doklady.ID_TypDokladu,            dbo.std_Doklady.ID_DruhDokladu,            " & _
                  "dbo.std_Doklady.Datum_Prijeti,            ABS(dbo.std_Doklady.Castka_Fakturovano) as Castka_Nase ,            " & _
                  "dbo.std_Doklady.ID_Mena,            dbo.std_Doklady.Kurz,            dbo.std_HlavniBankovniUcet.ID as ID_Ucet ,            " & _
                  "dbo.std_Doklady.Je_Uhrazeno,            dbo.std_Doklady.Podepsano,            '---' as Zamek,            " & _
                  "dbo.std_Doklady.Nazev_Firmy,            dbo.std_Doklady.Datum,            dbo.std_Doklady.Datum_Splatnost,            " & _
                  "'---' as Stav_Splatnost,            ABS(dbo.std_Doklady.Castka_Fakturovano) as Castka_Fakturovano,            " & _
                  "ABS(dbo.std_Doklady.Castka_Uhrazena) as Castka_Uhrazena ,            " & _
                  "ABS(dbo.std_Doklady.Zbyva_Uhradit) AS Castka,            dbo.std_Doklady.Mena_Cizi as Mena,            " & _
                  "dbo.std_Doklady.FormaUhrady ,            dbo.std_HlavniBankovniUcet.Ucet,            dbo.std_Doklady.Typ_Dokladu ,            " & _
                  "dbo.std_Doklady.DruhDokladu ,            dbo.std_Doklady.VariabilniSymbol,            dbo.std_Doklady.KonstantniSymbol,            " & _
                  "dbo.std_Doklady.SpecifickySymbol,            dbo.std_Doklady.DopravaOB ,            '---' as Stav,            " & _
                  "dbo.std_Doklady.Poznamka FROM       dbo.std_Doklady LEFT OUTER JOIN            dbo.std_HlavniBankovniUcet ON " & _
                  "dbo.std_Doklady.ID_Kontakt = dbo.std_HlavniBankovniUcet.ID_Kontakt AND dbo.std_HlavniBankovniUcet.ID = (SELECT MIN(U2.ID) FROM dbo.std_HlavniBankovniUcet U2 WHERE U2.ID_Kontakt = dbo.std_Doklady.ID_Kontakt) WHERE      ABS(dbo.std_Doklady.Zbyva_Uhradit) > 0.009  "

            ' Select Case True runs the first case whose expression is True; with a single case it
            ' acts as an If. The bounds cover whole days, from 00:00:00 of FilterDateFrom to
            ' 23:59:59 of FilterDateTo, so a document dated late on the last day is still
            ' included.
            Select Case True
                Case AxFindBar1.FilterDate
                    Dim pom4 As String = " WHERE  Datum >=' " + Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") + " 00:00:00' AND " & _
                                         "        Datum <=' " + Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") + " 23:59:59' "
                    Pom = "SELECT * from (" & Pom & ") DTBLTEXT " & pom4
            End Select

            Select Case True
                Case Trim(AxFindBar1.FindedText) <> ""
                    Dim pom5 As String = " WHERE VariabilniSymbol like @FindedText OR " & _
                                         "Nazev_Firmy like @FindedText "
                    Pom = "SELECT * from (" & Pom & ") DTBLTEXT " & pom5
            End Select


            Select Case True
                ' Both bounds are inclusive and apply to Castka, the absolute remaining amount: a
                ' range of 100 to 500 keeps rows of exactly 100.00 and 500.00.
                Case AxFindBar1.FilterValue
                    Dim pom2 As String = " WHERE Castka>=@ValueFrom  AND " & _
                                         "Castka <=@ValueTo "
                    Pom = "SELECT * from (" & Pom & ") DTBLCASTKA " & pom2
            End Select

            ' Sorts newest IDs first. Because this wrapper is applied after all filters, the
            ' ordering applies to the filtered result; header clicks in the grid can re-sort it
            ' later.
            Pom = "SELECT * from (" & Pom & ") DTBLORDER ORDER BY ID Desc "

            Dim _Adapter As New SqlClient.SqlDataAdapter(Pom, Connection)
            ' Each parameter is added under the same condition that put its name into the SQL
            ' above, so the command always binds exactly the names the query uses. Any change to
            ' one condition must be matched in the other.
            If Trim(AxFindBar1.FindedText) <> "" Then
                _Adapter.SelectCommand.Parameters.AddWithValue("@FindedText", "%" & AxFindBar1.FindedText & "%")
            End If
            If AxFindBar1.FilterValue Then
                _Adapter.SelectCommand.Parameters.AddWithValue("@ValueFrom", AxFindBar1.FilterValueFrom)
                _Adapter.SelectCommand.Parameters.AddWithValue("@ValueTo", AxFindBar1.FilterValueTo)
            End If

            Dim _DataSet As New DataSet
            Dim _DataView As New DataView

            ' The due date is made read-only so grid editing cannot change it, because
            ' Grd_InitializeRow derives Stav_Splatnost from it.
            _Adapter.Fill(_DataSet, "Tbl")
            _DataSet.Tables(0).Columns("Datum_Splatnost").ReadOnly = True
            _DataView.Table = _DataSet.Tables(0)
            ' The grid is bound here, after Fill, so a failing query jumps to the Catch before
            ' rebinding and leaves the previous rows on screen.
            Grd.DataSource = _DataView.Table

            Close(_Adapter)

            ' The selection may have changed with the new data source, so the buttons are
            ' re-evaluated. The refresh then fires InitializeRow for every row so that all derived
            ' cells are recomputed.
            Set_Tlacitka()
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub


    ''' <summary>
    ''' Column formatting runs each time the grid is bound. Columns 0 to 10 are hidden by position
    ''' and match the first eleven SELECT fields, from ID to ID_Ucet, so reordering the query
    ''' changes which columns disappear.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Podepsano").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            ' Two-part captions are joined with vbCrLf, which relies on ColHeaderLines = 2 set
            ' below to show both lines.
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = Translator.LocalizedString(267)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(268) & vbCrLf & "" & Translator.LocalizedString(269)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(270) & vbCrLf & "" & Translator.LocalizedString(271)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(272) & vbCrLf & "" & Translator.LocalizedString(273)
            Grd.DisplayLayout.Bands(0).Columns("Stav_Splatnost").Header.Caption = Translator.LocalizedString(274) & vbCrLf & "" & Translator.LocalizedString(275)
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(276)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(277) & vbCrLf & "" & Translator.LocalizedString(278)
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = Translator.LocalizedString(279) & vbCrLf & "" & Translator.LocalizedString(280)
            Grd.DisplayLayout.Bands(0).Columns("Typ_Dokladu").Header.Caption = Translator.LocalizedString(281) & vbCrLf & "" & Translator.LocalizedString(282)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(283) & vbCrLf & "" & Translator.LocalizedString(284)
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Header.Caption = Translator.LocalizedString(285) & vbCrLf & "" & Translator.LocalizedString(286)
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Header.Caption = Translator.LocalizedString(287) & vbCrLf & "" & Translator.LocalizedString(288)
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Header.Caption = Translator.LocalizedString(289) & vbCrLf & "" & Translator.LocalizedString(290)
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(291)
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = Translator.LocalizedString(292) & vbCrLf & "" & Translator.LocalizedString(293)
            Grd.DisplayLayout.Bands(0).Columns("DopravaOB").Header.Caption = Translator.LocalizedString(294) & vbCrLf & "" & Translator.LocalizedString(295)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = Translator.LocalizedString(296)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(297)

            Grd.DisplayLayout.Bands(0).Columns("Zamek").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            ' Amount columns show two decimal places, with their digit groups separated by spaces.
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Stav").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"

            Grd.DisplayLayout.Bands(0).Columns("Zamek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Ucet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Typ_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Stav").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Width = 45

            ' Summaries are cleared before one is added so that a repeated layout initialization
            ' does not stack a second sum. Summaries(0) therefore always refers to the sum of
            ' Castka added on the next line.
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(0).SummaryPositionColumn = Grd.DisplayLayout.Bands(0).Columns("Castka")

            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = CType(2, Infragistics.Win.UIElementBorderStyle)
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)

            ' Poznamka is hidden as a column but shown as a one-line crimson preview under each
            ' row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True


            ' Clicking headers sorts on several columns inside the grid, on top of the ORDER BY ID
            ' in the SQL.
            e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeaderLines = 2
            ' LoadVzhled receives the grid only after all the defaults above have been set.
            AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-4")

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row when it is bound, and again for all rows through Rows.Refresh in Nacist.
    ''' Each derived value has its own Try, so a bad value in one cell does not stop the others from
    ''' being filled.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        ' Vše obaleno try catch pokuod někde nastane výjimka např. při chybějící hodnotě tak vše se zacyklí
        Try
            ' The remaining amount is recomputed from the grid's own columns instead of being
            ' taken from Zbyva_Uhradit: 1000 invoiced and 400 paid gives 600. Concatenating with
            ' "" turns a null cell into an empty string before cSysnum.
            e.Row.Cells("Castka").Value = Math.Abs(cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") - cSysnum(e.Row.Cells("Castka_Uhrazena").Value & ""))
            Try

                ' Val returns 0 for empty or non-numeric text, so such rows take the derived path.
                ' With state 0, a positive paid amount equal to the invoiced amount gives
                ' "Uhrazeno", and a smaller one gives "Částečně" (1000 invoiced, 400 paid). A paid
                ' amount of 0 gives "Neuhrazeno" with a crimson bold amount. Values other than 0,
                ' 1 and 3 leave Stav at '---'.
                Select Case Val(e.Row.Cells("Je_Uhrazeno").Value & "")

                    Case 0
                        If cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") > 0 Then
                            If cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") = cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") Then
                                e.Row.Cells("Stav").Value = "Uhrazeno"
                            Else
                                e.Row.Cells("Stav").Value = "Částečně"
                            End If
                        Else
                            e.Row.Cells("Stav").Value = "Neuhrazeno"
                            e.Row.Cells("Castka").Appearance.ForeColor = Color.Crimson
                            e.Row.Cells("Castka").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        End If

                    Case 1
                        e.Row.Cells("Stav").Value = "Uhrazeno"

                    Case 3
                        e.Row.Cells("Stav").Value = "Ve zpracování"
                        e.Row.Cells("Castka").Appearance.ForeColor = Color.SteelBlue
                        e.Row.Cells("Castka").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                End Select
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

            Try

                ' Signed rows get the lock image and a peach background. Zamek is cleared on every
                ' row, so the '---' placeholder never shows. Errors in this block are ignored.
                If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                    e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
                    e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    e.Row.Appearance.BackColor = Color.PeachPuff
                End If
                e.Row.Cells("Zamek").Value = ""
            Catch ex As Exception
            End Try

            Try
                ' For document kind 8 the label depends on whether Datum_Prijeti is filled in; a
                ' null date becomes "" through the concatenation and counts as unconfirmed.
                If Val(e.Row.Cells("ID_DruhDokladu").Value & "") = 8 Then
                    If Trim(e.Row.Cells("Datum_Prijeti").Value & "") = "" Then
                        e.Row.Cells("DruhDokladu").Value = "Dobropis - nepotvrzený"
                    Else
                        e.Row.Cells("DruhDokladu").Value = "Dobropis - potvrzený"
                    End If
                End If
            Catch ex As Exception

            End Try

            Try
                Dim Pom, Pom2 As Date

                ' Both dates are cut down to the day with DateSerial, so the time of day is
                ' ignored: a document due at 10:00 today reads as due today at any hour. A null
                ' due date makes Year() throw, and the Catch shows "Nelze určit".
                Pom = DateSerial(Year(Now), Month(Now), DateAndTime.Day(Now))
                Pom2 = DateSerial(Year(e.Row.Cells("Datum_Splatnost").Value), Month(e.Row.Cells("Datum_Splatnost").Value), DateAndTime.Day(e.Row.Cells("Datum_Splatnost").Value))

                Select Case True
                    Case Pom2 = Pom
                        e.Row.Cells("Stav_Splatnost").Value = "Splatné dnes"
                        e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Color.SteelBlue
                    Case Pom2 > Pom
                        e.Row.Cells("Stav_Splatnost").Value = "Před splatností"
                        e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Color.Green
                    Case Pom2 < Pom
                        e.Row.Cells("Stav_Splatnost").Value = "Po splatnosti"
                        e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Color.Crimson
                End Select
            Catch ex As Exception
                e.Row.Cells("Stav_Splatnost").Value = "Nelze určit"
            End Try


            Try
                ' When the account text starts with "-", every hyphen is removed, not just the
                ' leading one: "-12-34" becomes "1234".
                If Mid(Trim(e.Row.Cells("Ucet").Value & ""), 1, 1) = "-" Then
                    e.Row.Cells("Ucet").Value = Trim(Replace(e.Row.Cells("Ucet").Value, "-", ""))
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

            Try
                ' Val reads the leading digits and returns 0 for text with none, so "0308x"
                ' becomes 308 and an empty symbol becomes 0 before being passed to FormatLong with
                ' 4.
                e.Row.Cells("KonstantniSymbol").Value = UtilsNumeric.FormatLong(CLng(Val(e.Row.Cells("KonstantniSymbol").Value & "")), 4)
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' The default filter runs from 30 days ago to today. DateSerial moves a day count below 1 back
    ''' into the previous month, so a date on day 10 turns into day -20, which lands in the month
    ''' before. Load itself does not call Nacist; the grid is first filled when the filter bar
    ''' raises Find or when the refresh tool is used.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxFindBar1.FilterDateFrom = DateSerial(Today.Year, Today.Month, Today.Day - 30)
        AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Called after load, after key presses and mouse clicks in the grid, and after each reload, so
    ''' Edit and Delete are available only while at least one row is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub



    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name. Export requires permission 192 from OveritOpravneni, and
    ''' Delete is allowed only for a supervisor user and reloads the list afterwards. Prikaz passes
    ''' all selected IDs to BankovniPrikaz.Add and reloads only when Add returns more than 0.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Try
            Dim pom As String

            pom = e.Button.Name

            Select Case pom

                Case "Edit"                                         ' Otevřít doklad - oprava

                    Open()

                Case "OpenAK"                                            ' Open CARDS
                    NETCore.Partneri.Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "")
                Case "Export"

                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(192) = False Then Exit Sub

                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Delete"                                       ' Odstranit doklad 
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                        Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné oprávnění.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    DeleteRecord("DOKLADY", Grd.Selected.Rows(0).Cells("ID").Value & "")            ' smazat záznam
                    Nacist()

                Case "Prikaz"
                    If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add(Grd.SelectedIDs) > 0 Then Call Nacist()

            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Opens a document only when the double click landed on a row element or inside one. Clicks on
    ''' headers, scrollbars or empty space find no RowUIElement ancestor and return without opening
    ''' anything.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim _Grid As UltraGrid
        Dim _e As Infragistics.Win.UIElement
        Dim _rowel As RowUIElement

        _Grid = CType(sender, UltraGrid)
        _e = _Grid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf (_e) Is RowUIElement Then
            _rowel = CType(_e, RowUIElement)
        Else
            _rowel = CType(_e.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If _rowel Is Nothing Then
                Return
            End If

        End If

        Try
            Open()
        Catch ex As Exception
            ' error handler tady nedávat !!!
        End Try
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened; its ID goes through Val and CInt, so an empty cell
    ''' gives 0. With no selection nothing happens.
    ''' </summary>
    Public Sub Open()
        If Grd.Selected.Rows.Count > 0 Then Call Core.NETCore.Doklady.UniversalController.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)))
    End Sub


    ''' <summary>
    ''' Any search or filter change in the filter bar reloads the whole list with the current filter
    ''' settings.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool Key. Delete does not check the selection itself and relies on
    ''' Set_Tlacitka having disabled it when no row is selected. "karta" checks the selection before
    ''' opening the partner card. "makeprikazkuhrade" reloads only when Add reports more than 0,
    ''' "Export" needs permission 192 and "refresh" simply reruns Nacist.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Pom As String

        Pom = e.Tool.Key
        Select Case Pom
            Case "Edit"                                         ' Otevřít doklad - oprava
                Open()

            Case "Delete"                                       ' Odstranit doklad 
                If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné oprávnění.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                DeleteRecord("DOKLADY", Grd.Selected.Rows(0).Cells("ID").Value & "")            ' smazat záznam
                Nacist()

            Case "karta"
                If Grd.Selected.Rows.Count > 0 Then
                    NETCore.Partneri.Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "")
                End If

            Case "makeprikazkuhrade"

                If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add(Grd.SelectedIDs) > 0 Then Call Nacist()

            Case "Export"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(192) = False Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)

            Case "refresh"
                Nacist()
        End Select

    End Sub
End Class
