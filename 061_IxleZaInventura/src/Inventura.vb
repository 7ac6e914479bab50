' Edits the header of one INVENTURA record, chosen by the ID passed to the constructor, and hosts
' five child controls that show its data. The constructor loads the header row, then has each
' child control load with the same ID and flags, and reports progress as it goes. On close with OK
' the header fields are written back, and a failed write keeps the form open. Any other close in
' add-new mode deletes the record and its rows in five related tables. When the receipt/issue
' control raises OnFinish, the end date is set to now, saved, and every part re-reads the lock
' state.
Imports ADODB
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Warehouse
Public Class Inventura
    ''' <summary>
    ''' Stays -1 until the constructor sets it, and it is the key in every query and delete in this
    ''' form.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' When true, the date label shows the server date instead of the stored Datum, and closing
    ''' without OK deletes the record.
    ''' </summary>
    Private AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call.
        iID = ID
        Me.AddNewMode = AddNewMode
        If Not Me.DesignMode Then
            Nacist()
        End If
    End Sub

#Region "Promenne"
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' Set from Inventura.Uzavreno(iID); when true, SetButtonLayout disables the name box and both
    ''' date pickers.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' True only when the PoSkupinach column equals 1; it is passed to every child control's
    ''' Nacist.
    ''' </summary>
    Private NaSkupinu As Boolean = False
#End Region

    Public Sub NacistZamek()
        iUzavreno = Core.NETCore.InventuraSkladu.Inventura.Uzavreno(iID)
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        If iUzavreno Then
            DT_do.Enabled = False
            DT_Od.Enabled = False
            TxtNazev.Enabled = False
            lblUzavreno.Visible = True
        Else
            lblUzavreno.Visible = False
        End If
    End Sub

    Private Sub Nacist()
        Dim Cmd As New SqlCommand
        Dim rs As SqlDataReader = Nothing
        Cmd.Connection = Database.Connection
        Try
            Cmd.CommandText = "SELECT *" & _
                              " from INVENTURA" & _
                              " where ID=" & iID
            rs = Cmd.ExecuteReader
            ' If no row matches, the fields keep their defaults (iIDSklad -1, NaSkupinu False) and
            ' the child controls are still loaded with those values.
            If rs.Read Then
                ' Appending "" turns a DBNull into "", and Val("") gives 0, so a null ID_Sklad
                ' becomes 0 instead of throwing.
                iIDSklad = Val(rs("ID_Sklad") & "")
                NaSkupinu = IIf(Val(rs("PoSkupinach") & "") = 1, True, False)
                ' The "###0" format prints the integer with no grouping, so 1234 shows as "1234".
                LblCislo.Text = Format(Val(rs("ID") & ""), "###0")
                If AddNewMode Then
                    LblDatum.Text = Core.DateTime.ServerDateTime.ServerDate
                Else
                    LblDatum.Text = rs("Datum") & ""
                End If
                Me.TxtNazev.Text = Trim(rs("Nazev") & "")
                ' The dates are assigned without the null guard used above, so a null Datum_Od or
                ' Datum_Do throws and goes to the Catch block.
                Me.DT_Od.Value = rs("Datum_Od")
                Me.DT_do.Value = rs("Datum_Do")
                Me.TxtPoznamka.Text = Trim(rs("Poznamka") & "")
                Me.LblSklad.Text = Sklady.Name(Val(rs("ID_Sklad") & ""), True)
                Me.txtPoziceOd.Text = Trim(rs("PosFrom") & "")
                Me.txtPoziceDo.Text = Trim(rs("PosTo") & "")
                Me.txtSkupinaZbozi.Text = Trim(rs("GroupCondition") & "")
            End If
            rs.Close()
            ' Progress is reported as step n of 5; the call with no arguments after the last child
            ' load ends the sequence.
            MainForm.GetNew.RaiseProgress(5, 1, "Otevírání inventury")

            MainForm.GetNew.RaiseProgress(5, 2, "Otevírání inventury")
            Synaptic_Inventura_Zapis1.Nacist(iID, NaSkupinu)
            MainForm.GetNew.RaiseProgress(5, 3, "Otevírání inventury")
            Synaptic_Inventura_StavSkladu1.Nacist(iID, iIDSklad, NaSkupinu)
            Synaptic_Inventura_StavSkladuAktualizovany1.Nacist(iID, iIDSklad, NaSkupinu)

            MainForm.GetNew.RaiseProgress(5, 4, "Otevírání inventury")
            Synaptic_Inventura_Rozdily1.Nacist(iID, NaSkupinu)
            MainForm.GetNew.RaiseProgress(5, 5, "Otevírání inventury")

            Synaptic_Inventura_PrijemVydej1.Nacist(iID, iIDSklad, NaSkupinu)
            MainForm.GetNew.RaiseProgress()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and command are closed even after an error, and the lock state is always
            ' re-read, so a closed inventory stays read-only after a failed load.
            Database.Close(rs, Cmd)
            NacistZamek()
        End Try
    End Sub

    Private Function Ulozit() As Boolean
        Dim Cmd As New SqlCommand
        Cmd.Connection = Database.Connection
        Try
            ' Text fields pass through CorrectSQLString, with lengths 150 for the name, 50 for
            ' each position and 100 for the group condition; the note has no length given. Dates
            ' go through cSQLDat.
            Cmd.CommandText = "UPDATE		INVENTURA SET				" & _
                              "Nazev='" & Database.CorrectSQLString(Me.TxtNazev.Text, 150) & "', 					" & _
                              "Datum_Od=" & Database.cSQLDat(DT_Od.Value) & ", 					" & _
                              "Datum_Do=" & Database.cSQLDat(DT_do.Value) & ", 					" & _
                              "Poznamka='" & Database.CorrectSQLString(Me.TxtPoznamka.Text) & "', 					" & _
                              "PosFrom='" & Database.CorrectSQLString(Me.txtPoziceOd.Text, 50) & "', 					" & _
                              "PosTo='" & Database.CorrectSQLString(Me.txtPoziceDo.Text, 50) & "', 					" & _
                              "GroupCondition='" & Database.CorrectSQLString(Me.txtSkupinaZbozi.Text, 100) & "' " & _
                              "WHERE		ID=" & iID
            Cmd.ExecuteNonQuery()
            ' The returned flag decides whether Inventura_Closing lets the form close.
            Return True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(Cmd)
        End Try
    End Function

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub Inventura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' This runs for every close, including the window's close box, where DialogResult is not
        ' OK and so falls to Case Else.
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    If Not Ulozit() Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' A new record that was abandoned is removed, so no empty inventory header is left
                ' behind.
                If AddNewMode Then DeleteOnCnacelNew()
        End Select

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DeleteOnCnacelNew()
        Dim rs As New Recordset
        ' The same Recordset runs each DELETE in turn: first the header, then the rows in five
        ' tables keyed by ID_Inventura.
        rs.Open("DELETE INVENTURA WHERE ID=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("DELETE INVENTURA_Polozky WHERE ID_Inventura=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("DELETE INVENTURA_PrijemVydej WHERE ID_Inventura=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("DELETE INVENTURA_Sklad WHERE ID_Inventura=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("DELETE INVENTURA_Zapis WHERE ID_Inventura=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("DELETE INVENTURA_MP WHERE ID_Inventura=" & iID, CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    Private Sub btnTiskProtokol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiskProtokol.Click
        ' Print template 29 is opened for this inventory, with the parent form as owner.
        Core.Printing.UI.PrintDialogModal(29, iID, "Inventura", Me.ParentForm, -1)
    End Sub

    Private Sub btnTiskRozdily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiskRozdily.Click
        Dim IDTemplate As Integer
        IDTemplate = 1002
        Core.Printing.UI.PrintDialogModal(IDTemplate, iID, "Inventura", Me.ParentForm, -1)
    End Sub

    Private Sub Synaptic_Inventura_PrijemVydej1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Synaptic_Inventura_PrijemVydej1.Load

    End Sub

    Private Sub Synaptic_Inventura_PrijemVydej1_OnFinish() Handles Synaptic_Inventura_PrijemVydej1.OnFinish
        ' The end date is stamped before Ulozit so that the save stores it, and each control then
        ' refreshes its lock because finishing may close the inventory.
        Me.DT_do.Value = Now
        Ulozit()
        NacistZamek()
        Synaptic_Inventura_PrijemVydej1.NacistZamek()
        Synaptic_Inventura_Rozdily1.NacistZamek()
        Synaptic_Inventura_StavSkladu1.NacistZamek()
        Synaptic_Inventura_StavSkladuAktualizovany1.NacistZamek()
        Synaptic_Inventura_Zapis1.NacistZamek()
    End Sub

    Private Sub ITabControlItems1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles ITabControlItems1.SelectedTabChanged
    End Sub

End Class
