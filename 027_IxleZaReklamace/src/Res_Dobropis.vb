' Shows and edits which credit-note document is linked to one complaint row, whose ID the form
' reads from its Tag. Nacist reads the linked document ID from REKLAMACE, then Get_DobropisInfo
' fills the labels from DOKLADY, and SetTlacitka enables the buttons that need a linked document.
' The select and cancel handlers write a new ID, or -1, back to REKLAMACE and then call Nacist
' again, so the labels and buttons always reflect the stored link. i_ID_Dobropis is the state
' shared by these steps.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Doklady

Public Class Res_Dobropis
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Linked DOKLADY row ID; a value below 1 means no credit note is linked.
    ''' </summary>
    Public i_ID_Dobropis As Integer
    ''' <summary>
    ''' Used in this class only as the contact filter passed to the document picker.
    ''' </summary>
    Public i_ID_Kontakt As Integer

    Public Sub Nacist()
        ' Val turns a non-numeric Tag into 0, so the query then matches no complaint with a real
        ' ID.
        Dim sql_PocetRadku As SqlCommand = New SqlCommand("SELECT RS_Dobropis_ID from REKLAMACE where ID=" & Val(Me.Tag), Database.Connection)
        Dim sql_PocetRadkuRec As SqlDataReader = sql_PocetRadku.ExecuteReader
        If (sql_PocetRadkuRec.Read()) Then
            ' Appending "" turns a NULL column into an empty string, which Val turns into 0.
            Me.i_ID_Dobropis = Val(sql_PocetRadkuRec("RS_Dobropis_ID") & "")
            Me.Get_DobropisInfo()
        End If
        Database.Close(sql_PocetRadkuRec, sql_PocetRadku)
        SetTlacitka()
    End Sub

    Public Sub Get_DobropisInfo()
        Dim sql_PocetRadku As SqlCommand = New SqlCommand("SELECT * from DOKLADY where ID=" & Me.i_ID_Dobropis, Database.Connection)
        Dim readerDobropis As SqlDataReader = sql_PocetRadku.ExecuteReader

        If (readerDobropis.Read()) Then
            Me.LblCislo.Text = (Trim(readerDobropis("Cislo_Dokladu") & ""))

            Me.LblDatumVystaveni.Text = Trim(readerDobropis("Datum") & "")
            Me.LblDatumOdeslani.Text = Trim(readerDobropis("Datum_Odeslani") & "")
            Me.LblZpusobOdeslaniDobropisu.Text = Ciselnik.GetItem(Val(readerDobropis("ID_ZpusobOdeslani") & ""), 1)
            ' The amount is shown with two decimal places, using the digit-grouping pattern below.
            Me.LblCastka.Text = Format(Database.cSysnum(readerDobropis("Castka") & ""), "# ### ### ###0.00")
            Me.LblDatumPrijetiDobrop.Text = Trim(readerDobropis("Datum_Prijeti") & "")
            Me.LblDatumProplaceni.Text = Trim(readerDobropis("Datum_Proplaceni") & "")
            ' A NULL payment form becomes 0 through Val and falls into Case Else.
            Select Case Val(readerDobropis("ID_FormaUhrady") & "")
                Case 1
                    Me.LblZpusobProplaceni.Text = "Hotově - dobírkou"

                Case 2
                    Me.LblZpusobProplaceni.Text = "Bankovním převodem"
                Case 3
                    Me.LblZpusobProplaceni.Text = "Platební kartou"
                Case 4
                    Me.LblZpusobProplaceni.Text = "Předem"
                Case Else
                    Me.LblZpusobProplaceni.Text = "<---<není určen>--->"
            End Select

        Else

            ' Reached when the ID matches no document, for example after the link was cleared to
            ' -1.
            Me.LblCislo.Text = "---"
            Me.LblDatumVystaveni.Text = "---"
            Me.LblDatumOdeslani.Text = "---"
            Me.LblZpusobOdeslaniDobropisu.Text = "---"
            Me.LblCastka.Text = "---"
            Me.LblDatumPrijetiDobrop.Text = "---"
            Me.LblDatumProplaceni.Text = "---"
            Me.LblZpusobProplaceni.Text = "---"
        End If
        Database.Close(readerDobropis, sql_PocetRadku)
    End Sub

    Private Sub Btn_Vybrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vybrat.Click
        Dim ID_Doklad As Integer
        ID_Doklad = Doklady.UI.ListItem(i_ID_Kontakt, Seznam_Doklady.FiltrKontaktu.HledanyTypKotaktu, False, True, False, False, False, False, Now, Now, Vydane.Enums.StavUhrady.Vse, GrmGetDoklady.ZobrazeniDodacichListu.Vse)
        ' -1 from the picker is treated as nothing chosen, and the stored link is left as it was.
        If (ID_Doklad <> -1) Then
            ' The complaint ID is passed as a parameter, and the document ID is an Integer placed
            ' straight into the SQL.
            Dim sql_UlozitDobropis As SqlCommand = New SqlCommand("UPDATE REKLAMACE SET RS_Dobropis_ID=" & ID_Doklad & " where ID=@ID", Database.Connection)
            sql_UlozitDobropis.Parameters.AddWithValue("@ID", Me.Tag)
            sql_UlozitDobropis.ExecuteNonQuery()
            Database.Close(sql_UlozitDobropis)
            Nacist()
        End If
    End Sub

    Private Sub Btn_Otevrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Otevrit.Click
        Try
            UniversalController.Open(Me.i_ID_Dobropis)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Btn_Zrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Zrusit.Click
        Dim vr As MsgBoxResult
        ' Nothing changes unless the user confirms with Yes.
        vr = Ixleza.Controls.UI.MsgboxTranslated(523, MsgBoxStyle.YesNo)
        If (vr = MsgBoxResult.Yes) Then

        Else
            Exit Sub
        End If

        ' -1 marks the link as empty, and SetTlacitka then disables Open and Cancel.
        Dim sql_SmazatDobropis As SqlCommand = New SqlCommand("UPDATE REKLAMACE SET RS_Dobropis_ID=-1 WHERE ID=@ID", Database.Connection)
        sql_SmazatDobropis.Parameters.AddWithValue("@ID", Me.Tag)
        sql_SmazatDobropis.ExecuteNonQuery()
        Database.Close(sql_SmazatDobropis)
        Nacist()
    End Sub

    Private Sub SetTlacitka()
        ' Both 0, from an empty column, and -1, from a cleared link, count as no credit note.
        If (Me.i_ID_Dobropis < 1) Then
            Me.Btn_Otevrit.Enabled = False
            Me.Btn_Zrusit.Enabled = False
        Else
            Me.Btn_Otevrit.Enabled = True
            Me.Btn_Zrusit.Enabled = True

        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' The result is set before Close so that the caller's ShowDialog returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
