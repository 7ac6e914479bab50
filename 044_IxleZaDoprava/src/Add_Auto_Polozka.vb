' A dialog for one row of AUTOMAT_Polozky_Dopravy, chosen by the numeric value of the form's Tag.
' Nacist copies the row's product, unit price and quantity into the controls, and Ulozit writes
' them back along with i_ID_Doprava. The row must already exist, since Ulozit only updates it. OK
' closes only after a successful save. Cancel in add-new mode deletes the row.
Imports Ixleza
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Core

Public Class Add_Auto_Polozka

    Public AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays -1 unless the caller sets it, and Ulozit writes it into ID_Doprava as is.
    ''' </summary>
    Public i_ID_Doprava As Integer = -1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = NETCore.Database.Connection
        Dim dbrA As SqlDataReader = Nothing

        Try


            ' Val takes the leading number of Tag, so a Tag without one queries ID=0.
            cmd.CommandText = "SELECT * from AUTOMAT_Polozky_Dopravy WITH (NOLOCK) WHERE ID=" & Val(Me.Tag)
            dbrA = cmd.ExecuteReader

            If dbrA.Read Then

                Synaptic_Vydej_Sluzba1.p_SluzbaID = Val(dbrA("ID_Produkt") & "")
                nmeCenaMJ.Value = NETCore.Database.cSysnum(dbrA("Cena_MJ") & "")
                nmeMnozstvi.Value = NETCore.Database.cSysnum(dbrA("Mnozstvi") & "")
                ' In add-new mode the stored quantity is shown but then replaced by 1.
                If AddNewMode Then nmeMnozstvi.Value = 1

            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs after both success and failure, so the reader and command are closed either
            ' way.
            NETCore.Database.Close(dbrA, cmd)
        End Try
    End Sub

    Public Function Ulozit() As Boolean

        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "UPDATE AUTOMAT_Polozky_Dopravy SET ID_Produkt=" & Synaptic_Vydej_Sluzba1.p_SluzbaID & ", ID_Doprava=" & i_ID_Doprava & ", Cena_MJ=" & NETCore.Database.cSQLnum(nmeCenaMJ.Value) & ", Mnozstvi=" & NETCore.Database.cSQLnum(nmeMnozstvi.Value) & " WHERE ID = " & Val(Me.Tag)
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
        ' Reached only after an exception has been reported.
        Return False

    End Function
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit reports its own errors and does not rethrow, so the dialog stays open when the
        ' save fails.
        If Not Ulozit() Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode Then
            ' Cancelling an added item removes the row, so no record is left behind.
            NETCore.Database.DeleteRecord("AUTOMAT_Polozky_Dopravy", Val(Me.Tag), False, "")
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub Synaptic_Vydej_Sluzba1_event_OnCenaChange(ByVal NovaCena As InterfaceDefinition.RALMETEC.CatalogItemPrice) Handles Synaptic_Vydej_Sluzba1.event_OnCenaChange
        Try
            ' Any error here is swallowed, and the previous unit price stays.
            Me.nmeCenaMJ.Value = NovaCena.CenaPultova
        Catch ex As Exception

        End Try
    End Sub
End Class
