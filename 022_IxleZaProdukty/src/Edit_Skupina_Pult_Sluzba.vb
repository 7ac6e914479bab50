' A dialog for editing the counter price (Cena_Pultova) of one SKLAD_Produkty row. The caller sets
' p_ProduktID and p_CenaNakupni, then calls Nacist, which shows that purchase price and loads the
' stored counter price. Editing the counter price recalculates the purchase price, margin and
' percentages. OK saves through Ulozit and returns DialogResult.OK, while Storno returns Cancel
' without saving.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports ADODB
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports InterfaceDefinition
Imports Core

Public Class Edit_Skupina_Pult_Sluzba

    Public Enum TypVypoctu
        zPultoveCeny = 1
        zNakupniCeny = 2
    End Enum

    Public p_ProduktID As Integer
    Public p_CenaNakupni As Double
    Dim iTypVypoctu As TypVypoctu

    Public Sub Nacist(ByVal Typ_Vypoctu As TypVypoctu)
        nm_NakupniCena.Value = p_CenaNakupni

        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty where ID=" & p_ProduktID, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = False Then
            ' When the loaded value differs, this assignment raises ValueChanged, which overwrites
            ' the purchase price set above.
            nm_Pultova_Cena.Value = NETCore.Database.cSysnum("" & rs.Fields("Cena_Pultova").Value & "")
        Else
            'Položka nebyla nalezena
            UI.MsgboxTranslated(Translator.LocalizedString(870), MsgBoxStyle.Exclamation, Nothing, "")
        End If

        rs.Close()
        rs = Nothing
    End Sub

    Public Sub Ulozit()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty where ID=" & p_ProduktID, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = False Then
            ' Only the counter price is written back. If no row matches, nothing is saved and no
            ' message is shown.
            rs.Fields("Cena_Pultova").Value = nm_Pultova_Cena.Value
            rs.Update()
        End If

        rs.Close()
        rs = Nothing
    End Sub

    Private Sub nm_Pultova_Cena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Pultova_Cena.ValueChanged
        Try
            ' For example, a price of 200 with a 10% discount gives a purchase price of 180 and a
            ' margin of 20. The margin percentage becomes 100/180*20 ≈ 11.11, and the discount
            ' stays at 10. Any exception, such as division by zero when a price is 0, skips the
            ' remaining updates without notice.
            nm_NakupniCena.Value = nm_Pultova_Cena.Value - (nm_Pultova_Cena.Value / 100 * nm_Rabat_Procenta.Value)
            nm_MarzeCastka.Value = nm_Pultova_Cena.Value - nm_NakupniCena.Value
            nm_Marze_Procenta.Value = (100 / nm_NakupniCena.Value * nm_MarzeCastka.Value)
            nm_Rabat_Procenta.Value = (100 / nm_Pultova_Cena.Value * nm_MarzeCastka.Value)
        Catch
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Edit_Skupina_Pult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        nm_Pultova_Cena.Focus()
    End Sub

    Private Sub Edit_Skupina_Pult_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        nm_Pultova_Cena.Focus()
    End Sub

    Private Sub nm_Pultova_Cena_Enter(sender As Object, e As System.EventArgs) Handles nm_Pultova_Cena.Enter
        On Error Resume Next
        nm_Pultova_Cena.SelectAll()
    End Sub
End Class
