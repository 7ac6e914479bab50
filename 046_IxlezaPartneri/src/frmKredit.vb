' Edits a partner's credit settings on its SYSTEM_Kontakty row: a limit before due date, a limit
' after due date and a tolerance in days. The constructor stores the partner ID and loads the row
' at once, filling the three controls and both currency labels. Changing the before-due limit
' keeps the after-due limit at or below it. The form's save event writes all three values back to
' the same row.
Imports Core
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class frmKredit
    Sub New(IDPartner As Integer)
        ' Toto volání procedury je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po volání funkce InitializeComponent().
        iIDPartner = IDPartner
        Nacist()
    End Sub
    ''' <summary>
    ''' Partner row ID; the constructor sets it before Nacist runs, so both queries use the caller's
    ''' ID.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private Sub Nacist()
        Dim cmd As New SqlCommand
        Dim aReader As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            lblMena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
            lblMena2.Text = lblMena1.Text

            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iIDPartner)
            aReader = cmd.ExecuteReader
            ' With no matching row the controls keep their designer values, and a later save
            ' updates no row.
            If aReader.Read Then
                ' Set before TxtKreditPo, because its ValueChanged handler lowers
                ' TxtKreditPo.Maximum. A stored after-due value above this one is capped to that
                ' maximum.
                TxtKreditPred.Value = NETCore.Database.cSysnum(aReader("KreditPredSplatnosti") & "")
                ' Appending "" turns a DBNull column into an empty string before conversion.
                Dim dKreditPo = NETCore.Database.cSysnum(aReader("KreditPoSplatnosti") & "")
                ' Clamped so the value stays within the control's range, e.g. before-due 5000 and
                ' stored after-due 8000 loads as 5000.
                If dKreditPo > TxtKreditPo.Maximum Then dKreditPo = TxtKreditPo.Maximum
                TxtKreditPo.Value = dKreditPo
                ' Val of an empty string gives 0, so a missing tolerance loads as 0 days.
                nmToleranceDny.Value = Val(aReader("KreditTolerancePo") & "")
            End If
            aReader.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(aReader, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE				SYSTEM_Kontakty SET						" &
                                         "KreditPredSplatnosti=@KreditPredSplatnosti , 							" &
                                         "KreditPoSplatnosti=@KreditPoSplatnosti , 							" &
                                         "KreditTolerancePo=@KreditTolerancePo " &
                                         "WHERE				ID=@ID"
            cmd.Parameters.AddWithValue("@KreditPredSplatnosti", CDbl(TxtKreditPred.Value))
            cmd.Parameters.AddWithValue("@KreditPoSplatnosti", CDbl(TxtKreditPo.Value))
            cmd.Parameters.AddWithValue("@KreditTolerancePo", Val(nmToleranceDny.Value))
            cmd.Parameters.AddWithValue("@ID", iIDPartner)

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub
    Private Sub Set_Tlacitka()

    End Sub

    Private Sub TxtKreditPred_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtKreditPred.ValueChanged
        ' The value is lowered before the maximum, e.g. after-due 3000 with before-due changed to
        ' 2000 becomes 2000, then the maximum is set to 2000.
        If TxtKreditPo.Value > TxtKreditPred.Value Then
            TxtKreditPo.Value = TxtKreditPred.Value
        End If
        TxtKreditPo.Maximum = TxtKreditPred.Value
    End Sub

    Private Sub frmSetFakturace_OnSaveForm() Handles Me.OnSaveForm
        Ulozit()
    End Sub
End Class
