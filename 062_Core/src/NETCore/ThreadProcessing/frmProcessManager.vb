Namespace NETCore.ThreadProcessing
''' <summary>
''' Procesy bezici na serveru (_Sysevents_Processes, jak je sleduje ProcessManager): kdy proces
''' zacal a kterou ulohu (GLOBAL_Tasks) vykonava. Ukonceny proces se ze seznamu odstrani a
''' ProcessManager aplikace to ohlasi (OnRemoteProcessStateChange).
''' </summary>
Public Class frmProcessManager
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Správce procesů")
        IxlezaCaption1.AddSearchColumn("Úloha", "Uloha")
        BtnOdstranit.Text = "Ukončit"
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT P.ID, P.Datum, P.TaskID, P.TaskType, T.Popis AS Uloha FROM _Sysevents_Processes P LEFT JOIN GLOBAL_Tasks T ON T.ID=P.TaskID"
    End Function

    Protected Overrides ReadOnly Property LzeOdstranit As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>ProcessManager aplikace nacte procesy s oknem a po kazdem ukonceni znovu.</summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ProcessManagerHolder.ActiveProcessManager.RefreshRemoteProcesses()
    End Sub

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM _Sysevents_Processes WHERE ID=@p0", ID)
        ProcessManagerHolder.ActiveProcessManager.RefreshRemoteProcesses()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("Datum").Header.Caption = "Spuštěn"
            .Columns("Datum").Format = "dd.MM.yyyy HH:mm"
            .Columns("TaskID").Header.Caption = "Úloha č."
            .Columns("TaskType").Header.Caption = "Typ"
            .Columns("Uloha").Header.Caption = "Úloha"
        End With
    End Sub

End Class
End Namespace
