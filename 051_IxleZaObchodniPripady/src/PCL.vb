' Handles cases through modal WinForms dialogs. Add without arguments first lets the user pick a
' partner from the partner list, then Add(IDPartner) takes a new ID, writes the new case's values
' into that PRIPADY row and opens the Pripad dialog in new mode. Open shows the same dialog for an
' existing ID. Both List overloads return the ID of the first selected grid row. Cancelled dialogs
' and failed writes return -1.
Imports Core.NETCore.ObchodniPripady
Imports System.Windows.Forms

Public Class PCL
    Inherits Core.NETCore.ObchodniPripady.Pripad

    Public Overrides Function Add() As Integer
        'tady ten form musi byt v tomto rozhrani
        Dim i As Integer = Core.NETCore.Partneri.Partner.GetNew().List()
        ' Only a positive partner ID counts as a choice, so 0 or -1 from the list returns -1 and
        ' creates nothing.
        If i > 0 Then Return Me.Add(i)
        Return -1
    End Function
    Public Overrides Function Add(ByVal IDPartner As Integer)
        ' The UPDATE below only changes the row whose ID equals this value and inserts nothing.
        Dim ID As Integer = Core.NETCore.Database.NewID("PRIPADY")
        'zalozim zaznam
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Only the series number is passed as a parameter. The user and partner IDs are
            ' Integers written directly into the command text.
            cmd.Parameters.AddWithValue("@Cislo", Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo(), Core.NETCore.DocumentSeries.Enums.DocumentType.Pripad).Number)
            cmd.CommandText = "UPDATE			PRIPADY SET				" _
                            & "Cislo=@Cislo, " _
                            & "						Datum=getdate(), " _
                            & "						ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                            & "						ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                            & "						ID_Vyrizuje=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                            & "						ID_Kontakt=" & IDPartner & ", " _
                            & "						Datum_Termin=NULL , " _
                            & "						Poznamka='', " _
                            & "						ID_Stav=" & -1 & " " _
                            & "WHERE			ID=" & ID
            cmd.ExecuteNonQuery()

        Catch Err As Exception
            ' The error is reported here and -1 is returned without opening the dialog.
            Core.NETCore.UI.ErrorHandler.HandleErr(Err, Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            ' The command is closed on both success and error, before any dialog opens.
            Core.NETCore.Database.Close(cmd)

        End Try
        'zobrazim form
        Dim frm As New Pripad(ID, True)
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Return ID
        Else
            ' The row updated above is not changed back when the dialog is cancelled.
            Return -1
        End If
    End Function

    Public Overrides Sub Open(ByVal ID As Integer)
        Dim frm As New Pripad(ID, False)
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Public Overrides Function List(ByVal IDPartner As Integer) As Integer
        Using form As New FrmList(IDPartner)
            If form.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The grid is cast to UltraGrid, and only the ID cell of the first selected row is
                ' read.
                Return CInt(CType(form.Pripady1.Grd, Infragistics.Win.UltraWinGrid.UltraGrid).Selected.Rows(0).Cells("ID").Value)
            End If
        End Using
        Return -1
    End Function
    Public Overrides Function List() As Integer
        Using form As New FrmList()
            If form.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Return CInt(CType(form.Pripady1.Grd, Infragistics.Win.UltraWinGrid.UltraGrid).Selected.Rows(0).Cells("ID").Value)
            End If
        End Using
        Return -1
    End Function


End Class
