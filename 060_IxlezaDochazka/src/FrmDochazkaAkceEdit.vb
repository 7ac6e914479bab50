Imports Core

Public Class FrmDochazkaAkceEdit
    Private iID As Integer = -1
    Private iAddNewMode As Boolean = False
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        ' Volání metody InitializeComponent je vyžadováno pro Návrháře.
        InitializeComponent()
        'Načtení konkrétního záznamu tabulky s akcemi, uložení podle ID 
        iID = ID
        iAddNewMode = AddNewMode
        ' Načíst hodnoty do formuláře
        Nacist()
    End Sub

#Region "Nacteni, ulozeni, beh"
    Private Sub Nacist()
        Dim oRs As New ADODB.Recordset
        oRs.Open("SELECT * from PERSONALISTIKA_VykazPrace_Detaily WHERE ID=" & iID,
                 CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no row for iID, the controls keep their designer values.
        If Not oRs.EOF Then
            ' Both columns must hold a date, because a DateTime variable cannot take a null.
            Dim DatumZacatekAkce As System.DateTime = oRs.Fields("Datum").Value
            Dim DatumKonecAkce As System.DateTime = oRs.Fields("DatumProtiAkce").Value
            dtmAkce.Value = DatumZacatekAkce
            dtmProtiAkce.Value = DatumKonecAkce

            ' Time is split into hour and minute editors limited to 0–23 and 0–59; 14:05 shows as
            ' 14 and "05".
            Akce_Hodiny.Value = DatumZacatekAkce.Hour
            Akce_Minuty.Value = DatumZacatekAkce.Minute

            ProtiAkce_Hodiny.Value = DatumKonecAkce.Hour
            Protiakce_Minuty.Value = DatumKonecAkce.Minute
        End If
        oRs.Close()
        oRs = Nothing
    End Sub

    Private Sub Ulozit()
        ' provádíme jen při pozitivním návratu (kvůli předcházení ztrátě dat)

    End Sub
#End Region


    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmDochazkaAkceEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens only here, when the dialog closes with OK; Storno or the window's close
        ' box skips it.
        If DialogResult = System.Windows.Forms.DialogResult.OK Then Ulozit()
    End Sub
End Class
