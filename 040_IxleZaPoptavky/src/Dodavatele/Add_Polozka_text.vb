' Dialog for editing one free-text item row of the POPTAVKY_Polozky table, identified by the ID
' passed in. The constructor loads the row into the controls and then enables or locks the form
' according to the read-only flag. When the form closes with OK or Retry, the Closing handler
' validates the input and writes it back with an UPDATE. When it closes with any other result in
' add mode, the row is deleted, so the caller must have inserted the row before opening the
' dialog.
Imports Ixleza.Controls.UI


Namespace Dodavatele
Public Class Add_Polozka_text
    ''' <summary>
    ''' In add mode the row with iID already exists, and cancelling removes it instead of leaving an
    ''' empty record behind.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iIDPoptavka As Integer = -1
    Private iID As Integer = -1
    Private iIDDodavatel As Integer = -1
    Private iIDPripad As Integer = -1
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    Public Sub New(ByVal ID As Integer, _
                   ByVal IDPoptavka As Integer, _
                   ByVal IDDodavatel As Integer, _
                   ByVal IDPripad As Integer, _
                   ByVal AddNewMode As Boolean, _
                   ByVal isReadOnly As Boolean, _
                   ByVal isReadOnlyMsg As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iID = ID
        iIDPoptavka = IDPoptavka
        iIDDodavatel = IDDodavatel
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg
        ' Loading runs before the read-only switch, so the controls are filled even when they are
        ' then disabled.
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

#Region "Work Functions"
    ''' <summary>
    ''' If no row matches iID, the controls keep their designer defaults. A NULL column concatenated
    ''' with "" becomes an empty string, and Val("") gives 0, so a missing ID_Pripad loads as 0.
    ''' </summary>
    Private Sub Nacist()
        Dim SQLcmd As New SqlClient.SqlCommand("SELECT * from POPTAVKY_Polozky where ID=" & iID, Core.NETCore.Database.Connection)
        Dim aReader As SqlClient.SqlDataReader = SQLcmd.ExecuteReader

        If aReader.Read = True Then
            AX_ObchodniPripad1.IDKontakt = -1
            AX_ObchodniPripad1.IDPripad = CInt(Val(aReader("ID_Pripad") & ""))
            TxtPolozka.Text = Trim(aReader("Popis") & "")
            nmeMnozstvi.Value = Core.NETCore.Database.cSysnum(aReader("Mnozstvi") & "")
            TxtPoznamka.Text = Trim(aReader("Poznamka") & "")
        End If

        Core.NETCore.Database.Close(aReader, SQLcmd)

        ' In add mode the quantity is forced to 1. The case from the constructor replaces the
        ' loaded one only when it is above 0; for example, -1 keeps the value read from the row.
        If AddNewMode Then
            nmeMnozstvi.Value = 1

            If iIDPripad > 0 Then
                AX_ObchodniPripad1.IDPripad = iIDPripad
            End If
        End If

    End Sub

    Private Sub Ulozit()
        Dim SQLcmd As New SqlClient.SqlCommand("UPDATE POPTAVKY_Polozky SET " & _
                                               "ID_Typ=2, " & _
                                               "ID_Poptavka=" & iIDPoptavka & ", " & _
                                               "ID_Produkt=-1" & _
                                               ", ID_MJednotka=-1" & _
                                               ", Popis='" & Core.NETCore.Database.CorrectSQLString(TxtPolozka.Text, 70) & "'" & _
                                               ", Mnozstvi=" & Core.NETCore.Database.cSQLnum(CDbl(nmeMnozstvi.Value)) & _
                                               ", Poznamka=@Poznamka" & _
                                               ", ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                                               " where ID=" & iID, Core.NETCore.Database.Connection)
        SQLcmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")
        SQLcmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(SQLcmd)
    End Sub

#End Region

#Region "Form buttons,List"

    ''' <summary>
    ''' Enter or Down in the quantity field moves focus to Retry in add mode, so the next item can
    ''' be added quickly. Otherwise it moves to OK.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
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
    ''' This one handler serves all three buttons. Up returns focus to the quantity field.
    ''' </summary>
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnRetry.KeyUp, BtnOK.KeyUp, BtnStorno.KeyUp
        If e.KeyCode = Keys.Up Then
            nmeMnozstvi.Focus()
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing saves on Retry exactly as on OK. The result only tells the caller which button
    ''' closed the dialog.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Form AddNewMode"

    ''' <summary>
    ''' The description must contain non-blank text, and the quantity must not be exactly 0. A
    ''' negative quantity passes this check.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtPolozka.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Nazadali jste poptávanou položku.", MsgBoxStyle.Information, Nothing, "")
            TxtPolozka.Focus()
            Return False
        End If

        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("POPTAVKY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' If validation fails, e.Cancel keeps the form open, and focus is left on the field that
    ''' failed.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Or Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        Else
            ' Cancel or any other result does not save. In add mode it deletes the pre-created row
            ' by iID.
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub
#End Region

    Private Sub Add_Polozka_Zbozi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Error Resume Next swallows any failure from setting focus while the form loads.
        On Error Resume Next
        TxtPolozka.Focus()
    End Sub
    ''' <summary>
    ''' Focus returns to the description field every time the form is activated, not only on its
    ''' first load.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        TxtPolozka.Focus()
    End Sub

End Class
End Namespace
