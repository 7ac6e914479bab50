' A dialog for the storno of an issued document, or for viewing and amending one already done. The
' constructor fills the reason list from code list 151 and loads the document row. That row
' decides whether the controls stay editable and whether a cash document printed on the fiscal
' register is refused. OK only closes the form; the Closing handler then runs ValidateForm and, if
' it passes, Ulozit. Ulozit stores the reason and, in new-storno mode, calls Stornovat to run the
' sp_DOKLADY_Storno steps in one transaction, then deletes the document's DOPRAVA_NakladoveListy
' rows and may call PokladniDoklad.Create.
Imports Core
Imports Core.Common
Imports Core.Grids
Imports Core.Settings
Imports Core.XML
Imports Ixleza.Controls
Imports Core.Reports
Imports Core.ReportForms
Imports IxleZa.Ciselniky.Controls
Imports Ixleza.Printing.dataset
Imports Core.Printing
Imports Core.Printing.dataset

Public Class Doklad_Storno

    ''' <summary>
    ''' Document ID given to the constructor; every query and call in the form uses it.
    ''' </summary>
    Private iID As Int32 = -1
    ''' <summary>
    ''' True when the form performs a new storno; False when it only shows an existing one, where
    ''' Ulozit writes nothing but the reason.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy
    ''' <summary>
    ''' Set by Nacist from PrintedOnFiskal; only the value 1 counts, so NULL or 0 leaves it False.
    ''' </summary>
    Private WritedInFiskal As Boolean = False
    Private FiskalComputerName As String = ""

    Public Sub New(ByVal ID As Int32, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

		' Register form in Resource manager
		Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)


        ' Order matters: iID and AddNewMode must be set before Nacist reads them, and the list
        ' must be filled before Nacist sets cb_duvodstorna.Text to the stored reason.
        iID = ID
        Me.AddNewMode = AddNewMode
        Me.FillDuvodStorna()
        Me.Nacist()
        Loaded = True
    End Sub
#Region "Fill"
    Private Sub FillDuvodStorna()
        ' Cleared first because Button1 calls this method again; without it the entries would
        ' repeat.
        Me.cb_duvodstorna.Items.Clear()
        Try
            Core.NETCore.Ciselniky.Ciselnik.FillList(151, cb_duvodstorna, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.Default, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Catch
            ' On failure the error text is shown and the list stays empty.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
#End Region
    Private Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * from DOKLADY where ID=" & iID
            rd = cmd.ExecuteReader

            ' With no matching row nothing is filled: labels stay blank, DruhDokladu keeps its
            ' default and WritedInFiskal stays False.
            If rd.Read Then

                LblCislo.Text = Trim(rd("Cislo_Dokladu") & "")
                LblDatum.Text = Trim(rd("Datum") & "")
                ' Appending "" turns a DBNull column into an empty string, and Val of that is 0,
                ' so a missing user ID is passed as 0.
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rd("ID_Uzivatel") & ""), "")

                LblDatumStorno.Text = Trim(rd("Je_Storno_Datum") & "")
                LblStornoval.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rd("Je_Storno_Uzivatel") & ""), "")
                cb_duvodstorna.Text = Trim(rd("Je_Storno_Duvod") & "")
                DruhDokladu = Val(rd("ID_DruhDokladu") & "")
                If Val(rd("PrintedOnFiskal") & "") = 1 Then
                    WritedInFiskal = True
                Else
                    WritedInFiskal = False
                End If
                FiskalComputerName = Trim(rd("FiskalComputerName") & "")


                ' Editable only in new-storno mode or for the user recorded in Je_Storno_Uzivatel.
                ' Example: viewing a storno recorded for user 12 while user 7 is logged in locks
                ' the reason and disables both options; a NULL value reads as 0, so any user with
                ' a non-zero ID sees it locked.
                If Not (CurrentConnection.mdCurrent.User.ID = Val(rd("Je_Storno_Uzivatel") & "")) And AddNewMode <> True Then
                    InfoLabel1.SetInfoText(Translator.LocalizedString(1067), Me.Height)
                    cb_duvodstorna.ReadOnly = True
                    OptOdpojitVydejky.Enabled = False
                    OptStornovatVydejky.Enabled = False
                Else
                    InfoLabel1.ResetInfoText()
                End If

            End If
            rd.Close()
        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try

        ' Runs after the reader is closed and even when loading failed, so the preview button
        ' follows only the fiscal settings.
        If Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul = True Then
            btnFiskalNahled.Visible = True
        Else
            btnFiskalNahled.Visible = False
        End If
    End Sub
#Region "Uložit"
    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand


        ' Cash documents printed on the fiscal register are refused here, before the reason is
        ' stored.
        If AddNewMode = True AndAlso DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Pokladni_doklad And WritedInFiskal Then

            Ixleza.Controls.UI.MsgboxTranslated("Doklad tištěný přes fiskální pokladnu již nelze stornovat. Vytvořte storno doklad.", MsgBoxStyle.Information, Nothing, "")
            ' Set while the form is already closing, so the caller sees Cancel instead of OK.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If

        cmd.Connection = Core.NETCore.Database.Connection
        Try


            ' The reason is written in both modes.
            cmd.CommandText = "UPDATE" & Chr(9) & Chr(9) & "DOKLADY SET Je_Storno_Duvod=@Duvod WHERE ID=" & CStr(iID)
            cmd.Parameters.AddWithValue("@Duvod", cb_duvodstorna.Text & "")
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
        ' A failed reason update above is only reported; Stornovat still runs, as it receives the
        ' reason text itself.
        If AddNewMode = True Then


            ' On failure Stornovat has already rolled back and reported the error; the freight
            ' lists and the cash-document step are then skipped.
            If Stornovat(iID, cb_duvodstorna.Text) <> True Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            ' Runs only after a successful Stornovat. An error here is reported, but the rest
            ' still continues.
            DeleteNakListy()

            ' Druh and Typ are read again from the database after the storno, not taken from
            ' DruhDokladu loaded at open.
            If Core.NETCore.Doklady.UniversalController.Druh(iID) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Pokladni_doklad And Core.NETCore.Doklady.UniversalController.Typ(iID) = Core.NETCore.Doklady.Vydane.Enums.Typy.Maloobchodni_prodejka Then
                Dim NewID = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.KnihaJizd, True, 0, -1)
            End If
        End If
    End Sub

#End Region
    Function Stornovat(ByVal ID As Int32, ByVal Duvod As String) As Boolean
        Dim cmd As New SqlClient.SqlCommand
        Dim tr As SqlClient.SqlTransaction = Nothing
        Try
            cmd.Connection = Core.NETCore.Database.Connection
            ' Added once and kept in the collection, so every EXEC below reuses the same @Duvod
            ' while only CommandText changes.
            cmd.Parameters.AddWithValue("@Duvod", Duvod & "")
            If OptStornovatVydejky.Checked Then


                ' The transaction starts only after CreateItem_DeletetedList_ByDocument returns
                ' True, so that call is not rolled back with the steps. If it returns False no
                ' step runs, tr stays Nothing, and the method still recalculates and returns True.
                If Core.NETCore.Warehouse.Vydejka.CreateItem_DeletetedList_ByDocument(ID) = True Then
                    tr = cmd.Connection.BeginTransaction()
                    cmd.Transaction = tr

                    ' Steps 1 to 5 run in ascending order inside one transaction; an exception in
                    ' any step rolls back the earlier ones.
                    cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,1 "
                    cmd.ExecuteNonQuery()


                    cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,2 "
                    cmd.ExecuteNonQuery()


                    cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,3 "
                    cmd.ExecuteNonQuery()


                    cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,4 "
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,5 "
                    cmd.ExecuteNonQuery()
                End If
            Else
                ' Progress is reported out of 5; in this branch procedure steps 1 and 3 are not
                ' run, and progress 4 is raised twice.
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 1, Translator.LocalizedString(1073))
                tr = cmd.Connection.BeginTransaction()
                cmd.Transaction = tr
                ' Detaches receipts by setting ID_Doklad to -1; uses the field iID, which equals
                ' ID when called from Ulozit.
                cmd.CommandText = "UPDATE DOKLADY_Prijemky SET ID_Doklad=-1 WHERE ID_Doklad=" & iID
                cmd.ExecuteNonQuery()


                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 2, Translator.LocalizedString(1074))
                cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,2 "
                cmd.ExecuteNonQuery()

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 4, Translator.LocalizedString(1076))
                ' Only items that came from a receipt (ID_Prijemka>0) are detached; other items
                ' keep their link to the document.
                cmd.CommandText = "UPDATE DOKLADY_Polozky SET ID_Doklad=-1 WHERE ID_Doklad=" & iID & " AND ID_Prijemka>0 "
                cmd.ExecuteNonQuery()
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 4, Translator.LocalizedString(1076))
                cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,4 "
                cmd.ExecuteNonQuery()
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 5, Translator.LocalizedString(1077))
                cmd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,5 "
                cmd.ExecuteNonQuery()
            End If
            ' tr is cleared after commit so that, if PrepocetDokladu throws, the Catch block does
            ' not try to roll back a committed transaction.
            If tr IsNot Nothing Then
                tr.Commit()
                tr = Nothing
                cmd.Transaction = Nothing
            End If
            'Přepočet celého dokladu (ceny atd)
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)
            Return True

        Catch ex As Exception
            If tr IsNot Nothing Then
                Try
                    ' Rollback errors are swallowed so the original exception is the one reported.
                    tr.Rollback()
                Catch
                End Try
            End If
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' False makes Ulozit set DialogResult to Cancel and skip the remaining steps.
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    Private Sub DeleteNakListy()

        Dim cmd As New SqlClient.SqlCommand
        Try

            ' Removes every DOPRAVA_NakladoveListy row of the document; it commits on its own,
            ' outside Stornovat's transaction.
            cmd.CommandText = "DELETE DOPRAVA_NakladoveListy where ID_Doklad=" & iID
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel makes the Closing handler skip validation and saving.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' Saving happens in the Closing handler, which may still cancel this close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#Region "Validacni funkce"
    ''' <summary>
    ''' Checks run in order and stop at the first failure, each with its own message: locked period,
    ''' a non-zero paid amount on anything but a cash document, then an empty reason. Example: a
    ''' paid invoice fails with message 858, while a paid cash document passes that check.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Core.Periody.Overovani.Uzamceno(iID) = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(857), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If Core.NETCore.Doklady.UniversalController.Castka(iID).Castka_Uhrazeno <> 0 And Core.NETCore.Doklady.UniversalController.Druh(iID) <> Core.NETCore.Doklady.Vydane.Enums.Druhy.Pokladni_doklad Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(858), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If


        If Trim(cb_duvodstorna.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(859), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function
#End Region
    Private Sub Frm_Faktura_Storno_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Any other result, including BtnStorno, closes without validation or saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
            Else
                ' Keeps the form open so the input can be corrected; Ulozit does not run.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The If body is empty, so the reason list is refilled whatever GetCiselnik returns.
        If Core.Ciselniky.Ciselnik.GetCiselnik(151, 1, Nothing, "").cn_ID > 0 Then

        End If
        Me.FillDuvodStorna()
    End Sub




    Private Sub btnFiskalNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiskalNahled.Click
        ' The button is visible only when Nacist found the fiscal module enabled.
        Core.Printing.Print.PreviewParagonStornoOnFiskal_FM520(iID, True, False, True)
    End Sub
End Class
