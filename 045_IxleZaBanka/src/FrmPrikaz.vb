' Loads, displays and edits one payment order from BANKA_Prikazy, picked by the ID passed to the
' constructor. The constructor fills the header fields through a SqlCommand. It then gives the
' same ID to the items control and the lock control. Lock events switch the form between editable
' and read-only, with export allowed only when read-only. Saving writes back just the note and due
' date. Exporting saves first, opens the export form and then stamps the order as exported.
Imports System.Reflection
Imports ADODB
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class FrmPrikaz
    ''' <summary>
    ''' Stays -1 until the constructor sets it, and every query here filters on it.
    ''' </summary>
    Dim iID As Int32 = -1

    Public Sub New(ByVal ID As Int32, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)

        ' Toto volání je vyžadováno Návrhářem formulářů systému Windows.
        InitializeComponent()

        ' Must be assigned before Nacist, whose queries and child initialisation all use it.
        iID = ID
        Me.OpenMode = Mode

        ' Přidat libovolnou inicializaci po volání InitializeComponent().
        FrmPrikaz_Fill_Panel.BringToFront()
        Nacist()

    End Sub

#Region "METODY PRO PRACOVÁNÍ SE ZÁZNAMEM"
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT * from BANKA_Prikazy where ID=" & iID
            dtr = cmd.ExecuteReader()
            If dtr.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' columns show blank.
                Me.LblDatum.Text = Trim(dtr("Datum") & "")
                Me.LblUcet.Text = Trim(dtr("Ucet") & "")
                Me.LblNazev.Text = Trim(dtr("Banka") & "")
                ' Val of an empty string gives 0, so a null creator column passes user ID 0 to
                ' JmenoUzivatele.
                Me.LblUzivatel.Text = Users.User.JmenoUzivatele(CInt(Val(dtr("ID_Vytvoril") & "")), "")
                Me.TxtPoznamka.Text = Trim(dtr("Poznamka") & "")
                Me.DT_Splatnost.Value = dtr("Datum_Splatnost")

                'informace o exportu
                Me.LblDatumExport.Text = Trim(dtr("Export_Datum") & "")
                Me.LblExportUzivatel.Text = Users.User.JmenoUzivatele(CInt(Val(dtr("Export_IDUzivatel") & "")), "")

            End If
            ' The reader is closed before the items control loads, so it is no longer open on the
            ' shared connection.
            dtr.Close()

            'Naplnění položek
            Me.Synaptic_Banka_Prikazy_Polozky1.iIDPrikaz = iID
            Me.Synaptic_Banka_Prikazy_Polozky1.Nacist()

            'Zařazení do zámku
            AX_Zamek1.Init(iID, 5, 1)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error; dtr is still Nothing if ExecuteReader threw.
            Database.Close(dtr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Only the note and due date are written back, with 250 passed to CorrectSQLString as the
    ''' note's limit. Items are not saved here.
    ''' </summary>
    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "UPDATE" + _
                              "			BANKA_Prikazy SET" + _
                              "					Poznamka='" & Database.CorrectSQLString(Me.TxtPoznamka.Text, 250) & "' , " + _
                              "						Datum_Splatnost=" & Database.cSQLDat(Me.DT_Splatnost.Value) + _
                              " WHERE" + _
                              "			ID=" & iID
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim rs As New Recordset

        ' Items are deleted before their parent order, so no item rows are left pointing at a
        ' removed order.
        rs.Open("DELETE BANKA_Prikazy_Polozky where ID_Prikaz=" & iID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
        rs.Open("DELETE BANKA_Prikazy where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)

        rs = Nothing
    End Sub

#End Region

#Region "SPRÁVA UZAMČENÍ"
    Private Sub EnableCtrl() Handles AX_Zamek1.OnEnableControlst
        Me.DT_Splatnost.Enabled = True
        Me.TxtPoznamka.ReadOnly = False
        Me.Synaptic_Banka_Prikazy_Polozky1.iLocked = False
        ' An unlocked order is still editable, so export is turned off.
        ExportButtonEnabled = False
        IxlezaInfoPanel1.CloseInfoPanel()
    End Sub

    Private Sub DisableCtrl() Handles AX_Zamek1.OnDisableControls
        Me.DT_Splatnost.Enabled = False
        Me.TxtPoznamka.ReadOnly = True
        Me.Synaptic_Banka_Prikazy_Polozky1.iLocked = True
        ' Export is offered only once the order is locked as approved.
        ExportButtonEnabled = True
        IxlezaInfoPanel1.InitInfoPanel("Příkaz je uzamčen", "Příkaz je schválen a nelze v něm již provádět změny.", Core.IxlezaInfoPanel.LabelTypes.LabelBlue, False)
    End Sub
#End Region

#Region "EXPORT PŘÍKAZU"
    Private Sub SaveExported()
        Dim rs As New Recordset
        ' The server date is formatted as dd.MM.yyyy with a fixed 00:00:00, so the stored export
        ' time always falls at midnight.
        rs.Open("UPDATE BANKA_Prikazy SET Export=1,Export_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", Export_Datum='" & Format(Core.DateTime.ServerDateTime.ServerDate, "dd.MM.yyyy") & " 00:00:00' WHERE  ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)

        rs = Nothing
    End Sub
#End Region

#Region "NADDEFINOVANÉ UDÁLOSTI FORMULÁŘE"
    Private Sub FrmPrikaz_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        DeleteOnCancelNew()
    End Sub

    Private Sub FrmPrikaz_OnExportForm() Handles Me.OnExportForm
        Try
            ' Saving first means the export form reads the current note and due date. Show is
            ' modeless, so SaveExported runs without waiting for that form to finish.
            Ulozit()
            Dim frm As New FrmExportPrikazu(iID)
            frm.Show()
            SaveExported()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmPrikaz_OnPrintForm() Handles Me.OnPrintForm
        Core.Printing.UI.PrintDialog(32, CStr(iID), "Příkaz k úhradě", Me, -1)
    End Sub

    Private Sub FrmPrikaz_OnSaveForm() Handles Me.OnSaveForm
        Ulozit()
    End Sub

    Private Sub FrmPrikaz_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' No checks are made, so validation always succeeds.
        Valid = True
    End Sub

#End Region


End Class
