' Shows one goods receipt, found by its ID, and lets the user edit its note, receipt type and
' issue date. The constructor loads the header and item lines, then applies access rights. Nacist
' fills the controls from a single query joined to the user table, then hands the receipt ID and
' supplier contact to the items control. Saving runs an UPDATE and logs a change of receipt type
' against the type read at load time, using GetKindFromIDKind to turn IDs into the combo's display
' texts. Print and accounting events open other views for the same ID.
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Accounting
Imports Core.NETCore.ChangeLog
Imports Core.NETCore.Strediska

Public Class Prijemka

    ''' <summary>
    ''' Stays -1 until the constructor sets it, and it must be set before Nacist runs because the
    ''' query filters on it.
    ''' </summary>
    Private iID As Integer = -1
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' The receipt type as last loaded or saved, used as the baseline when deciding whether a save
    ''' changed the type.
    ''' </summary>
    Private iIDDruhPrijmu As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        iID = ID
        Me.AddNewMode = AddNewMode

        ' Loading comes before SetButtons, so the rights check only disables controls that already
        ' hold their values.
        Nacist() 'načíst
        SetButtons() 'nastav práva

        Loaded = True
    End Sub

#Region " Formular "
    Dim Loaded As Boolean = False

    Public Sub Nacist()

        Dim cmdSel As New SqlClient.SqlCommand
        Dim obj As SqlClient.SqlDataReader = Nothing

        cmdSel.Connection = Core.NETCore.Database.Connection

        Try
            '-----------------------[ DOKLADY_Prijemky ]-----------------------
            cmdSel.CommandText = "SELECT " & _
            "    DOKLADY_Prijemky.ID, " & _
            "    DOKLADY_Prijemky.ID_Sklad, " & _
            "    DOKLADY_Prijemky.ID_Doklad, " & _
            "    DOKLADY_Prijemky.ID_Stredisko, " & _
            "    DOKLADY_Prijemky.Cislo,  " & _
            "    DOKLADY_Prijemky.Datum , " & _
            "    DOKLADY_Prijemky.Poznamka,  " & _
            "	 DOKLADY_Prijemky.ID_DruhPrijmu,  " & _
            "    std_Uzivatele.Uzivatel, " & _
            "    DOKLADY_Prijemky.ID_Dodavatel" & _
            " FROM" & _
            "    DOKLADY_Prijemky LEFT OUTER JOIN" & _
            "    std_Uzivatele ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID" & _
            " WHERE " & _
            "    DOKLADY_Prijemky.ID=" & iID

            obj = cmdSel.ExecuteReader
            ' If no row matches, the header controls keep their defaults, but the item lines are
            ' still loaded below.
            If obj.Read Then
                ICaptionEditForm1.Description = Trim(obj.Item("Cislo") & "")
                DT_Vystaveni.Value = Trim(obj.Item("Datum") & "")
                LblUzivatel.Text = Trim(obj.Item("Uzivatel") & "")
                ' Appending "" turns a DBNull into an empty string, and Val of that gives 0, so a
                ' missing supplier becomes contact 0.
                AX_Zakaznik1.IDKontakt = Val(obj.Item("ID_Dodavatel") & "")
                TxtPoznamka.Text = Trim(obj.Item("Poznamka") & "")

                ' The caption is built as number, warehouse name and centre name joined by " | ",
                ' for example "123 | W | C".
                ICaptionEditForm1.Description = ICaptionEditForm1.Description & " | " & Sklady.Name(Val(obj.Item("ID_Sklad") & ""), True)
                ICaptionEditForm1.Description = ICaptionEditForm1.Description & " | " & Stredisko.Nazev(Val(obj.Item("ID_Stredisko") & ""), True)

                AX_Doklad1.IDDoklad = Val(obj.Item("ID_Doklad") & "")

                iIDDruhPrijmu = Val(obj.Item("ID_DruhPrijmu") & "")
                ' Fills the combo and selects the stored type, so a save without edits writes the
                ' same value back.
                Core.NETCore.Warehouse.UI.FillListOfDruhPrijmu(CboDruhPrijmu, iIDDruhPrijmu, False)
            End If
            ' Closed before the items control is loaded, which frees the shared connection that is
            ' passed to it.
            obj.Close()

            '-----------------------[ DOKLADY_Prijemky_Polozky ]-------------------------
            AX_Prijemka_Polozky1.Nacist(iID, AX_Zakaznik1.IDKontakt)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Also runs when an exception stops the code before the reader is closed above.
            Core.NETCore.Database.Close(obj, cmdSel)
        End Try
    End Sub

    Private Sub SetButtons()

        '--------------[ druh příjmu ]-------------
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(201101, False) Then
            CboDruhPrijmu.Enabled = False
            CboDruhPrijmu.Appearance.Image = My.Resources.lock_16
        End If

        '------------------[ datum vystaveni ]------------------
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            DT_Vystaveni.Enabled = False
        Else
            DT_Vystaveni.Enabled = True
        End If

    End Sub

#End Region

    '#### ButtonBar Essentials ####

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Prijemka_OnPrintForm() Handles Me.OnPrintForm
        ' Prints the stored record for this ID in a modal dialog.
        Dim Tisk As New Tisk_Prijemka(Tisk_Prijemka.TypID.Prijemka, iID)
        Tisk.Nacist()
        Tisk.ShowDialog()
    End Sub

    Private Sub Prijemka_OnSaveForm() Handles Me.OnSaveForm
        Dim objSQL As New SqlClient.SqlCommand
        objSQL.Connection = Core.NETCore.Database.Connection

        Try

            '-------------------------[ DOKLADY_Prijemky ]-----------------------
            objSQL.CommandText = _
                       "UPDATE		DOKLADY_Prijemky SET" & _
                       "				Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 300) & "', " & _
                       "					ID_DruhPrijmu=" & CboDruhPrijmu.SelectedItem.DataValue & ", " & _
                       "					Datum=" & Core.NETCore.Database.cSQLDat(DT_Vystaveni.Value) & " " & _
                       "WHERE		ID=" & iID

            objSQL.ExecuteNonQuery()

            ' Logs only when the receipt already had a type and the type changed, because a missing
            ' ID_DruhPrijmu reads as 0 and skips this. Old and new types are logged as display
            ' texts, starting from the value read in Nacist and kept current after each save.
            Dim iNovyDruh As Integer = CInt(CboDruhPrijmu.SelectedItem.DataValue)
            If iIDDruhPrijmu <> 0 AndAlso iIDDruhPrijmu <> iNovyDruh Then
                'pokud již byl druh příjmu zadán
                Using l As New Logger(iID, Core.NETCore.ChangeLog.Enums.RecordTypes.Prijemka)
                    l.Add(Core.NETCore.ChangeLog.Enums.RecordChangeValueType.DruhPrijmu, GetKindFromIDKind(iIDDruhPrijmu), GetKindFromIDKind(iNovyDruh), "Změna druhu příjemky")
                    l.SaveLog()
                End Using
            End If
            iIDDruhPrijmu = iNovyDruh

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(objSQL)
        End Try
    End Sub

    Private Sub Prijemka_OnUctovaniClick() Handles Me.OnUctovaniClick
        ' Opens the accounting entries bound to this receipt.
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Prijemka, True)
    End Sub

    ''' <summary>
    ''' Searches the combo items in order and returns the first matching display text, or "" when no
    ''' item has that ID.
    ''' </summary>
    Private Function GetKindFromIDKind(ByVal ID As Integer) As String
        For i As Integer = 0 To CboDruhPrijmu.Items.Count - 1
            If CboDruhPrijmu.Items(i).DataValue = ID Then Return CboDruhPrijmu.Items(i).DisplayText
        Next
        Return ""
    End Function

End Class
