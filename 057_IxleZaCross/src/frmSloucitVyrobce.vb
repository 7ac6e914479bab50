' Lets the user merge all OEM records of one manufacturer into another, showing progress in the
' form and optionally removing the emptied manufacturer afterwards. The constructor stores both
' manufacturer IDs and shows their names. The OK button only sets the dialog result and closes the
' form. The real work starts in the FormClosing handler, which runs Sloucit. Sloucit calls
' SloucitKarty, and that method calls GetNewOEM once for each record it moves.
Imports Ixleza.Controls
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection

Public Class frmSloucitVyrobce
    ''' <summary>
    ''' Both IDs start at -1 and are set only in the constructor. Records move from
    ''' iIDVyrobceSloucit to iIDVyrobceZachovat.
    ''' </summary>
    Private iIDVyrobceZachovat As Integer = -1
    Private iIDVyrobceSloucit As Integer = -1

    Public Sub New(ByVal IDVyrobceZachovat As Integer, ByVal IDVyrobceSloucit As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        iIDVyrobceZachovat = IDVyrobceZachovat
        iIDVyrobceSloucit = IDVyrobceSloucit

        ' Nacist reads both fields, so it has to run after they are assigned.
        Nacist()
    End Sub

   
    Private Sub Nacist()
        txtVyrobceZachovat.Text = Prevodniky.Cross.NazevVyrobce(iIDVyrobceZachovat)
        txtVyrobceSloucit.Text = Prevodniky.Cross.NazevVyrobce(iIDVyrobceSloucit)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function
    
    Private Sub frmSloucitVyrobce_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The merge runs while the form is closing and stays visible. If validation fails, the
        ' close is cancelled and the form stays open.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Sloucit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Sloucit()
        Me.BtnOK.Enabled = False

        ' The source manufacturer is removed only when every record was processed without error or
        ' cancellation.
        If SloucitKarty() Then
            If chkOdstranitVyrobce.Checked = True Then
                Prevodniky.Cross.OdstranitVyrobce(iIDVyrobceSloucit)
            End If
        End If

        Me.BtnOK.Enabled = True
    End Sub

    Private Function SloucitKarty() As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader
        Dim PocetZaznamu As Integer
        Dim Zpracovano As Integer
        Dim IDNovy As Integer

        cmd = New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            PocetZaznamu = 0
            Zpracovano = 0

            cmd.CommandText = "SELECT count(ID)  FROM CROSS_Oem WHERE ID_Vyrobce=" & iIDVyrobceSloucit
            ' Val on the value concatenated with "" turns a null scalar into 0, which gives an
            ' empty progress range.
            PocetZaznamu = CInt(Val(cmd.ExecuteScalar & ""))
            pgPrubeh.Maximum = PocetZaznamu

            cmd.CommandText = "SELECT ID,OEM_Cislo_EX1 FROM CROSS_Oem WHERE ID_Vyrobce=" & iIDVyrobceSloucit
            DR = cmd.ExecuteReader
            Do While DR.Read

                lblPrubeh.Text = "Zpracování karty: " & Zpracovano & " z " & PocetZaznamu & " (ověření)"

                IDNovy = GetNewOEM(Trim(DR("OEM_Cislo_EX1") & ""))

                ' If the kept manufacturer has no record with the same OEM number, this record is
                ' simply reassigned. Otherwise, it is merged into the existing record.
                If IDNovy = -1 Then
                    Prevodniky.Cross.IDVyrobce(DR("ID")) = iIDVyrobceZachovat
                Else
                    lblPrubeh.Text = "Zpracování karty: " & Zpracovano & " z " & PocetZaznamu & " (slučování)"
                    Prevodniky.Cross.SloucitKarty(DR("ID"), IDNovy)
                End If

                ' The counters are updated before the increment, so with 3 records the label shows
                ' 0, 1 and 2 of 3 and the bar ends at 2.
                pgPrubeh.Value = Zpracovano
                ' DoEvents repaints the form and lets the Storno click run, which sets
                ' DialogResult to Cancel for the check below.
                Application.DoEvents()
                Zpracovano += 1

                ' Cancellation takes effect only after the current record is done. Returning False
                ' skips the removal step.
                If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    Ixleza.Controls.UI.MsgboxTranslated("Operace byla ukončena.", MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If

            Loop

            lblPrubeh.Text = "Dokončeno"

            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            lblPrubeh.Text = "Dokončeno s chybou."
            Return False
        Finally
            ' The command is closed on every path, including success, cancellation and error.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    Private Function GetNewOEM(ByVal OEMNumber As String) As Integer
        Dim cmd As SqlClient.SqlCommand

        cmd = New SqlClient.SqlCommand
        Try
            cmd.CommandText = "SELECT ID FROM CROSS_Oem WHERE OEM_Cislo_EX1=@OEMNumber AND ID_Vyrobce=" & iIDVyrobceZachovat
            cmd.Parameters.AddWithValue("@OEMNumber", OEMNumber)
            cmd.Connection = Core.NETCore.Database.Connection

            ' A missing row gives Nothing, and Nothing & "" is "", so Val returns 0, which the
            ' next line maps to -1.
            GetNewOEM = CInt(Val(cmd.ExecuteScalar & ""))
            ' -1 means no matching record.
            If GetNewOEM = 0 Then GetNewOEM = -1

            Return GetNewOEM
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

End Class
