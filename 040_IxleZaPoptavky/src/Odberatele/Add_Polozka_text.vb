' A dialog edits one text-type row of POPTAVKY_Polozky, chosen by the ID given to the constructor.
' The constructor loads that row into the controls. In read-only mode it also disables the tab
' control and toolbar and shows the supplied message. The Closing handler does all the saving and
' cleanup: an OK or Retry result validates and writes the row back, and a failed check cancels the
' close. Any other result deletes the row in add-new mode. The row is only updated here, never
' inserted, so it must already exist when the dialog opens.
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls.UI

Namespace Odberatele
Public Class Add_Polozka_text

    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Keys default to -1 until the constructor overwrites them; iIDKontakt and iIDPripad are only
    ''' applied in add-new mode when greater than zero.
    ''' </summary>
    Private iIDPoptavka As Integer = -1
    Private iID As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPripad As Integer = -1

    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    Sub New(ByVal ID As Integer, ByVal IDPoptavka As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)

        ' Tento volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Případné inicializace jsou uvedeny po volání InitializeComponent().
        iID = ID
        iIDPoptavka = IDPoptavka
        iIDKontakt = IDKontakt
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode

        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        ' Loading runs before the read-only state is applied, so even a locked dialog shows the
        ' stored values.
        Nacist()

        If iReadOnly Then
            InfoLabel1.SetInfoText(iReadOnlyMsg, Height)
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

        ' The row is looked up by iID alone; if no row matches, the controls keep their designer
        ' values.
        Dim scom As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * from POPTAVKY_Polozky where ID=" & iID, NETCore.Database.Connection)
        Dim sread As SqlClient.SqlDataReader = scom.ExecuteReader()

        If sread.Read = True Then
            AX_ObchodniPripad1.IDKontakt = iIDKontakt
            ' Appending "" turns a DBNull into an empty string, and Val of that gives 0, so a
            ' missing case ID becomes 0.
            AX_ObchodniPripad1.IDPripad = Val(sread("ID_Pripad") & "")
            TxtPolozka.Text = Trim(sread("Popis") & "")
            nmeMnozstvi.Value = NETCore.Database.cSysnum(sread("Mnozstvi") & "")
            TxtPoznamka.Text = Trim(sread("Poznamka") & "")
        End If

        NETCore.Database.Close(sread, scom)

        ' In add-new mode the loaded quantity is replaced by 1, and the contact and case passed in
        ' replace the stored ones when positive.
        If AddNewMode Then
            nmeMnozstvi.Value = 1
            If iIDKontakt > 0 Then AX_ObchodniPripad1.IDKontakt = iIDKontakt
            If iIDPripad > 0 Then AX_ObchodniPripad1.IDPripad = iIDPripad
        End If

    End Sub

    Private Sub Ulozit()

        Dim iID_Produkt As Integer = -1
        ' The row is rewritten as type 2 with product and unit set to -1. Popis goes through
        ' CorrectSQLString with a limit of 80, while Poznamka only has its single quotes doubled.
        Dim scom As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE POPTAVKY_Polozky" & _
                                                                  " SET" & _
                                                                  " ID_Typ=2, ID_Poptavka=" & iIDPoptavka & ", ID_Produkt=-1, ID_MJednotka=-1" & _
                                                                  ", Popis='" & NETCore.Database.CorrectSQLString(TxtPolozka.Text, 80) & "'" & _
                                                                  ", Mnozstvi=" & Database.cSQLnum(nmeMnozstvi.Value) & _
                                                                  ", Poznamka='" & Replace(TxtPoznamka.Text, "'", "''") & "'" & _
                                                                    ", ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                                                                  " where ID=" & iID, NETCore.Database.Connection)
        scom.ExecuteNonQuery()
        NETCore.Database.Close(scom)
    End Sub

    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        ' Enter or Down jumps to Retry when adding and to OK when editing, so a new item can be
        ' confirmed straight from the keyboard.
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
            Case Keys.Up
                TxtPolozka.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' One handler serves all three buttons, and Up from any of them returns to the quantity field.
    ''' </summary>
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnOK.KeyUp, BtnStorno.KeyUp, BtnRetry.KeyUp
        If e.KeyCode = Keys.Up Then nmeMnozstvi.Focus()
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Close raises the Closing handler, which saves or cancels based on this result.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        DialogResult = Windows.Forms.DialogResult.Retry
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Stops at the first failed check and focuses the offending control.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ValidateForm = False

        If Trim(TxtPolozka.Text) = "" Then
            MsgboxTranslated("Nazadali jste poptávanou položku.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            TxtPolozka.Focus()
            Exit Function
        End If
        ' Only zero is rejected here; negative quantities pass.
        If nmeMnozstvi.Value = 0 Then
            MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            nmeMnozstvi.Focus()
            Exit Function
        End If

        ValidateForm = True
    End Function
    Private Sub DeleteOnCancelNew()
        Call NETCore.Database.DeleteRecord("POPTAVKY_Polozky", iID, False, "")
    End Sub

    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Or Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Call Ulozit()
            Else
                ' Cancelling the close keeps the dialog open with its entered values, so the user
                ' can correct them.
                e.Cancel = True
            End If
        Else
            ' Cancel, or any other non-OK result such as closing the window, removes the new row
            ' so no empty item remains.
            If AddNewMode Then Call DeleteOnCancelNew()
        End If

    End Sub

    Private Sub Add_Polozka_Zbozi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus errors are ignored; focus is set on both Load and Activated so the item text gets
        ' focus whenever the form is shown.
        On Error Resume Next
        TxtPolozka.Focus()
    End Sub

    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        TxtPolozka.Focus()
    End Sub
End Class
End Namespace
