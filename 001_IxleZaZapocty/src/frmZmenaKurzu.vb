' Loads one DOKLADY row's Kurz value into an editable field, shows it as the original rate, and
' writes the edited value back to the same row. The constructor stores the ID before loading,
' validation rejects zero, and saving runs a single UPDATE keyed by that ID.
Imports Ixleza.Controls
Imports Core.NETCore

Public Class frmZmenaKurzu

    Private iIDZapocet As Integer = -1

    Sub New(ByVal IDZapocet As Integer)
        MyBase.New()

        InitializeComponent()

        ' The ID must be set before Nacist, since its query is built from it.
        iIDZapocet = IDZapocet
        Nacist()

    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * from DOKLADY WHERE ID=" & iIDZapocet
            rd = cmd.ExecuteReader

            If rd.Read Then
                ' Appending an empty string turns a database null into text before cSysnum
                ' converts it.
                Me.nm_Kurz2.Value = Database.cSysnum(rd("Kurz") & "")
                Me.lblKurzPuvodni.Text = Format(Me.nm_Kurz2.Value, "#0.0000")
            Else
                ' With no matching row the rate defaults to 1, and lblKurzPuvodni keeps its
                ' designer text.
                Me.nm_Kurz2.Value = 1.0
            End If
            rd.Close()

            Me.lblMena1.Text = WorldRegions.Currency.Currency(Doklady.UniversalController.IDMenaCizi(iIDZapocet)).Zkratka
            Me.lblMena2.Text = Me.lblMena1.Text

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rd, cmd)
        End Try
    End Sub

    Private Sub frmZmenaKurzu_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "UPDATE DOKLADY SET Kurz=" & Database.cSQLnum(Me.nm_Kurz2.Value) & " WHERE ID=" & iIDZapocet
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub frmZmenaKurzu_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Only zero is refused here; negative values pass validation.
        If Me.nm_Kurz2.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán nový kurz.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
        End If
    End Sub
End Class
