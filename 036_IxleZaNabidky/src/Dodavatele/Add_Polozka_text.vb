' Edits one text-only offer item row in NABIDKY_Polozky, identified by the ID passed to the
' constructor. The constructor stores the IDs and flags, loads the row into the controls through
' Nacist, and then enables or disables editing according to the read-only flag. When the form
' closes with OK or Retry, it validates the input and writes it back through Ulozit. Any other
' close in add-new mode deletes the row, so the caller must create the row before opening the
' dialog. Changing the quantity or the unit price recomputes the total.
Imports Ixleza.Controls.UI
Imports Infragistics.Win
Imports System.ComponentModel
Imports Core
Imports Core.NETCore.Database

Namespace Dodavatele
Public Class Add_Polozka_text
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' When True, the row was created just for this dialog: cancelling deletes it, and loading
    ''' forces the quantity to 1.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iIDNabidka As Integer = -1
    Private iID As Integer = -1
    Private iIDDodavatel As Integer = -1
    Private iIDPripad As Integer = -1
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    Public Sub New(ByVal ID As Integer, ByVal IDNabidka As Integer, ByVal IDDodavatel As Integer, _
                      ByVal IDPripad As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, _
                      ByVal isReadOnlyMsg As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iID = ID
        iIDNabidka = IDNabidka
        iIDDodavatel = IDDodavatel
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        Nacist()
        ' In read-only mode the message is shown and both the tab control and the toolbar are
        ' disabled, though the OK, Retry and Storno buttons stay usable.
        If iReadOnly = True Then
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            Me.UltraTabControl1.Enabled = False
            Me.TbMain.Enabled = False
        Else
            Me.UltraTabControl1.Enabled = True
            Me.TbMain.Enabled = True
            Me.InfoLabel1.ResetInfoText()
        End If
        Loaded = True
    End Sub

#Region " Windows Form Designer generated code "

    Private Sub Nacist()

        Dim rs As New ADODB.Recordset
        ' If no row has this ID, the controls keep their designer defaults and only the add-new
        ' defaults below are applied.
        rs.Open("SELECT * from NABIDKY_Polozky where ID=" & iID, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not rs.EOF Then
            Me.AX_ObchodniPripad1.IDKontakt = -1
            ' Appending "" turns a Null field into an empty string, which Val reads as 0.
            Me.AX_ObchodniPripad1.IDPripad = Val(rs.Fields("ID_Pripad").Value & "")
            Me.TxtPolozka.Text = Trim(rs.Fields("Popis").Value & "")
            Me.nmeMnozstvi.Value = cSysnum(rs.Fields("Mnozstvi").Value & "")

            Me.TxtPoznamka.Text = Trim(rs.Fields("Poznamka").Value & "")
            Me.nm_Cena_MJ.Value = cSysnum((rs.Fields("Cena_MJ").Value & ""))
            Me.nm_Cena_Celkem.Value = cSysnum((rs.Fields("Cena_Celkem").Value & ""))

        End If
        rs.Close()
        rs = Nothing

        ' In add-new mode the quantity is always 1. The case is overridden only when a positive
        ' case ID was passed, otherwise the value read from the row is kept.
        If AddNewMode = True Then
            Me.nmeMnozstvi.Value = 1
            If iIDPripad > 0 Then Me.AX_ObchodniPripad1.IDPripad = iIDPripad
        End If

    End Sub
    ''' <summary>
    ''' Writes the controls back into the same row, together with fixed values for the type, product
    ''' and unit columns. If the row is missing, nothing is written.
    ''' </summary>
    Private Sub Ulozit()
        Dim IDZbozi As Integer = -1
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from NABIDKY_Polozky where ID=" & iID, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try

        If Not rs.EOF Then
            rs.Fields("ID_Typ").Value = 2
            rs.Fields("ID_Nabidka").Value = iIDNabidka
            rs.Fields("ID_Produkt").Value = -1
            rs.Fields("ID_MJednotka").Value = -1

            rs.Fields("Popis").Value = Me.TxtPolozka.Text
            rs.Fields("Mnozstvi").Value = Me.nmeMnozstvi.Value
            rs.Fields("Poznamka").Value = Me.TxtPoznamka.Text
            rs.Fields("ID_Pripad").Value = Me.AX_ObchodniPripad1.IDPripad
            rs.Fields("Cena_MJ").Value = Me.nm_Cena_MJ.Value
            rs.Fields("Cena_Celkem").Value = Me.nm_Cena_Celkem.Value

            rs.Update()
        End If
        Finally
            ' After a successful Update there is no pending edit. If a field assignment or Update
            ' throws, the pending change is cancelled before the recordset is closed, and the
            ' exception still reaches the Closing handler.
            If Not rs.EOF AndAlso rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            rs.Close()
            rs = Nothing
        End Try
    End Sub

#End Region

    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Down
                ' In add-new mode Enter or Down moves focus to Retry, otherwise to OK.
                If AddNewMode = True Then Me.BtnRetry.Focus() Else Me.BtnOK.Focus()
            Case Windows.Forms.Keys.Up
                Me.TxtPolozka.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Shared by all three buttons, so Up from any of them returns focus to the quantity.
    ''' </summary>
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnOK.KeyUp, BtnRetry.KeyUp, BtnStorno.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Up Then
            Me.nmeMnozstvi.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Close raises Closing, and the save happens there, not here.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The description is checked before the quantity. The first failure focuses the offending
    ''' field and stops. Only a zero quantity is rejected, so negative amounts pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(Me.TxtPolozka.Text) = "" Then
            MsgboxTranslated("Nazadali jste poptávanou položku.", MsgBoxStyle.Information, Nothing, "")
            Me.TxtPolozka.Focus()
            Return False
        End If
        If Me.nmeMnozstvi.Value = 0 Then
            MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information, Nothing, "")
            Me.nmeMnozstvi.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        'Položka je nová a formulář byl zrušen - infomace je zahozena
        DeleteRecord("NABIDKY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' For example, OK with an empty description shows a message and cancels the close, so the
    ''' dialog stays open with nothing saved.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Or Me.DialogResult = System.Windows.Forms.DialogResult.Retry Then
            'Kontrola formuláře - tj. naplněné povinné položky
            If ValidateForm() = False Then
                e.Cancel = True
            Else
                Try
                    Ulozit()
                Catch ex As Exception
                    ' A failed save keeps the dialog open so the user can correct the input or
                    ' cancel.
                    MsgboxTranslated(ex.Message, MsgBoxStyle.Critical, Nothing, "")
                    e.Cancel = True
                End Try
                'Provedeme uloženi
            End If
        Else
            'Uzivatel to zrusil...zrusime taky ukolto zaznamu pokud je novy
            If AddNewMode = True Then DeleteOnCancelNew()
        End If
    End Sub

    Private Sub Add_Polozka_Zbozi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Focus errors are ignored, for instance when the control cannot take focus yet.
        On Error Resume Next
        Me.TxtPolozka.Focus()
    End Sub

    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Me.TxtPolozka.Focus()
    End Sub

    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.ValueChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' Total equals unit price times quantity, for example 2.5 × 4 = 10. Any exception during the
    ''' calculation sets the total to 0. A total typed in by hand is replaced the next time the
    ''' quantity or unit price changes.
    ''' </summary>
    Private Sub Prepocet()
        Try
            Me.nm_Cena_Celkem.Value = Me.nm_Cena_MJ.Value * Me.nmeMnozstvi.Value
        Catch ex As Exception
            Me.nm_Cena_Celkem.Value = 0
        End Try
    End Sub
End Class
End Namespace
