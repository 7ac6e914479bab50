''' <summary>
''' Merges OEM cross-reference records whose manufacturer ID points at no CROSS_Vyrobci row into a
''' record that has a known manufacturer and the same OEM number. Pressing OK only closes the form.
''' FormClosing then runs the merge loop while the dialog is still open. SloucitKarty reads every
''' orphan record and asks GetNewOEM for a matching target. When a target is found, it hands both
''' IDs to Cross.SloucitKarty. The label and progress bar report progress, and Storno can stop the
''' loop between records.
''' </summary>
Public Class frmSloucitKartyBezVyrobce

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Nacist()

    End Sub

    ''' <summary>
    ''' The merge runs later from FormClosing, so the form stays visible until the loop finishes.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Function ValidateForm() As Boolean

        Return True
    End Function
    ''' <summary>
    ''' Only an OK close starts merging. A False result from ValidateForm would keep the form open
    ''' by setting e.Cancel.
    ''' </summary>
    Private Sub frmSloucitVyrobce_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Sloucit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub Sloucit()
        ' With OK disabled, clicks processed during DoEvents cannot start a second merge.
        Me.BtnOK.Enabled = False
        SloucitKarty()
        Me.BtnOK.Enabled = True
    End Sub
    Private Function SloucitKarty() As Boolean
        Dim SQL As New SqlClient.SqlCommand
        SQL.Connection = Core.NETCore.Database.Connection
        Dim Precteno As SqlClient.SqlDataReader
        Try
            Dim Celkem As Integer = 0
            Dim Pocet As Integer = 0
            Dim r As Integer

            ' Counts exactly the rows the reader below returns: a manufacturer ID with no
            ' CROSS_Vyrobci match and a non-empty OEM_Cislo_EX1. The count sizes the progress bar.
            SQL.CommandText = "SELECT count(CROSS_Oem.ID)  FROM CROSS_Oem LEFT JOIN CROSS_Vyrobci ON CROSS_Vyrobci.ID=CROSS_Oem.ID_Vyrobce WHERE CROSS_Vyrobci.ID is null AND CROSS_Oem.OEM_Cislo_EX1 !='' AND CROSS_Oem.OEM_Cislo_EX1 is not null "
            Celkem = Val(SQL.ExecuteScalar & "")
            pgPrubeh.Maximum = Celkem
            SQL.CommandText = "SELECT CROSS_Oem.ID,CROSS_Oem.OEM_Cislo_EX1 FROM CROSS_Oem LEFT JOIN CROSS_Vyrobci ON CROSS_Vyrobci.ID=CROSS_Oem.ID_Vyrobce WHERE CROSS_Vyrobci.ID is null AND CROSS_Oem.OEM_Cislo_EX1 !='' AND CROSS_Oem.OEM_Cislo_EX1 is not null "
            Precteno = SQL.ExecuteReader
            Do While Precteno.Read
                ' Pocet is zero-based and shown before it is incremented. With Celkem = 5, the
                ' label runs from 0 z 5 to 4 z 5, and the progress value never exceeds Maximum.
                lblPrubeh.Text = "Zpracování karty: " & Pocet & " z " & Celkem & " (ověření)"
                r = GetNewOEM(Trim(Precteno("OEM_Cislo_EX1") & ""))
                If r <> -1 Then
                    lblPrubeh.Text = "Zpracování karty: " & Pocet & " z " & Celkem & " (slučování)"
                    Core.NETCore.Prevodniky.Cross.SloucitKarty(CInt(Precteno("ID")), r)
                End If
                pgPrubeh.Value = Pocet
                ' DoEvents repaints the form and handles a Storno click. That click sets
                ' DialogResult to Cancel, which is checked right after.
                Application.DoEvents()
                Pocet = Pocet + 1
                If Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
                    Ixleza.Controls.UI.MsgboxTranslated("Operace byla ukončena.", MsgBoxStyle.Information, Nothing, "")
                    Exit Do
                End If
            Loop
            lblPrubeh.Text = "Dokončeno"
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            lblPrubeh.Text = "Dokončeno s chybou."
            Return False
        Finally
            ' Runs on completion, cancellation and error alike.
            Core.NETCore.Database.Close(SQL)
        End Try
    End Function
    ''' <summary>
    ''' Returns the ID of the single manufacturer-linked record with this OEM number. It returns -1
    ''' for zero or several matches, an ID of 0, or a failed query. For example, one match with ID
    ''' 37 gives 37, and two matches give -1.
    ''' </summary>
    Private Function GetNewOEM(OEMNumber As String) As Integer
        Dim SQL As New SqlClient.SqlCommand
        SQL.Connection = Core.NETCore.Database.Connection
        Try
            Dim Pocet As Integer = 0
            Dim Ret As Integer = 0
            SQL.Parameters.AddWithValue("@OEMNumber", OEMNumber)
            SQL.CommandText = "SELECT count(CROSS_Oem.ID) FROM CROSS_Oem LEFT JOIN CROSS_Vyrobci ON CROSS_Vyrobci.ID=CROSS_Oem.ID_Vyrobce WHERE CROSS_Vyrobci.ID is not null AND CROSS_Oem.OEM_Cislo_EX1 =@OEMNumber AND  CROSS_Oem.OEM_Cislo_EX1 is not null "
            Pocet = Val(SQL.ExecuteScalar & "")
            If Pocet = 1 Then
                SQL.CommandText = "SELECT CROSS_Oem.ID FROM CROSS_Oem LEFT JOIN CROSS_Vyrobci ON CROSS_Vyrobci.ID=CROSS_Oem.ID_Vyrobce WHERE CROSS_Vyrobci.ID is not null AND CROSS_Oem.OEM_Cislo_EX1 =@OEMNumber AND  CROSS_Oem.OEM_Cislo_EX1 is not null "
                Ret = Val(SQL.ExecuteScalar & "")
                ' The Integer is converted to Boolean here, so only a nonzero ID is returned.
                If Ret Then
                    Return Ret
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Core.NETCore.Database.Close(SQL)
        End Try
    End Function
End Class
