' A dialog that edits one existing row of POPTAVKY_Polozky, identified by iID. The constructor
' loads the row through Nacist and then applies read-only mode. Ulozit writes the row back with an
' UPDATE only when the form closes with OK or Retry. The buttons only set DialogResult and close,
' so the Closing handler is the single place where the form validates and saves, or keeps itself
' open. In add-new mode the row is created before the dialog opens and deleted again on cancel.
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UI
Imports Core.CoreOld
Imports Ixleza.Controls.UI
Namespace Odberatele
Public Class Add_Polozka_Zbozi
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' When True, the row under iID counts as freshly created: quantity defaults to 1, Enter moves
    ''' to Retry, and cancelling deletes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only at the very end of the constructor, after loading and the read-only setup have
    ''' finished.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim iIDPoptavka As Integer = -1
    Dim iID As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iIDPripad As Integer = -1
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Nacist must run before the read-only branch so the controls are filled even when they end up
    ''' disabled.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, IDPoptavka As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)
        InitializeComponent()
        iID = ID
        iIDPoptavka = IDPoptavka
        iIDKontakt = IDKontakt
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg
        Nacist()
        If iReadOnly Then
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            UltraTabControl1.Enabled = False
            TbMain.Enabled = False
        Else
            UltraTabControl1.Enabled = True
            TbMain.Enabled = True
            InfoLabel1.ResetInfoText()
        End If
        Loaded = True
    End Sub


    Private Sub Nacist()

        'Načtení údajů do ovládacích prvků z db
        Dim cmdSelect As New SqlCommand("SELECT * from POPTAVKY_Polozky where ID=" & iID, Connection)
        Dim objReader As SqlDataReader
        objReader = cmdSelect.ExecuteReader()
        If (objReader.Read() = True) Then
            'nácist kontakt
            Me.AX_ObchodniPripad1.IDKontakt = iIDKontakt
            ' Appending "" turns DBNull into an empty string, which Val converts to 0 instead of
            ' failing.
            Me.AX_ObchodniPripad1.IDPripad = Val(objReader("ID_Pripad") & "")
            Me.Polozka_Produkt1.IDPodprodukt = Val(objReader("ID_Produkt") & "")
            Me.nmeMnozstvi.Value = cSysnum(objReader("Mnozstvi") & "")
            ' Fills the unit combo from list 20 and preselects the stored ID_MJednotka.
            Ciselnik.FillList(20, cboMJednotky, 1, Val(objReader("ID_MJednotka") & ""), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            Me.TxtPoznamka.Text = Trim(objReader("Poznamka") & "")
        End If
        Database.Close(objReader, cmdSelect)

        ' These defaults override the loaded values. Quantity is forced to 1, and contact and case
        ' come from the constructor only when positive; otherwise the loaded ones remain.
        If AddNewMode = True Then
            Me.nmeMnozstvi.Value = 1
            If Me.iIDKontakt > 0 Then
                Me.AX_ObchodniPripad1.IDKontakt = Me.iIDKontakt
            End If
            If Me.iIDPripad > 0 Then
                Me.AX_ObchodniPripad1.IDPripad = Me.iIDPripad
            End If
        End If


    End Sub

    Private Sub Ulozit()
        Dim iIDTyp As Integer = -1
        ' ID_Typ is always written as 1. Popis joins the product group's code and name, cut to 70
        ' characters, and Poznamka is cut to 250.
        Dim cmd As SqlCommand = New SqlCommand("UPDATE POPTAVKY_Polozky SET ID_Typ=1, " _
                & "ID_Poptavka=" & Me.iIDPoptavka & ", " _
                & "ID_Produkt=" & Me.Polozka_Produkt1.IDPodprodukt & ", " _
                & "ID_MJednotka=@ID_MJednotka, " _
                & "Mnozstvi=@Mnozstvi, " _
                & "Poznamka='" & CorrectSQLString(Me.TxtPoznamka.Text, 250) & "', " _
                & "Popis='" & CorrectSQLString(Produkty.Skupina.KodSkupiny(Me.Polozka_Produkt1.IDSkupina) & " " & Produkty.Skupina.Nazev(Me.Polozka_Produkt1.IDSkupina), 70) & "', " _
                & "ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad _
                & " where ID=" & Me.iID, Connection)
        ' Requires a selected unit in cboMJednotky, since SelectedItem is read directly.
        cmd.Parameters.AddWithValue("@ID_MJednotka", Me.cboMJednotky.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@Mnozstvi", Me.nmeMnozstvi.Value)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)
    End Sub


    ''' <summary>
    ''' Přesunutí focusu při stisku ENTER a šipky dolů.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles nmeMnozstvi.KeyDown
        ' Enter or Down jumps to Retry in add-new mode and to OK otherwise. Retry saves the same
        ' way as OK but returns Retry to the caller.
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
            Case Keys.Up
                Polozka_Produkt1.txt_KodZbozi.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' One handler shared by all three buttons, so Up from any of them returns focus to the
    ''' quantity field.
    ''' </summary>
    Private Sub BtnOK_KeyUp(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles BtnOK.KeyUp, BtnRetry.KeyUp, BtnStorno.KeyUp
        If e.KeyCode = Keys.Up Then
            Me.nmeMnozstvi.Focus()
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean
        If Me.Polozka_Produkt1.IDPodprodukt <= 0 Then
            MsgboxTranslated("Nevybrali jste kartu zboží.", MsgBoxStyle.Information, Nothing, "")
            Me.Polozka_Produkt1.txt_KodZbozi.Focus()
            Return False
        End If
        ' Only zero is rejected; a negative quantity passes validation.
        If Me.nmeMnozstvi.Value = 0 Then
            MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information, Nothing, "")
            Me.nmeMnozstvi.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        DeleteRecord("POPTAVKY_Polozky", Me.iID, False, "")
    End Sub

    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' OK and Retry both validate and save. A failed validation sets e.Cancel, so the dialog
        ' stays open with focus on the offending field.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Or Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        Else 'Dialog Cancel 
            ' Any other result, such as Storno, removes the row that was pre-created for the new
            ' item.
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub btnCiselnikMJ_Click(sender As System.Object, e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim Ciselniky As New Core.Ciselniky.Ciselnik
        Dim strucCiselnik As New structure_CntrResponse
        ' Opens the picker for list 20 starting at the current unit; a cn_ID of -1 means nothing
        ' was chosen.
        strucCiselnik = Ciselniky.GetCiselnik(20, Val(cboMJednotky.SelectedItem.DataValue), Me, "")
        If strucCiselnik.cn_ID <> -1 Then
            'doplní do selectboxu tu novou položku, kterou vybral v číselníku
            Ciselnik.FillList(20, cboMJednotky, 1, strucCiselnik.cn_ID, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' naformátuje pole množství podle jednotky
            Dim sMask As String = Ciselnik.GetItem(Me.cboMJednotky.SelectedItem.DataValue, 4)
            Me.nmeMnozstvi.FormatString = sMask
            Me.nmeMnozstvi.MaskInput = "nnnnnnn"
            Me.nmeMnozstvi.Refresh()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    Private Sub Add_Polozka_Zbozi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Focus errors are ignored. Both Load and Activated return focus to the product code
        ' field.
        On Error Resume Next
        Me.Polozka_Produkt1.txt_KodZbozi.Focus()
    End Sub

    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        On Error Resume Next
        Me.Polozka_Produkt1.txt_KodZbozi.Focus()
    End Sub

    Private Sub Polozka_Produkt1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Polozka_Produkt1.Load

    End Sub

    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
        ' Once a product is chosen, quantity gets focus with its text selected, so typing replaces
        ' the value.
        If NewID > 0 Then
            Me.nmeMnozstvi.Focus()
            Me.nmeMnozstvi.SelectAll()
        End If
    End Sub
End Class
End Namespace
