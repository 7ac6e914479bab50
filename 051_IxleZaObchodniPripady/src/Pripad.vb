' Edits one deal row in PRIPADY, chosen by the ID given to the constructor. The constructor loads
' the row into labels and pickers, then loads both document lists, the attached files and the
' cost, revenue and difference totals. Closing with OK writes the fields back through Ulozit,
' which sets the shared UlozitChyba flag on failure to keep the form open; closing any other way
' in add-new mode deletes the row. Whenever either document list changes state or btnKurz is
' clicked, PrepocetCastek recomputes the totals in the database before NacistCastky reads them
' back.
Imports IxleZa.ObchodniPripady.ctlPripadDoklady
Imports Core.ObchodniPripady.UI

Public Class Pripad

    Private iID As Integer = -1
    ''' <summary>
    ''' True means the row for iID already exists but is being created now: the form opens editable,
    ''' saving assigns number, date and creator, and cancelling deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only by Ulozit when the save throws, and read by the closing handler straight after it.
    ''' </summary>
    Private UlozitChyba As Boolean = False
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iID = ID
        Me.AddNewMode = AddNewMode
        ' A new deal opens editable, an existing one read-only.
        Me.OpenMode = IIf(AddNewMode, Ixleza.Controls.Enums.OpenModeList.EditOpenMode, Ixleza.Controls.Enums.OpenModeList.ReadOnlyMode)
        Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand
        Dim Rs As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' If no row matches, the fields keep their designer values, but the lists and totals
            ' below still load.
            cmd.CommandText = "SELECT * FROM PRIPADY WHERE ID=" & iID
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                ' Appending "" turns a DBNull into an empty string before Trim; for the ID columns
                ' Val then yields 0.
                LblCislo.Text = Trim(Rs("Cislo") & "")
                lblDatum.Text = Trim(Rs("Datum") & "")
                LblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(Rs("ID_Zavedl") & ""), "")
                CtlVlastnik.IDOsoba = Val(Rs("ID_Vlastnik") & "")
                CtlVyrizuje.IDOsoba = Val(Rs("ID_Vyrizuje") & "")
                AX_Zakaznik1.IDKontakt = Val(Rs("ID_Kontakt") & "")
                TxtPoznamka.Text = Trim(Rs("Poznamka") & "")
                GetList_StavPripadu(Me.cboStav, Val(Rs("ID_Stav") & ""))


            End If
            Rs.Close()


            Me.lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
            lblMena2.Text = lblMena1.Text
            Me.LblMena3.Text = lblMena1.Text

            ' The contact passed here is the one just set on AX_Zakaznik1 from the row, so these
            ' calls must follow the read.
            CtlPripadDoklady1.Nacist(iID, AX_Zakaznik1.IDKontakt)
            CtlPripadDoklady2.Nacist(iID, AX_Zakaznik1.IDKontakt)
            FilesView1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.ObchodniPripadFile)
            ' On opening, only the stored Naklady and Vynosy are shown; nothing is recomputed.
            NacistCastky()


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally

            ' Runs after both success and failure, releasing the reader and the command.
            Core.NETCore.Database.Close(Rs, cmd)
        End Try

    End Sub

    Private Sub Ulozit()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        ' Cleared first so that an earlier failed attempt cannot keep the form open after a later
        ' save succeeds.
        UlozitChyba = False

        Try
            ' Saving a new deal also sets Datum to now and ID_Zavedl to the current user, and writes a
            ' new Cislo from the series.
            cmd.CommandText = "UPDATE PRIPADY SET " & _
                          If(AddNewMode, "Cislo=@Cislo, " & _
                          "Datum=getdate(), " & _
                          "ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", ", "") & _
                          "ID_Vlastnik=" & CtlVlastnik.IDOsoba & ", " & _
                          "ID_Vyrizuje=" & CtlVyrizuje.IDOsoba & ", " & _
                          "ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", " & _
                          "Datum_Termin=NULL , " & _
                          "Poznamka=@Poznamka, " & _
                          "ID_Stav=" & cboStav.SelectedItem.DataValue & _
                          " WHERE ID=" & iID
            ' The series number is fetched only when a new deal is actually saved.
            If AddNewMode Then cmd.Parameters.AddWithValue("@Cislo", Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.ObchodniPripad).Number)
            cmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text)

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            UlozitChyba = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Pripad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                ' A failed validation keeps the form open, and so does a save error, which Ulozit
                ' reports itself.
                If ValidateForm() Then
                    Ulozit()
                    If UlozitChyba Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            ' Any result other than OK ends here.
            Case Else
                If AddNewMode Then
                    ' Removes the row so an abandoned new deal leaves nothing behind; exceptions
                    ' from the delete are not caught in this method.
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        ' Always True, so on OK only a save error keeps the form open.
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand("DELETE PRIPADY WHERE ID=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub


    ''' <summary>
    ''' Uses the same attachment type that FilesView1 loads, so both show the files for this deal.
    ''' </summary>
    Private Sub FrmZapocet_OnSouboryClick() Handles Me.OnSouboryClick
        Core.NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.ObchodniPripadFile)
    End Sub

    Private Sub CtlPripadDoklady1_ChangeState() Handles CtlPripadDoklady1.ChangeState
        ' The totals are rewritten in the database before being reread, so the labels match the
        ' current document links.
        PrepocetCastek()
        NacistCastky()
    End Sub

    Private Sub CtlPripadDoklady2_ChangeState() Handles CtlPripadDoklady2.ChangeState
        PrepocetCastek()
        NacistCastky()
    End Sub


    Private Sub PrepocetCastek()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try


            ' Naklady becomes the sum of Castka_Zaklad over documents linked with ID_Typ 1; isnull
            ' turns "no linked documents" into 0.00. For example, linked amounts of 100 and 250
            ' give 350.
            cmd.CommandText = "UPDATE	PRIPADY SET Naklady= isnull((SELECT Sum(Castka_Zaklad) FROM DOKLADY JOIN PRIPADY_Doklady ON PRIPADY_Doklady.ID_Doklad=DOKLADY.ID WHERE  PRIPADY_Doklady.ID_Typ=" & 1 & " AND  PRIPADY_Doklady.ID_Pripad=" & iID & "),0.00) " & _
                                " WHERE ID=" & iID
            cmd.ExecuteNonQuery()

            ' The same sum over documents linked with ID_Typ 2 is stored as Vynosy.
            cmd.CommandText = "UPDATE	PRIPADY SET Vynosy= isnull((SELECT Sum(Castka_Zaklad) FROM DOKLADY JOIN PRIPADY_Doklady ON PRIPADY_Doklady.ID_Doklad=DOKLADY.ID WHERE  PRIPADY_Doklady.ID_Typ=" & 2 & " AND  PRIPADY_Doklady.ID_Pripad=" & iID & "),0.00) " & _
                         " WHERE ID=" & iID

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub NacistCastky()

        Dim cmd As New SqlClient.SqlCommand
        Dim rs As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Dim ND As Double = 0
        Dim VY As Double = 0
        Dim CER As Double = 0

        Try

            cmd.CommandText = "SELECT Naklady, Vynosy from PRIPADY where ID=" & iID
            rs = cmd.ExecuteReader
            If rs.Read Then
                ND = Core.NETCore.Database.cSysnum(rs("Naklady") & "")
                VY = Core.NETCore.Database.cSysnum(rs("Vynosy") & "")
                ' The difference is revenue minus cost; for example, Vynosy 1000 and Naklady 350
                ' give 650.
                CER = VY - ND

            End If

            rs.Close()
            LblNaklady.Text = Format(ND, "# ### ##0.00")
            lblVynosy.Text = Format(VY, "# ### ##0.00")

            ' A positive difference is shown in black.
            If CER > 0 Then
                LblCelkem.Appearance.ForeColor = Color.Black
                LblCelkem.Text = Format(CER, "# ### ##0.00")
            End If

            ' Zero and negative values are shown in crimson; together the two conditions cover
            ' every value exactly once.
            If CER <= 0 Then
                LblCelkem.Text = Format(CER, "# ### ##0.00")
                LblCelkem.Appearance.ForeColor = Color.Crimson
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rs, cmd)
        End Try
    End Sub

    Private Sub btnKurz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKurz.Click
        ' Recomputes and reloads the totals in the same order as after a document change.
        PrepocetCastek()
        NacistCastky()
    End Sub



End Class
