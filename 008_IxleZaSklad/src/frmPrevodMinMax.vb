' Rolls stock-card minimum and maximum quantities up to the parent product for each warehouse,
' optionally for one chosen warehouse, and can then zero the card-level values. The constructor
' fills the warehouse combo, the checkbox enables it, and OK runs Prevest before closing. Prevest
' first counts the grouped rows to size the progress bar, then reads the same grouping and writes
' each sum through Skupina.Minimum and Maximum. One SqlCommand and its @IDSklad parameter serve
' the count, the read and the optional reset.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Public Class frmPrevodMinMax
    Sub New()
        InitializeComponent()
        ' Preselects the warehouse of the current session in the combo.
        Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})

    End Sub


    Private Sub chkJenVybranySklad_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkJenVybranySklad.CheckedChanged
        ' The combo is only usable when the filter is on, and Prevest reads the same checkbox to
        ' decide both whether @IDSklad is added and whether the SQL filters by it, so the two stay
        ' in step.
        If Me.chkJenVybranySklad.Checked Then
            Me.cboSklad.Enabled = True
        Else
            Me.cboSklad.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Prevest handles its own exceptions, so the dialog still returns OK after a failed run.
    ''' </summary>
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Prevest()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Prevest()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim Rs As SqlDataReader = Nothing
        Try
            Dim PocetMat As Integer = 0
            Dim poradi As Integer = 0
            Dim IDSklad As Integer
            Dim IDMaterial As Integer

            If Me.chkJenVybranySklad.Checked Then
                ' Added once and reused by the count query, the reader query and the UPDATE,
                ' because all three share this command.
                cmd.Parameters.AddWithValue("@IDSklad", Me.cboSklad.SelectedItem.DataValue)
            End If

            ' Wraps the exact grouped query as a derived table so the count equals the reader's
            ' row count. For example, 3 parents stocked in 2 warehouses give up to 6 groups. Only
            ' cards with Minimum_MJ above 0 take part, so their maxima are summed too.
            cmd.CommandText = "SELECT Count (*) FROM (" & _
                                "SELECT     SKLAD_Produkty.ID_Parent, " & _
                                "                  SKLAD_Karty.ID_Sklad, " & _
                                "                   sum(isnull(Minimum_MJ,0.00)) as MinMJ, " & _
                                "                  sum(isnull(Maximum_MJ,0.00)) as MaxMJ " & _
                                "  FROM        SKLAD_Karty with (nolock) " & _
                                "                 JOIN " & _
                                "                  SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" & _
                                " WHERE      SKLAD_Karty.Minimum_MJ>0  " & _
                                "" & IIf(Me.chkJenVybranySklad.Checked, " AND SKLAD_Karty.ID_Sklad=@IDSklad", " ") & " " & _
                                "GROUP BY SKLAD_Karty.ID_Sklad, SKLAD_Produkty.ID_Parent ) DTBLCount "
            ' Appending "" turns a null result into an empty string, which Val reads as 0.
            PocetMat = Val(cmd.ExecuteScalar & "")

            cmd.CommandText = "SELECT     SKLAD_Produkty.ID_Parent, " & _
                                "                  SKLAD_Karty.ID_Sklad, " & _
                                "                   sum(isnull(Minimum_MJ,0.00)) as MinMJ, " & _
                                "                  sum(isnull(Maximum_MJ,0.00)) as MaxMJ " & _
                                "  FROM        SKLAD_Karty with (nolock) " & _
                                "                 JOIN " & _
                                "                  SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" & _
                                " WHERE      SKLAD_Karty.Minimum_MJ>0  " & _
                                "" & IIf(Me.chkJenVybranySklad.Checked, " AND SKLAD_Karty.ID_Sklad=@IDSklad", " ") & " " & _
                                "GROUP BY SKLAD_Karty.ID_Sklad, SKLAD_Produkty.ID_Parent "
            Me.lblImportInfo.Visible = True
            Me.progress1.Visible = True

            ' poradi is shown before it is incremented, so Value runs from 0 to PocetMat-1 and
            ' stays within Maximum.
            Me.progress1.Maximum = PocetMat
            Rs = cmd.ExecuteReader
            While Rs.Read
                Me.progress1.Value = poradi
                Me.lblImportInfo.Text = "Převod položky " & poradi & " z " & PocetMat & "..."
                ' Lets the label and bar repaint while the loop runs on the UI thread.
                System.Windows.Forms.Application.DoEvents()
                IDMaterial = Val(Rs("ID_Parent") & "")
                IDSklad = Val(Rs("ID_Sklad") & "")
                ' A null or zero parent or warehouse becomes 0 through Val, so that row is skipped
                ' but still advances the counter.
                If IDMaterial > 0 And IDSklad > 0 Then
                    Core.NETCore.Warehouse.SkladoveKarty.Skupina.Minimum(IDMaterial, IDSklad) = Core.NETCore.Database.cSysnum(Rs("MinMJ") & "")
                    Core.NETCore.Warehouse.SkladoveKarty.Skupina.Maximum(IDMaterial, IDSklad) = Core.NETCore.Database.cSysnum(Rs("MaxMJ") & "")
                End If
                poradi = poradi + 1
            End While
            ' The reader must be closed before the same command can run the UPDATE.
            Rs.Close()

            If Me.chkZrusitMinima.Checked Then
                If Me.chkJenVybranySklad.Checked Then
                    ' Zeroes every card of the warehouse, including cards the query skipped
                    ' because their minimum was already 0.
                    cmd.CommandText = "UPDATE SKLAD_Karty SET Minimum_MJ=0.0, Maximum_MJ=0.0 WHERE ID_Sklad=@IDSklad"
                    cmd.ExecuteNonQuery()
                Else
                    ' With no WHERE clause, every card in every warehouse is reset.
                    cmd.CommandText = "UPDATE SKLAD_Karty SET Minimum_MJ=0.0, Maximum_MJ=0.0 "
                    cmd.ExecuteNonQuery()
                End If
            End If

            Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error. Rs is still Nothing if the failure came before
            ' ExecuteReader.
            Core.NETCore.Database.Close(Rs, cmd)
        End Try
    End Sub

End Class
