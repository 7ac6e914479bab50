' Builds a grid of the documents whose IDs the form receives, and checks each one against the
' rules for adding it to a payment order. Nacist runs from the constructor and from the
' "Aktualizovat" tool. It fills a DataTable with the partner, the absolute remaining foreign
' amount and every failing reason, sums the total, and sets HasNotValid. The grid's InitializeRow
' handler turns each row's Valid flag into an icon. OnValidateForm refuses to confirm the form
' while HasNotValid is set, and the info panel's unlock click clears that flag. The Test_ helpers
' each read one document's state from DOKLADY, and each one reports a failed check when its query
' throws.
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class frmAddPrikaz


    ''' <summary>
    ''' The document IDs given to the constructor; every Nacist run walks this list in order, one
    ''' grid row per ID.
    ''' </summary>
    Private iIDs As List(Of Int32)
    ''' <summary>
    ''' True when at least one row failed a check. Nacist resets it at the start of each run, the
    ''' unlock click clears it, and OnValidateForm reads it to block confirmation.
    ''' </summary>
    Private HasNotValid As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because Nacist writes to the labels, the grid and the
    ''' info panel. SetButtonLayout runs after the table is bound so the tool states match the
    ''' grid's selection.
    ''' </summary>
    Sub New(ByVal IDs As List(Of Int32))
        InitializeComponent()

        Me.iIDs = IDs
        Nacist()
        SetButtonLayout()
        Panel4.BringToFront()

    End Sub


    Private Sub Nacist()
        Try
            ' Reset on every reload so that a refresh whose rows all pass hides the warning again.
            HasNotValid = False

            Dim celkem As Double = 0
            ' Holds only the currency of the last row processed, so with mixed currencies the
            ' label shows the last one. With an empty ID list the label stays blank and the total
            ' stays 0.
            Dim mena As String = ""
            Dim tbl As New DataTable("Polozky")

            ' Column order matters: InitializeLayout hides columns 0, 1 and 2 by index, expecting
            ' ID, IDPartner and Valid here.
            tbl.Columns.Add("ID", Type.GetType("System.Int32"))
            tbl.Columns.Add("IDPartner", Type.GetType("System.Int32"))
            tbl.Columns.Add("Valid", Type.GetType("System.Int32"))
            tbl.Columns.Add("imgValid", Type.GetType("System.String"))
            tbl.Columns.Add("Doklad", Type.GetType("System.String"))
            tbl.Columns.Add("Partner", Type.GetType("System.String"))
            tbl.Columns.Add("CastkaCizi", Type.GetType("System.Decimal"))
            tbl.Columns.Add("Mena", Type.GetType("System.String"))
            tbl.Columns.Add("Info", Type.GetType("System.String"))

            Dim IDPartner As Int32, Castka As NETCore.Doklady.UniversalController.CastkaDokladu, BU As NETCore.Partneri.Partner.BankovniUcetPartnera, CIInfo As String
            Dim Row As DataRow

            For Each iID As Int32 In iIDs

                IDPartner = NETCore.Doklady.UniversalController.IDPartner(iID)
                Castka = NETCore.Doklady.UniversalController.Castka(iID)
                ' The account is chosen for the partner and for the document's foreign currency;
                ' its flags feed the account check below.
                BU = NETCore.Partneri.Partner.BankovniUcetProPlatbu(IDPartner, Castka.IDMenaCizi)

                Row = tbl.Rows.Add

                Row("ID") = iID
                Row("IDPartner") = IDPartner
                Row("imgValid") = ""
                Row("Doklad") = NETCore.Doklady.UniversalController.Cislo(iID)
                Row("Partner") = NETCore.Partneri.Partner.Nazev(IDPartner)
                ' Negative remaining amounts are shown and summed as positive, e.g. -1500 shows
                ' 1500 and adds 1500 to celkem.
                Row("CastkaCizi") = Math.Abs(Castka.Castka_ZbyvaUhradit_Cizi)
                Row("Mena") = NETCore.WorldRegions.Currency.Currency(Castka.IDMenaCizi).Zkratka
                ' Each row starts valid. Every failing check below sets it to 0 without stopping,
                ' so all of a row's reasons are collected.
                Row("Valid") = 1

                mena = Row("Mena")
                celkem += Math.Abs(Castka.Castka_ZbyvaUhradit_Cizi)

                ' Messages are joined with vbCrLf only after the first, so Info holds one reason
                ' per line for the auto preview.
                CIInfo = ""
                ' Fails when any one of the main, verified or locked flags is false. The check
                ' runs only when the setting is enabled.
                If Setting.SettingForBankaPokladnaUhrady.PrikazyKontrolovatOverenyUcet AndAlso (Not BU.JeHlavni Or Not BU.JeOvereny Or Not BU.JeUzamcen) Then
                    If CIInfo.Length > 0 Then CIInfo += vbCrLf
                    CIInfo += " - U partnera není ověřený a uzamčený bank. účet"
                    Row("Valid") = 0
                    HasNotValid = True
                End If

                ' The approval check is skipped only for documents whose type is Dobropisy and
                ' whose kind is dobropisc; both calls are always evaluated because And does not
                ' short-circuit.
                If Setting.SettingForBankaPokladnaUhrady.PrikazyKontrolovatSchvaleniUhrady AndAlso Not (NETCore.Doklady.UniversalController.Typ(iID) = NETCore.Doklady.Vydane.Enums.Typy.Dobropisy And NETCore.Doklady.UniversalController.Druh(iID) = NETCore.Doklady.Vydane.Enums.Druhy.dobropisc) Then
                    ' Approval means the document holds the LedgerRelease lock level.
                    If Not NETCore.Doklady.LevelLock.LockState(iID, NETCore.Doklady.LevelLock.LevelLockLevels.LedgerRelease) Then
                        If CIInfo.Length > 0 Then CIInfo += vbCrLf
                        CIInfo += " - Doklad není schválen k úhradě"
                        Row("Valid") = 0
                        HasNotValid = True
                    End If
                End If

                If Setting.SettingForBankaPokladnaUhrady.PrikazyKontrolovatPotvrzeniDobropisu AndAlso Not Test_JeDobropisPotvrzeny(iID) Then
                    If CIInfo.Length > 0 Then CIInfo += vbCrLf
                    CIInfo += " - Tento dobropis není potvrzen zákazníkem"
                    Row("Valid") = 0
                    HasNotValid = True
                End If

                If Setting.SettingForBankaPokladnaUhrady.PrikazyKontrolovatStavDokladuDobropisu AndAlso Not Test_JsouVsechnyDokladyDobropisuUhrazeny(iID) Then
                    If CIInfo.Length > 0 Then CIInfo += vbCrLf
                    CIInfo += " - Doklady v tomto dobropisu nejsou všechny uhrazeny"
                    Row("Valid") = 0
                    HasNotValid = True
                End If

                ' Unlike the checks above, the already-paid and in-processing checks run
                ' regardless of settings.
                If NETCore.Doklady.UniversalController.Castka(iID).Uhrada = NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then
                    If CIInfo.Length > 0 Then CIInfo += vbCrLf
                    CIInfo += " - Tento doklad je již uhrazen"
                    Row("Valid") = 0
                    HasNotValid = True

                End If

                ' Test_JeVeZpracovani returns True on a query error, so a failed lookup also marks
                ' the row invalid.
                If Test_JeVeZpracovani(iID) Then
                    If CIInfo.Length > 0 Then CIInfo += vbCrLf
                    CIInfo += " - K tomuto dokladu je již vytvořen příkaz k úhradě"
                    Row("Valid") = 0
                    HasNotValid = True
                End If

                Row("Info") = CIInfo

            Next

            ' Uses the same format as the CastkaCizi grid column, so the total and the row amounts
            ' read alike.
            lblkUhrade.Text = Format(celkem, "# ### ##0.00")
            lblMena.Text = mena

            ' Binding the new table replaces the previous one and lets the grid's layout and row
            ' initialization handlers apply columns and icons.
            IxleZaGrid1.DataSource = tbl

            ' The panel is shown only when a row failed; otherwise a panel left from an earlier
            ' run is closed.
            If HasNotValid Then
                ' The last argument tells the panel whether the current user is a supervisor. Its
                ' unlock click is handled in IxlezaInfoPanel1_OnUnlockClick.
                IxlezaInfoPanel1.InitInfoPanel("Příkaz nelze vytvořit", "Některé položky příkazu nesplňují podmínky pro platbu.", Core.IxlezaInfoPanel.LabelTypes.Warning, CurrentConnection.mdCurrent.User.IsSupervisor)
            Else
                IxlezaInfoPanel1.CloseInfoPanel()
            End If

        Catch ex As Exception
            ' If an error occurs before the binding, the grid keeps whatever table it showed
            ' before.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Set alternate colors - disabled
            .Override.RowAlternateAppearance.BackColor = Color.White

            ' These indexes match the first three columns Nacist creates: ID, IDPartner and Valid.
            ' Adding a column ahead of them there would hide the wrong ones.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            ' Info is hidden as a column because its text is shown as the row preview configured
            ' below.
            .Columns("info").Hidden = True

            With .Columns("Doklad")
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Width = 120
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("Partner")
                .Width = 270
            End With

            With .Columns("CastkaCizi")
                .Width = 100
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = HAlign.Right
            End With

            With .Columns("Mena")
                .Width = 60
            End With


            ' Nastavení zobrazení informací z pole AutoPreviewField
            .AutoPreviewEnabled = True
            ' Each row's Info text appears under the row, so every failing reason is readable
            ' without opening the document.
            .AutoPreviewField = "info"

            ' Nastaveni odsazeni informaci o rozsireni textu od leveho okraje bunky
            .AutoPreviewIndentation = 40

            ' Nastaveni maximálního počtu řádků, v nichž bude text zobrazen
            .AutoPreviewMaxLines = 10


            ' Vzhled bloku informaci o rozsireni textu v bunce
            .Override.RowPreviewAppearance.Image = My.Resources.Info_16__2_
            .Override.RowPreviewAppearance.ImageVAlign = VAlign.Top
            .Override.RowPreviewAppearance.ImageHAlign = HAlign.Left
            .Override.RowPreviewAppearance.TextHAlign = HAlign.Left
            .Override.RowPreviewAppearance.TextVAlign = VAlign.Top
            .Override.RowPreviewAppearance.BackColor = Color.FromArgb(240, 240, 240)



            .Columns("imgValid").Header.Caption = ""
            .Columns("imgValid").Header.Appearance.Image = My.Resources.Info_16__2_
            .Columns("imgValid").Header.Appearance.ImageHAlign = HAlign.Center
            .Columns("imgValid").AllowRowFiltering = DefaultableBoolean.False

            .Columns("imgValid").CellAppearance.ImageHAlign = HAlign.Center

            ' Moves the status icon column next to the front regardless of its position in the
            ' table.
            .Columns("imgValid").Header.VisiblePosition = 1
            .Columns("imgValid").Width = 30
            ' Locked at 30 together with MinWidth so that ResizeAllColumns cannot stretch or
            ' shrink the icon column.
            .Columns("imgValid").LockedWidth = True
            .Columns("imgValid").MinWidth = 30

        End With

    End Sub

    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' The two named appearances are created on the first row only and then reused by name for
        ' every later row and reload.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("ISVALID") Then
            Dim appTemp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("ISVALID")
            appTemp.Image = My.Resources.ok_16_2
            Me.IxleZaGrid1.DisplayLayout.Appearances.Add(appTemp)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("ISNOTVALID") Then
            Dim appTemp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("ISNOTVALID")
            appTemp.Image = My.Resources.Warning_16
            Me.IxleZaGrid1.DisplayLayout.Appearances.Add(appTemp)
        End If

        ' Valid is 0 only when Nacist recorded at least one failing reason, so the warning icon
        ' always comes with a preview text.
        If e.Row.Cells("Valid").Value = 0 Then
            e.Row.Cells("imgValid").Appearance = IxleZaGrid1.DisplayLayout.Appearances("ISNOTVALID")
        Else
            e.Row.Cells("imgValid").Appearance = IxleZaGrid1.DisplayLayout.Appearances("ISVALID")
        End If

    End Sub


    ''' <summary>
    ''' Checks a single document and stops at the first failure with a message, unlike Nacist, which
    ''' collects every reason. The checks run in this order: approval (skipped for credit notes of
    ''' kind dobropisc), processing, account, payment, confirmation, linked documents.
    ''' </summary>
    Private Function TestDokladkUhrade(ByVal IDDoklad As Int32) As Boolean

        If (NETCore.Doklady.UniversalController.Typ(IDDoklad) = NETCore.Doklady.Vydane.Enums.Typy.Dobropisy And NETCore.Doklady.UniversalController.Druh(IDDoklad) = NETCore.Doklady.Vydane.Enums.Druhy.dobropisc) Then
            'Dobropis je bez kontroly schválení
        Else
            If Not NETCore.Doklady.LevelLock.LockState(IDDoklad, NETCore.Doklady.LevelLock.LevelLockLevels.LedgerRelease) Then
                Ixleza.Controls.UI.MsgboxTranslated("Doklad není schválen k úhradě a nelze ho zahrnout do příkazu.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
        End If


        If Test_JeVeZpracovani(IDDoklad) Then
            Ixleza.Controls.UI.MsgboxTranslated("Tento doklad je již ve zpracování a nelze ho zahrnout do příkazu k úhradě.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        ' Account existence is checked here through the main-account table, not through the
        ' verified and locked flags that Nacist uses.
        If Not Test_MaUcet(IDDoklad) Then
            Ixleza.Controls.UI.MsgboxTranslated("U zákazníka není ověřený a hlavní bankovní účet.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If NETCore.Doklady.UniversalController.Castka(IDDoklad).Uhrada = NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then
            Ixleza.Controls.UI.MsgboxTranslated("Tento doklad je již uhrazen a nelze ho zahrnout do příkazu k úhradě.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If Not Test_JeDobropisPotvrzeny(IDDoklad) Then
            Ixleza.Controls.UI.MsgboxTranslated("Vybraný dobropis není potvrzen zákazníkem a nelze ho zahrnout do příkazu k úhradě.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If Not Test_JsouVsechnyDokladyDobropisuUhrazeny(IDDoklad) Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklady v tomto dobropisu nejsou všechny uhrazeny a nelze ho zahrnout do příkazu k úhradě.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns True when the document has no linked items or is not of kind 8. For kind 8, each
    ''' linked document must be paid. Any other combination, or an error, returns False.
    ''' </summary>
    Private Function Test_JsouVsechnyDokladyDobropisuUhrazeny(ByVal IDDoklad As Int32) As Boolean

        Dim SQLCMD As New SqlClient.SqlCommand
        Dim drData As SqlClient.SqlDataReader = Nothing

        Try
            ' Returns one row per item that references another document through ID_Doklad_2. A
            ' document with no such items returns no rows, so the loop is skipped and the result
            ' is True.
            SQLCMD.CommandText = "SELECT     DOKLADY.ID, " & _
                                       "       DOKLADY_1.Je_Uhrazeno, " & _
                                       "         DOKLADY_1.ID as ID_Doklad , " & _
                                       "         DOKLADY.ID_DruhDokladu " & _
                                " FROM       DOKLADY INNER JOIN " & _
                                      "              DOKLADY_Polozky ON " & _
                                     "                 DOKLADY.ID = DOKLADY_Polozky.ID_Doklad " & _
                                        "            INNER JOIN " & _
                                       "         DOKLADY DOKLADY_1 ON " & _
                                    "                DOKLADY_Polozky.ID_Doklad_2 = DOKLADY_1.ID " & _
                                "WHERE      DOKLADY.ID = @IDDoklad"
            SQLCMD.Parameters.AddWithValue("@IDDoklad", IDDoklad)
            SQLCMD.Connection = NETCore.Database.Connection

            drData = SQLCMD.ExecuteReader

            While drData.Read
                ' Appending "" turns DBNull into an empty string, which Val reads as 0. Payment
                ' state comes from UniversalController.Castka, not from the selected Je_Uhrazeno
                ' column. For kind 8, the first unpaid linked document ends the loop.
                If Val(drData("ID_DruhDokladu") & "") <> 8 OrElse NETCore.Doklady.UniversalController.Castka(Val(drData("ID_Doklad") & "")).Uhrada = NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then
                    'OK
                Else
                    Return False
                End If
            End While

            Return True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            ' The Finally block closes the reader and the command even after the early Return
            ' inside the loop.
            NETCore.Database.Close(drData, SQLCMD)
        End Try

    End Function


    ''' <summary>
    ''' A kind 8 document counts as confirmed only when Datum_Prijeti is not null. Any other kind
    ''' passes, and a missing document or an error fails.
    ''' </summary>
    Private Function Test_JeDobropisPotvrzeny(ByVal IDDoklad As Int32) As Boolean

        Dim SQLCMD As New Core.IxlezaSQLCommand
        Dim drData As SqlClient.SqlDataReader = Nothing


        Try

            SQLCMD.CommandText = "SELECT ID_DruhDokladu, Datum_Prijeti FROM DOKLADY WHERE ID = " & IDDoklad
            drData = SQLCMD.ExecuteReader
            If drData.Read Then

                If Val(drData("ID_DruhDokladu") & "") = 8 Then
                    ' IIf returns an Object, which is converted to the function's Boolean result.
                    Return IIf(Not drData.IsDBNull(drData.GetOrdinal("Datum_Prijeti")), True, False)
                Else
                    'JE FAKTURA  
                    Return True
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Return False

        Finally
            NETCore.Database.Close(drData, SQLCMD)
        End Try

    End Function


    'Ověření zda je uzamčen - spíše od chvíle kdy není schválen synchronizován k zákazníkovi - jenom u faktur přijatých a vystavených
    Private Function Test_JeZamceny(ByVal IDDoklad As Int32) As Boolean

        Dim SQLCMD As New Core.IxlezaSQLCommand
        Dim drData As SqlClient.SqlDataReader = Nothing


        Try

            SQLCMD.CommandText = "SELECT ID_TypDokladu, Podepsano from DOKLADY WHERE ID = " & IDDoklad
            drData = SQLCMD.ExecuteReader
            If drData.Read Then

                ' A document of type 1 passes only when Podepsano is 1. Any other type passes, and
                ' a missing document or an error returns False.
                If Val(drData("ID_TypDokladu") & "") = 1 Then ' jedna se o fakturu
                    If Val(drData("Podepsano") & "") = 1 Then Return True Else Return False

                Else
                    Return True
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Return False

        Finally
            NETCore.Database.Close(drData, SQLCMD)
        End Try

    End Function

    ''' <summary>
    ''' Counts main bank account rows for the contact that IDDodavatel returns for the document. The
    ''' result is True only for a count above 0, and False on error.
    ''' </summary>
    Private Function Test_MaUcet(ByVal IDDoklad As Int32) As Boolean

        Dim SQLCMD As New Core.IxlezaSQLCommand

        Try

            SQLCMD.CommandText = "SELECT COUNT(ID) from std_HlavniBankovniUcet where ID_Kontakt = " & NETCore.Doklady.Prijate.Doklad.IDDodavatel(IDDoklad)
            ' Appending "" keeps a Nothing result from breaking Val, which then reads it as 0.
            Dim ret As String = (SQLCMD.ExecuteScalar & "")
            Return IIf(Val(ret) > 0, True, False)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            NETCore.Database.Close(SQLCMD)
        End Try

    End Function

    'Test zda doklad již není ve zpracování
    Private Function Test_JeVeZpracovani(ByVal IDDoklad As Int32) As Boolean

        Dim SQLCMD As New Core.IxlezaSQLCommand

        Try

            SQLCMD.CommandText = "SELECT Je_Uhrazeno FROM DOKLADY WHERE ID = " & IDDoklad

            ' A missing document yields Nothing, which becomes "" and then 0 through Val. The
            ' result is True only when Je_Uhrazeno equals the Ve_zpracovani state.
            Return IIf(Val((SQLCMD.ExecuteScalar & "")) = Core.NETCore.Doklady.UniversalController.StavDokladu.Ve_zpracovani, True, False)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            ' Returning True on error treats a document of unknown state as already in processing,
            ' so it is excluded like the other failed checks.
            Return True
        Finally
            NETCore.Database.Close(SQLCMD)
        End Try

    End Function

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "OpenAK"
                ' OpenAK opens the partner stored in the selected row's IDPartner column.
                ' SetButtonLayout enables it only when exactly one row is selected.
                NETCore.Partneri.Partner.GetNew.Open(IxleZaGrid1.SelectedID("IDPartner"))
            Case "Doklad"
                NETCore.Doklady.UniversalController.Open(IxleZaGrid1.SelectedID)
            Case "Aktualizovat"
                ' Reloading rebuilds the table and recomputes HasNotValid, so an earlier unlock no
                ' longer holds if any row still fails.
                Nacist()
        End Select

    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        ' Both actions work on a single selected row, so they are enabled only for a selection of
        ' exactly one.
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("OpenAK").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("OpenAK").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        ' Clears only the flag: the rows keep their warning icons and reasons, but OnValidateForm
        ' no longer blocks confirmation.
        HasNotValid = False
        IxlezaInfoPanel1.CloseInfoPanel()
    End Sub

    Private Sub frmAddPrikaz_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Valid is only ever set to False here, never to True, so a rejection made elsewhere is
        ' kept.
        If HasNotValid Then
            Ixleza.Controls.UI.MsgboxTranslated("Některé položky příkazu nesplňují podmínky pro vytvoření příkazu k úhradě. Detaily nalezene pod každou položkou.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
        End If
    End Sub
End Class
