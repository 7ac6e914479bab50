' Lists the saved contact price backups in a grid and lets the user restore or delete one. The
' constructor loads the list once. Every load, selection change and completed action funnels into
' SetButtonLayout, so both action buttons are enabled only while exactly one row is selected. A
' successful restore or delete reloads the grid so the counts and restore details stay current.
Imports Core.NETCore.UI
Imports Ixleza.Controls
Public Class frmBackupList


    ''' <summary>
    ''' The grid is filled here, so the list is ready before the form is first shown.
    ''' </summary>
    Public Sub New()

        ' Tato volání jsou vyžadována návrháři.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód za volání InitializeComponent().
        Nacist()
    End Sub
    ''' <summary>
    ''' Builds the backup query and hands it to the grid. The Finally block recalculates the buttons
    ''' even when loading fails, so an empty or stale grid never leaves Restore or Delete enabled.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim sql As String = "SELECT		Bck.ID, " &
                                "			Bck.DateCreated, " &
                                "			UsCreated.Uzivatel as UserCreated, " &
                                "			Bck.Description as Description, " &
                                "			Bck.DateRestored, " &
                                "			UsRestored.Uzivatel as UserRestored, " &
                                "			isnull(Level1.Pocet,0) + isnull(Level2.Pocet,0) as BackupItems" &
                                " FROM		SYSTEM_Kontakty_Backup Bck " &
                                "			LEFT JOIN " &
                                "			v_UZIVATELE_Jmeno UsCreated ON UsCreated.ID=Bck.IDUserCreated " &
                                "			LEFT JOIN " &
                                "			v_UZIVATELE_Jmeno UsRestored ON UsRestored.ID=Bck.IDUserRestored " &
                                "			LEFT JOIN " &
                                "			(SELECT count(ID) as Pocet, IDBackup FROM  SYSTEM_Kontakty_BACKUP_Ceny_Marze GROUP BY IDBackup) Level1 ON Level1.IDBackup=Bck.ID " &
                                "			LEFT JOIN " &
                                "			(SELECT count(ID) as Pocet, IDBackup FROM  SYSTEM_Kontakty_BACKUP_Ceny GROUP BY IDBackup) Level2 ON Level2.IDBackup=Bck.ID" &
                                " ORDER BY	Bck.DateCreated Desc "
            IxleZaGrid1.LoadData(sql, True)
        Catch ex As Exception
            ' Errors are passed to the shared handler and not rethrown, so the form still opens
            ' with whatever the grid holds.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            SetButtonLayout()
        End Try
    End Sub


    ''' <summary>
    ''' The column keys must match the aliases in the SQL of Nacist. Renaming an alias there breaks
    ''' the Columns lookups here.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            ' Single-row selection fits SetButtonLayout, which only acts on exactly one selected
            ' ID.
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            With .Bands(0)


                With .Columns("ID")
                    .Header.Caption = "ID"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Width = 50
                    .MinWidth = 50
                    ' Equal minimum and maximum widths lock the ID column at 50.
                    .MaxWidth = 50
                    ' IDs are zero-padded to four digits, so 7 is shown as 0007.
                    .Format = "#0000"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With


                With .Columns("DateCreated")
                    .Header.Caption = "Vytvořeno"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Width = 110
                    .MinWidth = 110
                    .Format = "dd.MM.yyyy HH:mm"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


                End With
                With .Columns("UserCreated")
                    .Header.Caption = "Vytvořil"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                    .Width = 100
                    .MinWidth = 100
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                End With
                With .Columns("Description")
                    .Header.Caption = "Poznámka"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Width = 250
                    .MinWidth = 150
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                End With
                With .Columns("DateRestored")
                    .Header.Caption = "Obnoveno"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Width = 110
                    .MinWidth = 110
                    .Format = "dd.MM.yyyy HH:mm"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


                End With
                With .Columns("UserRestored")
                    .Header.Caption = "Obnovil"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                    .Width = 100
                    .MinWidth = 100
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                End With
                With .Columns("BackupItems")
                    .Header.Caption = "Položky"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Width = 80
                    .MinWidth = 80
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

            End With

        End With
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Restore and Delete work on SelectedID, so both are disabled when zero or several IDs are
    ''' selected.
    ''' </summary>
    Private Sub SetButtonLayout()
        If IxleZaGrid1.SelectedIDs.Count = 1 Then
            btnDelete.Enabled = True
            btnRestore.Enabled = True
        Else
            btnDelete.Enabled = False
            btnRestore.Enabled = False

        End If
    End Sub

    Private Sub btnRestore_Click(sender As System.Object, e As System.EventArgs) Handles btnRestore.Click
        ' DialogResult OK tells the caller that a restore happened. The reload then shows the
        ' restore date and user.
        If Core.NETCore.Ceny.Tools.RestorePolicyBackup(IxleZaGrid1.SelectedID) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Nacist()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        ' Nothing is deleted unless the user answers Yes.
        If UI.MsgboxTranslated("Odstranit zálohu?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            ' The grid is reloaded only when the delete reports success. Otherwise the list is
            ' left unchanged.
            If Core.NETCore.Ceny.Tools.DeletePolicyBackup(IxleZaGrid1.SelectedID) Then
                Nacist()
            End If
        End If
    End Sub

End Class
