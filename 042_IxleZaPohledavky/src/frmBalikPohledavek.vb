' Edits one existing row of DOKLADY_Pohledavky_Baliky, chosen by the ID given to the constructor.
' Nacist loads the row into labels and child controls. Nacist2 re-reads only the amounts, update
' date and currency when the document grid raises ChangeState or after the refresh button
' recalculates the values. Closing with OK validates that a partner is set and then writes
' partner, number, note and resolver with an UPDATE. Any other close in add-new mode deletes the
' row, so the row must already exist before the form opens.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.SqlClient
Imports IxleZa.Pohledavky.Synaptic_Pohledavky_Doklady

Imports Core
Imports Core.Fakturace
Imports Core.NETCore.Fakturace
Imports Core.NETCore.Mneni
Imports Ixleza.Controls.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core.NETCore.UsersRights
Imports Core.NETCore.Strediska
Imports Core.NETCore.Users
Imports Core.NETCore.Database
Imports Core.NETCore.GlobalSettings
Imports Core.NETCore.DocumentSeries
Imports Core.NETCore.PohledavkyBaliky
Imports Core.Uhrady


Public Class frmBalikPohledavek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays -1 until the constructor sets it. It is used in every query, child load, delete, print
    ''' and archive call of the form.
    ''' </summary>
    Private iID As Integer = -1

    ''' <summary>
    ''' AddNewMode must be assigned before Nacist runs, because Nacist uses it to choose between a
    ''' temporary series number and the stored Cislo.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

    ''' <summary>
    ''' True when the row was created just for this form. Ulozit then assigns the final number, and
    ''' a non-OK close deletes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Set to True at the end of both load methods, even when the load failed and the exception was
    ''' handled.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Nacist()
        Try
            ' If no row matches the ID, no field is filled, but SetTlacitka still runs and Loaded
            ' is still set.
            Dim SqlCommand1 As New SqlCommand("SELECT * from DOKLADY_Pohledavky_Baliky WHERE ID=" & iID, Connection)

            Dim DataReader As SqlClient.SqlDataReader = SqlCommand1.ExecuteReader()

            If DataReader.Read() Then
                If AddNewMode Then
                    ' Only a temporary series number is shown here. The final number is taken in
                    ' Ulozit when the form is saved with OK.
                    LblCislo.Text = Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.PohledavkyPB)
                Else
                    LblCislo.Text = Trim(DataReader.Item("Cislo") & "")
                End If
                ' Appending "" turns DBNull into an empty string, and Val("") gives 0, so a
                ' missing ID becomes 0 instead of throwing.
                AX_Zakaznik1.IDKontakt = Val(DataReader.Item("ID_Partner") & "")

                LblStredisko.Text = Stredisko.Nazev(Val(DataReader.Item("ID_Stredisko") & ""), True)
                CtlUzivatel1.IDOsoba = Val(DataReader.Item("ID_Resitel") & "")

                LblDatumZavedeni.Text = Format(DataReader.Item("Datum"), "dd.MM.yyyy HH:mm")

                LblUzivatel.Text = User.JmenoUzivatele(Val(DataReader.Item("ID_Zavedl") & ""), "")


                TxtPoznamka.Text = Trim(DataReader.Item("Poznamka") & "")

                lblCastkaPuvodni.Text = Format(cSysnum(DataReader.Item("Castka_Celkova") & ""), "# ### ##0.000")

                lblCastkaUhrazeno.Text = Format(cSysnum(DataReader.Item("Castka_Uhrazeno") & ""), "# ### ##0.000")

                ' The remaining amount is the total minus the paid amount. For example,
                ' Castka_Celkova 1500 and Castka_Uhrazeno 400 show 1100.
                lblCastkaZbyvaUhradit.Text = Format(cSysnum(DataReader.Item("Castka_Celkova") & "") - cSysnum(DataReader.Item("Castka_Uhrazeno") & ""), "# ### ##0.000")

                ' The liabilities and payments labels are always filled with zero here and are not
                ' read from the row.
                lblCastkaZavazky.Text = Format(cSysnum(0), "# ### ##0.000")

                lblCastkaPlatby.Text = Format(cSysnum(0), "# ### ##0.000")

                lblDatumAktualizace.Text = Format(DataReader.Item("Datum_Aktualizace"), "dd.MM.yyyy HH:mm")

                ' The currency abbreviation is looked up once and copied to all six currency
                ' labels.
                lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency(Val(DataReader.Item("ID_Mena") & "")).Zkratka
                lblMena2.Text = lblMena1.Text
                lblMena3.Text = lblMena1.Text
                lblMena4.Text = lblMena1.Text
                lblMena5.Text = lblMena1.Text
                lblMena6.Text = lblMena1.Text


                ' The document control needs the partner and the row ID set before its own Nacist
                ' call, because it loads the documents for them.
                Synaptic_Pohledavky_Doklady1.i_ID_Kontakt = Val(DataReader.Item("ID_Partner") & "")
                Synaptic_Pohledavky_Doklady1.i_ID_Pohledavka = iID
                Synaptic_Pohledavky_Doklady1.Nacist()
                Synaptic_Pohledavky_Reseni1.Nacist(iID)

                ' A row with Archivace = 1 only shows the info panel in this step.
                If Val(DataReader.Item("Archivace") & "") = 1 Then
                    IxlezaInfoPanel1.InitInfoPanel("Archivace", "Balík je archivován. Nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Hidden, False)
                End If

            End If
            ' The reader is closed before SetTlacitka, which reads the grid that the document
            ' control has just filled.
            Core.NETCore.Database.Close(DataReader, SqlCommand1)

            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Loaded = True
    End Sub

    ''' <summary>
    ''' Refreshes only the amount, date and currency labels. Partner, number, note and the child
    ''' controls keep their current state.
    ''' </summary>
    Private Sub Nacist2()
        Try
            Dim SqlCommand1 As New SqlCommand("SELECT * from DOKLADY_Pohledavky_Baliky WHERE ID=" & iID, Connection)

            Dim DataReader As SqlClient.SqlDataReader = SqlCommand1.ExecuteReader()

            If DataReader.Read() Then

                lblCastkaPuvodni.Text = Format(cSysnum(DataReader.Item("Castka_Celkova") & ""), "# ### ##0.000")

                lblCastkaUhrazeno.Text = Format(cSysnum(DataReader.Item("Castka_Uhrazeno") & ""), "# ### ##0.000")

                lblCastkaZbyvaUhradit.Text = Format(cSysnum(DataReader.Item("Castka_Celkova") & "") - cSysnum(DataReader.Item("Castka_Uhrazeno") & ""), "# ### ##0.000")

                lblCastkaZavazky.Text = Format(cSysnum(0), "# ### ##0.000")

                lblCastkaPlatby.Text = Format(cSysnum(0), "# ### ##0.000")

                lblDatumAktualizace.Text = Format(DataReader.Item("Datum_Aktualizace"), "dd.MM.yyyy HH:mm")

                lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency(Val(DataReader.Item("ID_Mena") & "")).Zkratka
                lblMena2.Text = lblMena1.Text
                lblMena3.Text = lblMena1.Text
                lblMena4.Text = lblMena1.Text
                lblMena5.Text = lblMena1.Text
                lblMena6.Text = lblMena1.Text


            End If

            Core.NETCore.Database.Close(DataReader, SqlCommand1)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Loaded = True
    End Sub

    Public Sub Ulozit()
        ' DoEvents around the cursor changes lets the wait cursor appear before the blocking
        ' UPDATE. The default cursor is restored afterwards, even when an error was handled.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Dim Command As SqlCommand

            ' In add-new mode, Cislo gets the final series number as a quoted value. Otherwise
            ' Cislo is assigned to itself, so the stored number stays unchanged. The note goes
            ' through CorrectSQLString with a limit of 350.
            Command = New SqlCommand(
                   "UPDATE         DOKLADY_Pohledavky_Baliky " & _
                   "SET            ID_Partner=" & AX_Zakaznik1.IDKontakt & ", " & _
                   "               Cislo=" & If(AddNewMode, "'" & Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.PohledavkyPB).Number & "'", "Cislo") & vbTab & ", " & _
                   "               Poznamka='" & CorrectSQLString(TxtPoznamka.Text, 350) & "', " & _
                   "               ID_Resitel=" & CtlUzivatel1.IDOsoba & " " & _
                   "WHERE          ID=" & iID, Connection)


            Command.ExecuteNonQuery()
            Core.NETCore.Database.Close(Command)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The partner control's ViewHledani is set False when the document grid has at least one row
    ''' and True when it is empty. Any exception while reading the grid is ignored.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Synaptic_Pohledavky_Doklady1.Grd.Rows.Count > 0 Then
                AX_Zakaznik1.ViewHledani = False
            Else
                AX_Zakaznik1.ViewHledani = True
            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' The only check is the partner. An IDKontakt of -1 means no partner was chosen.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' kontrolni prikazy
        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Partner musí být určen.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        Return True

    End Function

    Private Sub DeleteOnCancelNew()
        BalikPohledavek.Delete(iID)
    End Sub

    ''' <summary>
    ''' With OK, a failed validation sets e.Cancel, so the form stays open with the user's input.
    ''' Any other DialogResult in add-new mode deletes the row, and nothing is saved.
    ''' </summary>
    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The DialogResult set here is read by the Closing handler to choose between saving and
        ' discarding.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Uhrada.UHRADY_Show(iID)
    End Sub

    Private Sub FrmZapocet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AX_Zakaznik1.TxtHledatFirmu.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Recurses into child controls first, then sets Enabled on any control whose AccessibleName is
    ''' "Editors" or "Editors_Admin" from the matching flag.
    ''' </summary>
    Private Sub SetAvailability(ByVal Control As Control, ByVal EditorsEnabled As Boolean, ByVal EditorsAdminEnabled As Boolean)
        For Each ctl As Control In Control.Controls
            If ctl.Controls.Count > 0 Then SetAvailability(ctl, EditorsEnabled, EditorsAdminEnabled)
            If ctl.AccessibleName = "Editors" Then ctl.Enabled = EditorsEnabled
            If ctl.AccessibleName = "Editors_Admin" Then ctl.Enabled = EditorsAdminEnabled
        Next
    End Sub

    Private Sub btnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTisk.Click
        ' Printing uses the saved row ID and the partner currently chosen on the form.
        Core.Printing.UI.PrintDialogModal(Printing.Doctype.BalikPohledavek, iID, "Balik pohledávek", Me, AX_Zakaznik1.IDKontakt)
    End Sub

    ''' <summary>
    ''' Passes the new partner to the document control and refreshes its buttons, so documents are
    ''' offered for the chosen partner.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Try
            Synaptic_Pohledavky_Doklady1.i_ID_Kontakt = IDKontakt
            Synaptic_Pohledavky_Doklady1.Set_Tlacitka()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' A change in the documents can alter the totals, so only the amount labels are re-read.
    ''' </summary>
    Private Sub Synaptic_Pohledavky_Doklady1_ChangeState() Handles Synaptic_Pohledavky_Doklady1.ChangeState
        Nacist2()
    End Sub

    ''' <summary>
    ''' The total is recalculated first, then the paid amount, and only then are both re-read into
    ''' the labels.
    ''' </summary>
    Private Sub btnAktualizovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktualizovat.Click
        BalikPohledavek.UpdateValue(iID)
        BalikPohledavek.UpdateValuePayed(iID)
        Nacist2()

    End Sub

    Private Sub btnArchivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivace.Click
        ' nelze archivovat nulové, neuložené záznamy
        If AddNewMode Then
            Ixleza.Controls.UI.MsgboxTranslated("Nelze archivovat neuložený balík pohledávek.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Dim f As New FrmArchivace(iID)
        ' Any dialog result other than None runs the full Nacist, which also shows the archive
        ' panel when Archivace is 1.
        If f.ShowDialog() <> Windows.Forms.DialogResult.None Then Nacist()
    End Sub

    Private Sub UltraLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AddPohledavka_Fill_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles AddPohledavka_Fill_Panel.Paint

    End Sub
End Class
