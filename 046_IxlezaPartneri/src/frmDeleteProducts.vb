' Deletes the given supplier's products that nothing else references, running one SQL batch on a
' background worker. The batch first collects the qualifying product IDs, then deletes their
' dependent rows and the products themselves inside a single transaction. The worker reports
' failure by setting its cancel flag. The completion handler uses that flag to choose the status
' text and whether OK is enabled again. The form cannot close while the worker is busy.
Imports System.ComponentModel

Public Class frmDeleteProducts
    Private iID As Integer = -1
    Sub New(ID As Integer)
        InitializeComponent()
        iID = ID
    End Sub
    ''' <summary>
    ''' Stops the form from closing during a run, so the completion handler never updates controls
    ''' on a closed form.
    ''' </summary>
    Private Sub frmDeleteProducts_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bg.IsBusy Then
            Ixleza.Controls.UI.MsgboxTranslated("Operace nění dokončena.", MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        End If
        
    End Sub
#Region " Delete products "
    Private WithEvents bg As New BackgroundWorker()
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bg.DoWork
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        cmd.CommandTimeout = 300000
        Dim tran As SqlClient.SqlTransaction = Nothing
        Try
            cmd.CommandText = ""
            ' The ID is written into the SQL as a literal, and @IDDod then reuses it in the
            ' cross-reference join and in WHERE.
            cmd.CommandText &= "DECLARE @IDDod int ; SET @IDDod =  " & iID & " "
            ' The candidate IDs are computed once, before any row is removed, so every DELETE
            ' below works on the same set.
            cmd.CommandText &= "DECLARE @IDs table (ID int) "
            cmd.CommandText &= "INSERT INTO @IDs (ID) "
            cmd.CommandText &= "SELECT		SKLAD_Produkty.ID   "
            cmd.CommandText &= "FROM		SKLAD_Produkty  "
            cmd.CommandText &= "				LEFT JOIN  "
            cmd.CommandText &= "				SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent = Skupiny.ID   "
            cmd.CommandText &= "				LEFT JOIN  "
            ' Cros matches cross-reference rows that link this contact to the product's parent
            ' (Skupiny, via ID_Parent).
            cmd.CommandText &= "				(SELECT ID,ID_Produkt FROM SYSTEM_Kontakty_Cross with (nolock) WHERE ID_Kontakt=@IDDod) Cros ON Cros.ID_Produkt = Skupiny.ID   "
            cmd.CommandText &= "				LEFT JOIN  "
            cmd.CommandText &= "				(SELECT Count(*) as Pocet, ID_Produkt FROM SKLAD_Karty with (nolock) GROUP BY ID_Produkt) SK  ON SK.ID_Produkt=SKLAD_Produkty.ID  "
            cmd.CommandText &= "				LEFT JOIN  "
            cmd.CommandText &= "				(SELECT Count(DOKLADY_Polozky.ID) as Pocet,SKLAD_Karty.ID_Produkt  FROM DOKLADY_Polozky with (nolock) JOIN SKLAD_Karty with (nolock) ON SKLAD_Karty.ID=DOKLADY_Polozky.ID_SkladKarta GROUP BY SKLAD_Karty.ID_Produkt) PD  ON PD.ID_Produkt=SKLAD_Produkty.ID  "
            cmd.CommandText &= "				LEFT JOIN  "
            cmd.CommandText &= "				(SELECT Count(OBJEDNAVKY_Polozky.ID) as Pocet, ID_Produkt FROM OBJEDNAVKY_Polozky with (nolock) GROUP BY ID_Produkt) PO  ON PO.ID_Produkt=SKLAD_Produkty.ID  "
            ' A product qualifies only if every join found nothing. For example, a product with
            ' one SKLAD_Karty row gets sk.Pocet = 1 and is kept.
            cmd.CommandText &= "WHERE	SKLAD_Produkty.ID_Dodavatel = @IDDod AND Cros.ID Is null and sk.Pocet is null and pd.Pocet is null and po.Pocet is null  "
            ' Dependent tables are cleared before SKLAD_Produkty, so no referencing row outlives
            ' its product.
            cmd.CommandText &= "DELETE     SKLAD_Produkty_Ceny FROM SKLAD_Produkty_Ceny JOIN @IDs IDs ON IDs.ID=SKLAD_Produkty_Ceny.ID_Produkt "
            ' Both Indivceny tables link through ID_Podprodukt, not ID_Produkt.
            cmd.CommandText &= "DELETE     SYSTEM_Kontakty_Indivceny FROM SYSTEM_Kontakty_Indivceny JOIN @IDs IDs ON IDs.ID=SYSTEM_Kontakty_Indivceny.ID_Podprodukt  "
            cmd.CommandText &= "DELETE     SYSTEM_Kontakty_Indivceny_Ms FROM SYSTEM_Kontakty_Indivceny_Ms JOIN @IDs IDs ON IDs.ID=SYSTEM_Kontakty_Indivceny_Ms.ID_Podprodukt  "
            cmd.CommandText &= "DELETE     SKLAD_Produkty_Akce_Polozky FROM SKLAD_Produkty_Akce_Polozky JOIN @IDs IDs ON IDs.ID=SKLAD_Produkty_Akce_Polozky.ID_Produkt "
            cmd.CommandText &= "DELETE     SKLAD_Produkty_VazaneProdukty FROM SKLAD_Produkty_VazaneProdukty JOIN @IDs IDs ON IDs.ID=SKLAD_Produkty_VazaneProdukty.ID_Produkt "
            cmd.CommandText &= "DELETE     SKLAD_Produkty FROM SKLAD_Produkty JOIN @IDs IDs ON IDs.ID=SKLAD_Produkty.ID "

            ' One transaction covers the whole batch, so either every delete commits or none does.
            tran = cmd.Connection.BeginTransaction()
            cmd.Transaction = tran
            cmd.ExecuteNonQuery()
            tran.Commit()
        Catch ex As Exception
            ' tran is Nothing if BeginTransaction never ran. After a commit or rollback its
            ' Connection is null, so Rollback is skipped.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' The exception is caught here, so RunWorkerCompleted learns of the failure through
            ' e.Cancelled, not e.Error.
            e.cancel = True
        Finally
            ' Runs after success and after failure alike.
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub
    ''' <summary>
    ''' After an error, OK is enabled again so the user can retry. After success it stays disabled,
    ''' so the same delete cannot run twice.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        UA1.Stop(True)
        BtnStorno.Enabled = True
        If Not e.Cancelled Then
            lblInfo.Text = ("Hotovo.")
        Else
            lblInfo.Text = ("Při odstraňování došlo k chybě.")
            BtnOK.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Both buttons are disabled so no second run can start and the dialog cannot be dismissed
    ''' mid-run.
    ''' </summary>
    Private Sub Delete()
        BtnOK.Enabled = False
        BtnStorno.Enabled = False
        lblInfo.Visible = True
        UA1.Start(True)
        bg.RunWorkerAsync()
        
    End Sub
#End Region
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Delete()
    End Sub
    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
