' Cancels a batch of issued documents given by ID, showing a progress bar and a status label while
' it works. The save handler walks the ID list, skips with a message any document that fails the
' approval-level or existing-reversal checks, and passes the rest to Ulozit. Ulozit stores the
' reason typed in cb_duvodstorna, then calls Stornovat, which runs the cancellation in a
' transaction whose steps depend on OptStornovatVydejky. On success Ulozit goes on to
' DeleteNakListy and the conditional cash receipt. Each database step builds its own command on
' Core.NETCore.Database.Connection and closes it through Database.Close.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI

Partial Public Class Doklad_Storno_Hromadne

    Public Sub New(ByVal IDs As List(Of Integer))

        InitializeComponent()

        Me.IDs = IDs
        ' The bar counts one step per ID, so with 3 IDs the maximum is 3 and the value reaches 2
        ' after the second document.
        PG1.Maximum = Me.IDs.Count()
        PG1.Value = 0

        lblInfo.Text = ""
        PG1.Visible = False
        lblInfo.Visible = False

    End Sub

    Private Sub Doklad_Storno_Hromadne_OnSaveForm() Handles Me.OnSaveForm
        Dim progress As Integer = 0
        PG1.Visible = True
        lblInfo.Visible = True
        For Each ID As Integer In IDs

            progress = progress + 1
            PG1.Value = progress
            lblInfo.Text = "Stornování dokladu: " & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(ID) & "..."
            ' Lets the form repaint the bar and label before the blocking database work for this
            ' ID starts.
            Application.DoEvents()

            ' A document is skipped when its required approval level is higher than the current
            ' user's level. For example, level 3 against a user at level 2 is skipped.
            If (Core.NETCore.Doklady.Vydane.Doklad.IDApproving(ID) > Core.CurrentConnection.mdCurrent.User.IDApproving) Then
                MsgboxTranslated("Nemáte potřebné prověření", MsgBoxStyle.Information, Nothing, "")
                Continue For
            End If

            If Core.NETCore.Doklady.Vydane.Doklad.StornoDocument(ID) Then
                MsgboxTranslated("K dokladu je vystaven dobropis. Doklad nelze stornovat.", MsgBoxStyle.Information, Nothing, "")
                Continue For
            End If

            If Core.NETCore.Doklady.Vydane.Doklad.HasStorno(ID) Then
                MsgboxTranslated("K dokladu je vystaven storno doklad. Doklad nelze stornovat.", MsgBoxStyle.Information, Nothing, "")
                Continue For
            End If

            If Core.NETCore.Doklady.Vydane.Doklad.HasDobropis(ID) Then
                MsgboxTranslated("K dokladu je vystaven dobropis. Doklad nelze stornovat.", MsgBoxStyle.Information, Nothing, "")
                Continue For
            End If

            ' Ulozit is reached only when every check above passes. Skipped documents still
            ' advance the bar, so it ends at the maximum either way.
            Ulozit(ID)

        Next

        PG1.Value = PG1.Maximum
        lblInfo.Text = "Hotovo."
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The order is reason, then cancellation, then waybills, then cash receipt. Waybills and the
    ''' cash receipt are handled only when the cancellation succeeds. A failure while
    ''' saving the reason is reported but does not stop the remaining steps.
    ''' </summary>
    Public Sub Ulozit(ByVal ID As Integer)

        Dim sqlcomd As New SqlClient.SqlCommand
        sqlcomd.Connection = Core.NETCore.Database.Connection
        Try
            sqlcomd.CommandText = "UPDATE		DOKLADY SET Je_Storno_Duvod=@Duvod WHERE ID=" & ID
            ' A Nothing text from the combo is stored as an empty string.
            sqlcomd.Parameters.AddWithValue("@Duvod", If(cb_duvodstorna.Text, String.Empty))
            sqlcomd.ExecuteNonQuery()
        Catch ex As Exception
            ' The error is reported and not rethrown, so the cancellation below still runs without
            ' a saved reason.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sqlcomd)
        End Try

        If Not Stornovat(ID, cb_duvodstorna.Text) Then Exit Sub
        DeleteNakListy(ID)

        ' The cash receipt is created only when both Druh and Typ of the document match these
        ' values.
        If Core.NETCore.Doklady.UniversalController.Druh(ID) = 6 And Core.NETCore.Doklady.UniversalController.Typ(ID) = 2 Then
            Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, 1, True, 0.0, -1)
        End If
    End Sub

    ''' <summary>
    ''' Stornuje vydaný doklad podle ID
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Stornovat(ByVal ID As Integer, ByVal Duvod As String) As Boolean
        Dim sqlComd As New SqlClient.SqlCommand
        Dim tr As SqlClient.SqlTransaction = Nothing
        Try
            sqlComd.Connection = Core.NETCore.Database.Connection
            ' The parameter is added once and shared by every command text set below. Each
            ' stored-procedure call refers to it as @Duvod.
            sqlComd.Parameters.AddWithValue("@Duvod", If(Duvod, String.Empty))

            If OptStornovatVydejky.Checked Then
                ' The transaction is started only when this call returns True. When it returns
                ' False nothing runs here, tr stays Nothing and the method still returns True.
                If Core.NETCore.Warehouse.Vydejka.CreateItem_DeletetedList_ByDocument(ID) Then
                    tr = sqlComd.Connection.BeginTransaction()
                    sqlComd.Transaction = tr
                    ' The procedure takes the document ID, the user ID, the reason and a stage
                    ' number. For ID 15 and user 7 this becomes "EXEC sp_DOKLADY_Storno
                    ' 15,7,@Duvod,1 ". This branch runs stages 1 to 5 in order.
                    sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,1 "
                    sqlComd.ExecuteNonQuery()
                    sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,2 "
                    sqlComd.ExecuteNonQuery()
                    sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,3 "
                    sqlComd.ExecuteNonQuery()
                    sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,4 "
                    sqlComd.ExecuteNonQuery()
                    sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,5 "
                    sqlComd.ExecuteNonQuery()
                End If
            Else
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 1, Translator.LocalizedString(1073))
                ' This branch runs only stages 2, 4 and 5. Around them it detaches linked receipts
                ' and stock-linked items by setting their ID_Doklad to -1.
                tr = sqlComd.Connection.BeginTransaction()
                sqlComd.Transaction = tr
                sqlComd.CommandText = "UPDATE DOKLADY_Prijemky SET ID_Doklad=-1 WHERE ID_Doklad=" & ID
                sqlComd.ExecuteNonQuery()

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 2, Translator.LocalizedString(1074))
                sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,2 "
                sqlComd.ExecuteNonQuery()

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 4, Translator.LocalizedString(1076))
                ' Only items with ID_Prijemka greater than 0 are detached. All other items stay
                ' attached to the document.
                sqlComd.CommandText = "UPDATE DOKLADY_Polozky SET ID_Doklad=-1 WHERE ID_Doklad=" & ID & " AND ID_Prijemka>0 "
                sqlComd.ExecuteNonQuery()

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 4, Translator.LocalizedString(1076))
                sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,4 "
                sqlComd.ExecuteNonQuery()

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 5, Translator.LocalizedString(1077))
                sqlComd.CommandText = "EXEC sp_DOKLADY_Storno " & ID & "," & Core.CurrentConnection.mdCurrent.User.ID & ",@Duvod,5 "
                sqlComd.ExecuteNonQuery()
            End If


            If tr IsNot Nothing Then
                tr.Commit()
                ' Clearing tr keeps the Catch block from rolling back a transaction that has
                ' already been committed.
                tr = Nothing
            End If
            ' The success result is set before PrepocetDokladu runs, so an exception during the
            ' recalculation is reported but the method still returns True.
            Stornovat = True

            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)

        Catch ex As Exception
            If tr IsNot Nothing Then
                Try
                    ' Any failure of the rollback is ignored so that the original exception is
                    ' what gets reported. The function then returns its default value of False.
                    tr.Rollback()
                Catch
                End Try
            End If
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sqlComd)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the waybills linked to the document. Errors are reported through HandleErr and not
    ''' rethrown, so Ulozit continues to the cash-receipt step.
    ''' </summary>
    Private Sub DeleteNakListy(ByVal IDDoklad As Integer)
        Dim sqlComd As New SqlClient.SqlCommand
        Try
            sqlComd.CommandText = "DELETE DOPRAVA_NakladoveListy where ID_Doklad=" & IDDoklad
            sqlComd.Connection = Core.NETCore.Database.Connection
            sqlComd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sqlComd)
        End Try

    End Sub

    Private Sub Doklad_Storno_Hromadne_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Valid becomes False when the access-right check fails and True otherwise.
    ''' </summary>
    Private Sub Doklad_Storno_Hromadne_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(364) Then
            Valid = False
            Exit Sub
        End If
        Valid = True

    End Sub
End Class
