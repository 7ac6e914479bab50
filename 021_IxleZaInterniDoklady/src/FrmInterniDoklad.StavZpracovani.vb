' Handles the processing state of an internal document on the form: currency and amount
' conversion, the sign-offs for formal correctness, posting and payment approval, and rebuilding
' the accounting journal from a template. Changing the currency or issue date fetches a user
' exchange rate. The rate, the local amount and the foreign amount update each other through their
' ValueChanged handlers. Lock and Unlock write sign-off flags to the DOKLADY row and always finish
' by calling NacistStavZpracovani, which reads the row back and sets which controls can be edited.
' Prouctovat stores the chosen document type, replaces the journal lines from that type's template
' rows and reposts the document's payments.
Option Explicit On

Imports Core.NETCore.Users
Imports Core.NETCore
Imports Core.NETCore.Accounting

Partial Public Class FrmInterniDoklad
    Inherits Ixleza.Controls.IForm


    Private Sub CboMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena.ValueChanged
        ' An empty currency list leaves nothing to look up, so the label falls back to a dash
        ' placeholder.
        If CboMena.Items.Count > 0 Then
            LblMenaCizi.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(CboMena.SelectedItem.DataValue), 2)
        Else
            LblMenaCizi.Text = "---"
        End If

        ' This runs only after the label update, so during form load the label still follows the
        ' combo but no rate is fetched. Without this guard a stored rate would be overwritten by a
        ' lookup.
        If Loaded = False Then Exit Sub

        ' Only receivable and payable documents get a new rate, with both branches using the same
        ' user rate for the issue date. A neutral document keeps whatever rate it already has.
        ' Assigning nm_Kurz raises nm_Kurz_ValueChanged, which recomputes the local amount.
        If OptPohledavka.Checked = True Then
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.eu_Uzivatel, CInt(CboMena.SelectedItem.DataValue), CDate(DT_Vystaveni.Value), -1).exRate
        ElseIf OptZavazek.Checked = True Then
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.eu_Uzivatel, CInt(CboMena.SelectedItem.DataValue), CDate(DT_Vystaveni.Value), -1).exRate
        End If
    End Sub

    Private Sub nm_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Castka.ValueChanged
        ' The foreign amount is local divided by the rate: 2500 / 25 = 100. When the editor raises
        ' ValueChanged for this assignment, nm_Castka_Cizi_ValueChanged writes nm_Castka back as
        ' foreign times rate.
        nm_Castka_Cizi.Value = (nm_Castka.Value / nm_Kurz.Value)
    End Sub

    Private Sub nm_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Castka_Cizi.ValueChanged
        ' Keeps the local amount equal to foreign times rate. For example, foreign 100 at rate 25
        ' gives 2500.
        nm_Castka.Value = (nm_Castka_Cizi.Value * nm_Kurz.Value)
    End Sub

    Private Sub nm_Kurz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Kurz.ValueChanged
        ' A rate change keeps the foreign amount and recalculates the local one. For example,
        ' foreign 100 with the rate moved from 25 to 26 gives a local amount of 2600 instead of
        ' 2500.
        nm_Castka.Value = (nm_Castka_Cizi.Value * nm_Kurz.Value)
    End Sub

    ''' <summary>
    ''' Reloads the sign-off state of document iID and applies it to the UI. It is called after
    ''' every Lock and Unlock, so the buttons and read-only flags always reflect the database rather
    ''' than the result of the last call. If no row matches the ID, no control is changed.
    ''' </summary>
    Private Sub NacistStavZpracovani()
        Dim SQLCmd As New System.Data.SqlClient.SqlCommand With {.Connection = Database.Connection}
        Dim SQLReader As System.Data.SqlClient.SqlDataReader = Nothing

        Try
            SQLCmd.CommandText = "SELECT * FROM DOKLADY WITH (NOLOCK) WHERE ID=" & iID
            SQLReader = SQLCmd.ExecuteReader

            If SQLReader.Read Then
                ' Appending "" before Val turns a NULL column into 0, so a missing flag counts as
                ' unsigned. Only a value of exactly 1 counts as signed.
                If Val(SQLReader("Podpis_LEVEL4") & "") = 1 Then
                    ' The signer's user ID and the signing date come from the companion columns of
                    ' the same level. The date is shown as day.month.year.
                    LblUzivatel_FormalniSpravnost.Text = User.JmenoUzivatele(CInt(Val(SQLReader("Podpis_LEVEL4_IDUzivatel") & "")), "")
                    LblDatum_FormalniSpravnost.Text = Format(Core.DateTime.DateTimeFromString(SQLReader("Podpis_LEVEL4_Datum") & ""), "dd.MM.yyyy")

                    'Zakázání úprav
                    DT_Vystaveni.ReadOnly = True
                    DT_Splatnost.ReadOnly = True

                    TxtVarSymbol.ReadOnly = True
                    TxtKonstSymbol.ReadOnly = True
                    CboFormaUhrady.ReadOnly = True
                    CboFormaUhrady.ReadOnly = True
                    TxtSpecSymbol.ReadOnly = True
                    TxtPoznamka.ReadOnly = True
                    Cbo_Zarazeni.ReadOnly = True

                    OptNeutralni.Enabled = False
                    OptPohledavka.Enabled = False
                    OptZavazek.Enabled = False
                    OptVazbaZamKarta.Enabled = False
                    OptVazbaAdrKarta.Enabled = False
                    OptVazbaZadna.Enabled = False

                    AX_Zakaznik1.ViewAddButton = False
                    AX_Zakaznik1.ViewHledani = False
                    AX_Zakaznik1.ViewClearButton = False

                    nm_Castka.ReadOnly = True
                    nm_Kurz.ReadOnly = True
                    ChkCiziMena.Enabled = False
                    CboMena.ReadOnly = True

                    BtnPodpis4.Enabled = False
                    BtnUnlock4.Enabled = True
                Else

                    LblUzivatel_FormalniSpravnost.Text = ""
                    LblDatum_FormalniSpravnost.Text = ""

                    'Povolení úprav
                    DT_Vystaveni.ReadOnly = False
                    DT_Splatnost.ReadOnly = False

                    TxtVarSymbol.ReadOnly = False
                    TxtKonstSymbol.ReadOnly = False
                    CboFormaUhrady.ReadOnly = False
                    CboFormaUhrady.ReadOnly = False
                    TxtSpecSymbol.ReadOnly = False
                    TxtPoznamka.ReadOnly = False
                    Cbo_Zarazeni.ReadOnly = False

                    OptNeutralni.Enabled = True
                    OptPohledavka.Enabled = True
                    OptZavazek.Enabled = True
                    OptVazbaZamKarta.Enabled = True
                    OptVazbaAdrKarta.Enabled = True
                    OptVazbaZadna.Enabled = True

                    AX_Zakaznik1.ViewAddButton = True
                    AX_Zakaznik1.ViewHledani = True
                    AX_Zakaznik1.ViewClearButton = True
                    ' With a foreign currency the local amount is derived as foreign amount times
                    ' rate, so it stays read-only. Without one it is typed directly.
                    If ChkCiziMena.Checked = True Then
                        nm_Castka.ReadOnly = True
                    Else
                        nm_Castka.ReadOnly = False
                    End If

                    nm_Kurz.ReadOnly = False
                    ChkCiziMena.Enabled = True
                    CboMena.ReadOnly = False

                    BtnPodpis4.Enabled = True
                    BtnUnlock4.Enabled = False
                End If

                ' Levels 6 and 7 only switch their own sign and unlock buttons and labels. They
                ' never change whether the document fields can be edited.
                If Val(SQLReader("Podpis_LEVEL6") & "") = 1 Then
                    LblUzivatel_Zauctovani.Text = User.JmenoUzivatele(CInt(Val(SQLReader("Podpis_LEVEL6_IDUzivatel") & "")), "")
                    LblDatum_Zauctovani.Text = Format(Core.DateTime.DateTimeFromString(SQLReader("Podpis_LEVEL6_Datum") & ""), "dd.MM.yyyy")

                    BtnPodpis6.Enabled = False
                    BtnUnlock6.Enabled = True
                Else
                    LblUzivatel_Zauctovani.Text = ""
                    LblDatum_Zauctovani.Text = ""

                    BtnPodpis6.Enabled = True
                    BtnUnlock6.Enabled = False
                End If

                If Val(SQLReader("Podpis_LEVEL7") & "") = 1 Then
                    LblUzivatel_SchvaleniUhrady.Text = User.JmenoUzivatele(CInt(Val(SQLReader("Podpis_LEVEL7_IDUzivatel") & "")), "")
                    LblDatum_SchvaleniUhrady.Text = Format(Core.DateTime.DateTimeFromString(SQLReader("Podpis_LEVEL7_Datum") & ""), "dd.MM.yyyy")

                    BtnPodpis7.Enabled = False
                    BtnUnlock7.Enabled = True
                Else
                    LblUzivatel_SchvaleniUhrady.Text = ""
                    LblDatum_SchvaleniUhrady.Text = ""

                    BtnPodpis7.Enabled = True
                    BtnUnlock7.Enabled = False
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(SQLReader, SQLCmd)
        End Try
    End Sub

#Region "Podpisy a autorizace"

    ''' <summary>
    ''' Signs levels 4, 6 and 7 in that order for every level up to the requested one that is not
    ''' yet locked. It relies on the enum's order, so requesting Uz4_Schvaleni_Uhrady with nothing
    ''' signed attempts all three levels. The password is confirmed once for the whole call. A
    ''' missing right (241, 243 or 244) or a failed ValidateForm sets False and leaves through Exit
    ''' Try, skipping the higher levels, while the levels already written stay signed. If no block
    ''' runs, the result keeps its default of False.
    ''' </summary>
    Private Function Lock(ByVal Level As Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani) As Boolean
        'Potvrzeni hesla
        If Core.NETCore.Users.UI.ConfirmPasswordDialog() = False Then
            Lock = False
        Else
            Dim SQLCmd As New System.Data.SqlClient.SqlCommand With {.Connection = Core.NETCore.Database.Connection}

            Try
                ' And does not short-circuit, so LockState is queried even when the requested
                ' level is lower than this one.
                If Core.NETCore.Doklady.LevelLock.LockState(iID, Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level4_Uzamceno) = False And Level >= Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz1_Formalni_Spravnost Then
                    'Formální správnost
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(241) Then
                        ' Only formal correctness requires the form to validate. Posting and
                        ' payment approval are written without calling ValidateForm.
                        If ValidateForm() Then
                            ' The server's getdate() supplies the signing time, and the current
                            ' connection's user is recorded as the signer.
                            SQLCmd.CommandText = "UPDATE DOKLADY SET Podpis_LEVEL4=1, Podpis_LEVEL4_IDUzivatel=" & Core.CurrentConnection.User.ID & ", Podpis_LEVEL4_Datum=getdate() WHERE ID=" & iID
                            SQLCmd.ExecuteNonQuery()
                            Lock = True
                        Else
                            Lock = False
                            Exit Try
                        End If
                    Else
                        Lock = False
                        Exit Try
                    End If
                End If

                If Core.NETCore.Doklady.LevelLock.LockState(iID, Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level6_Uzamceno) = False And Level >= Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz3_Zauctovani Then
                    'Zaúčtování
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(243) Then
                        SQLCmd.CommandText = "UPDATE DOKLADY SET Podpis_LEVEL6=1, Podpis_LEVEL6_IDUzivatel=" & Core.CurrentConnection.User.ID & ", Podpis_LEVEL6_Datum=getdate() WHERE ID=" & iID
                        SQLCmd.ExecuteNonQuery()
                        Lock = True
                    Else
                        Lock = False
                        Exit Try
                    End If
                End If

                If Core.NETCore.Doklady.LevelLock.LockState(iID, Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level7_Uzamceno) = False And Level >= Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz4_Schvaleni_Uhrady Then
                    'Schválení úhrady
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(244) Then
                        SQLCmd.CommandText = "UPDATE DOKLADY SET Podpis_LEVEL7=1, Podpis_LEVEL7_IDUzivatel=" & Core.CurrentConnection.User.ID & ", Podpis_LEVEL7_Datum=getdate() WHERE ID=" & iID
                        SQLCmd.ExecuteNonQuery()
                        Lock = True
                    Else
                        Lock = False
                        Exit Try
                    End If
                End If

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Core.NETCore.Database.Close(SQLCmd)
            End Try
        End If

        ' This reload runs even when the password dialog was cancelled, so the UI is refreshed in
        ' every case.
        NacistStavZpracovani()
    End Function


    ''' <summary>
    ''' Clears exactly one level, setting its flag to 0, the user ID to -1 and the date to NULL.
    ''' Unlike Lock, it does not cascade to the other levels. Right 384 is checked before the
    ''' password dialog, so a user without the right never sees the prompt.
    ''' </summary>
    Private Sub Unlock(ByVal Level As Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani)
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(384) = False Then Exit Sub

        'Potvrzeni hesla
        If Core.NETCore.Users.UI.ConfirmPasswordDialog() = False Then Exit Sub

        Dim SQLCmd As New System.Data.SqlClient.SqlCommand With {.Connection = Core.NETCore.Database.Connection}

        Try
            ' The enum values are mapped to column suffixes in order. Uz1 through Uz4 correspond
            ' to LEVEL4 through LEVEL7, and Podpis_Level1 through Podpis_Level3 correspond to
            ' LEVEL1 through LEVEL3.
            Select Case Level
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Podpis_Level1
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL1=0, Podpis_LEVEL1_IDUzivatel=-1, Podpis_LEVEL1_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Podpis_Level2
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL2=0, Podpis_LEVEL2_IDUzivatel=-1, Podpis_LEVEL2_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Podpis_Level3
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL3=0, Podpis_LEVEL3_IDUzivatel=-1, Podpis_LEVEL3_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz1_Formalni_Spravnost
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL4=0, Podpis_LEVEL4_IDUzivatel=-1, Podpis_LEVEL4_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz2_Likvidace
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL5=0, Podpis_LEVEL5_IDUzivatel=-1, Podpis_LEVEL5_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz3_Zauctovani
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL6=0, Podpis_LEVEL6_IDUzivatel=-1, Podpis_LEVEL6_Datum=NULL WHERE ID = " & iID
                Case Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz4_Schvaleni_Uhrady
                    SQLCmd.CommandText = "UPDATE DOKLADY  SET Podpis_LEVEL7=0, Podpis_LEVEL7_IDUzivatel=-1, Podpis_LEVEL7_Datum=NULL WHERE ID = " & iID
            End Select

            SQLCmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(SQLCmd)
        End Try

        NacistStavZpracovani()
    End Sub


    ''' <summary>
    ''' Each sign button passes the level shown next to it. Because of the cascade in Lock, pressing
    ''' BtnPodpis7 can also sign levels 4 and 6.
    ''' </summary>
    Private Sub BtnPodpis4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis4.Click
        Lock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz1_Formalni_Spravnost)
    End Sub

    Private Sub BtnPodpis6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis6.Click
        Lock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz3_Zauctovani)
    End Sub

    Private Sub BtnPodpis7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis7.Click
        Lock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz4_Schvaleni_Uhrady)
    End Sub

    Private Sub BtnUnlock4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock4.Click
        Unlock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz1_Formalni_Spravnost)
    End Sub

    Private Sub BtnUnlock6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock6.Click
        Unlock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz3_Zauctovani)
    End Sub

    Private Sub BtnUnlock7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock7.Click
        Unlock(Core.NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uz4_Schvaleni_Uhrady)
    End Sub

#End Region

#Region "Proučtování dokladu"

    ''' <summary>
    ''' The rate is refreshed for the new issue date before the user is asked anything, so declining
    ''' the re-posting still keeps the new rate.
    ''' </summary>
    Private Sub DT_Vystaveni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT_Vystaveni.ValueChanged
        If Loaded = False Then Exit Sub

        If OptPohledavka.Checked = True Then
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.eu_Uzivatel, CInt(CboMena.SelectedItem.DataValue), CDate(DT_Vystaveni.Value), -1).exRate
        ElseIf OptZavazek.Checked = True Then
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.eu_Uzivatel, CInt(CboMena.SelectedItem.DataValue), CDate(DT_Vystaveni.Value), -1).exRate
        End If

        If Ixleza.Controls.UI.MsgboxTranslated("Datum vystavení interního dokladu bylo změněno. Přejete si opravit datum proúčtování dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' On a yes answer the new issue date is passed to the Prouctovat overload that takes a
        ' date.
        Prouctovat(CDate(DT_Vystaveni.Value))
    End Sub

    Private Sub Cbo_Zarazeni_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_Zarazeni.EditorButtonClick
        Dim typDokladu As Integer

        Select Case e.Button.Key
            Case "Editor"
                ' Opens the type list with the current type preselected. A returned value greater
                ' than 0 is taken as a selection.
                typDokladu = CInt(Core.NETCore.Doklady.Ostatni.InterniDokladUI.ShowListOfInternalDocTypes(CInt(Cbo_Zarazeni.SelectedItem.DataValue)))
                ' The combo is refilled only while it is editable, so a document with level 4
                ' signed keeps its type.
                If typDokladu > 0 AndAlso Cbo_Zarazeni.ReadOnly = False Then
                    Core.NETCore.Doklady.Ostatni.InterniDokladUI.FillListOfInternalDocType(Cbo_Zarazeni, typDokladu)
                End If
        End Select
    End Sub

    Private Sub Cbo_Zarazeni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Zarazeni.ValueChanged
        If Loaded = False Then Exit Sub

        ' Declining leaves both the stored type and the existing journal unchanged. Agreeing
        ' discards the old journal lines.
        If Ixleza.Controls.UI.MsgboxTranslated("Typ interního dokladu byl změněn. Přejete si vytvořit proúčtování dokladu podle šablony?" & vbNewLine & _
                                          "UPOZORŇENÍ : Pokud zvolíte ANO, bude původní proúčtování interního dokladu odstraněno a nahrazeno tímto novým.", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Prouctovat()
    End Sub

    ''' <summary>
    ''' Rebuilds the document's postings from the template for the selected type. The order matters:
    ''' the type is saved first, then all UCTO_Denik lines of the document are deleted, then each
    ''' template row of DOKLADY_InterniDoklady_Predkontace is posted, and finally each payment is
    ''' reposted. A type with no template rows leaves the journal empty apart from what the payment
    ''' reposting adds.
    ''' </summary>
    Private Sub Prouctovat()
        Dim SQLCmd As New System.Data.SqlClient.SqlCommand With {.Connection = Database.Connection}
        Dim SQLReader As System.Data.SqlClient.SqlDataReader = Nothing

        Try
            ' The parameter stays on the shared command, so the later SELECT of template rows
            ' reuses @ID_TypIntDokladu without adding it again.
            SQLCmd.Parameters.AddWithValue("@ID_TypIntDokladu", Cbo_Zarazeni.SelectedItem.DataValue)
            SQLCmd.CommandText = "UPDATE DOKLADY SET ID_TypIntDokladu=@ID_TypIntDokladu WHERE ID=" & iID & " "
            SQLCmd.ExecuteNonQuery()

            SQLCmd.CommandText = "DELETE UCTO_Denik WHERE ID_Doklad=" & iID & " "
            SQLCmd.ExecuteNonQuery()

            SQLCmd.CommandText = "SELECT * FROM DOKLADY_InterniDoklady_Predkontace WHERE ID_TypDokladu=@ID_TypIntDokladu"
            SQLReader = SQLCmd.ExecuteReader

            While SQLReader.Read
                ' Val and the appended "" map NULL center and type IDs to 0. Account numbers and
                ' text are trimmed, and cSysnum converts the template amount.
                Dim tmpStredisko As Integer = CInt(Val(SQLReader("ID_Stredisko") & ""))
                Dim tmpIDTypUctovani As Integer = CInt(Val(SQLReader("ID_Typ") & ""))
                Dim tmpUCT_DL As String = Trim(SQLReader("UCT_DL") & "")
                Dim tmpUCT_MD As String = Trim(SQLReader("UCT_MD") & "")
                Dim tmpCastka As Double = Database.cSysnum(SQLReader("Castka") & "")
                Dim tmpText As String = Trim(SQLReader("Text") & "")
                ' The recipe type is always 0 for lines generated from a template.
                Dim tmpTypReceptury As Integer = 0

                ' Each template row becomes one posting through the seven-argument Prouctovat
                ' overload, with the MD account passed before the DL account.
                Prouctovat(tmpStredisko, tmpIDTypUctovani, tmpUCT_MD, tmpUCT_DL, tmpCastka, tmpText, tmpTypReceptury)
            End While

            ' The reader is closed before the command is reused for the payment query.
            SQLReader.Close()

            SQLCmd.CommandText = "SELECT ID FROM DOKLADY_Uhrady WHERE ID_Doklad=" & iID
            SQLReader = SQLCmd.ExecuteReader

            While SQLReader.Read
                ' Every payment linked to the document is reposted after the template lines have
                ' been written.
                Core.NETCore.Accounting.Uctovani.PreuctovatUhradu(CInt(SQLReader("ID")))
            End While

            SQLReader.Close()

            ' The journal control is reloaded for this document and its tab is brought to the
            ' front, so the rebuilt postings are visible right away.
            Ucto_Denik_Likvidace1.Nacist(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Doklad)
            tbDefault.Tabs(1).Selected = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(SQLReader, SQLCmd)
        End Try
    End Sub

#End Region

End Class
