''' <summary>
''' Seznam sad naplanovanych uloh (GLOBAL_Tasks bez nadrazene sady): popis, kdy se sada spousti
''' (den v tydnu, den, mesic, hodina, minuta) a zda je aktivni. Nacist nacte seznam znovu;
''' ViewTaskRunButton ukaze sloupec Spustit.
''' </summary>
Public Class ctlUlohySady
    Inherits System.Windows.Forms.UserControl

    Friend Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Private iViewTaskRunButton As Boolean = True

    Public Sub New()
        Grid = New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = System.Windows.Forms.DockStyle.Fill, .Name = "Grid", .ReadOnly = True}
        Me.Controls.Add(Grid)
    End Sub

    ''' <summary>
    ''' Zobrazit sloupec Spustit (spusteni sady).
    ''' </summary>
    Public Property ViewTaskRunButton As Boolean
        Get
            Return iViewTaskRunButton
        End Get
        Set(ByVal value As Boolean)
            iViewTaskRunButton = value
            SetLayout()
        End Set
    End Property

    ''' <summary>
    ''' Nacte sady uloh (ID_Sada prazdne nebo -1), serazene podle ID.
    ''' </summary>
    Public Sub Nacist()
        Dim da As SqlDataAdapter = Nothing
        Try
            da = New SqlDataAdapter("SELECT ID, Popis, DenTydne, Den, Mesic, Hodina, Minuta, Active, @Spustit as Tools FROM GLOBAL_Tasks WHERE isnull(ID_Sada, -1) = -1 ORDER BY ID", Core.NETCore.Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@Spustit", Ixleza.Controls.TSaver.TranslateObject("Spustit"))
            Dim dt As New DataTable
            da.Fill(dt)
            Grid.DataSource = dt
            SetLayout()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            If da IsNot Nothing Then Core.NETCore.Database.Close(da)
        End Try
    End Sub

    Private Sub SetLayout()
        If Grid.DisplayLayout.Bands.Count = 0 Then Exit Sub
        With Grid.DisplayLayout.Bands(0)
            If Not .Columns.Exists("ID") Then Exit Sub
            .Columns("ID").Hidden = True
            .Columns("Tools").Hidden = Not iViewTaskRunButton
            .Columns("Tools").Header.Caption = "Spustit"
        End With
    End Sub

End Class
