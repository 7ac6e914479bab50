' Archives or reactivates product records in SKLAD_Produkty in bulk. Either constructor stores the
' rows to process, which are the first table of a data set or a selection of grid rows, and shows
' how many there are. The archive or activate button checks the user's right, locks the buttons
' and starts the background worker with the chosen kind. DoWork then updates each product by its
' ID column and reports percentage progress. When the worker ends, the buttons switch to the
' completed state, and the close button raises the completion event.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Public Class FrmArchivaceProduktHromadna
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Data, se kterými budeme archivovat
    ''' </summary>
    Private iDataSet As System.Data.DataSet

    ''' <summary>
    ''' Data, se kterými budeme archivovat
    ''' </summary>
    Private iSelectedRows As SelectedRowsCollection

    ''' <summary>
    ''' Stav archivace
    ''' </summary>
    Private Status As StavArchivace

    ''' <summary>
    ''' Druh činnosti archivace/Aktivace
    ''' </summary>
    Private DruhCinosti As Druh

    Enum StavArchivace   ' Stav archivace
        Pripraven = 1
        Archivuju = 2
        Dokonceno = 3
    End Enum

    Enum Druh   ' Druh archivace / Aktivace
        ''' <summary>
        ''' The value 1 matters: DoWork compares the worker argument with 1 to choose archiving, and
        ''' any other value activates.
        ''' </summary>
        Archivace = 1
        Aktivace = 2
    End Enum

    'EVENT
    Event event_ArchivationCompleted()

    ' Hromadné archivování karet produktů
    Public Sub New(ByVal dataSet As System.Data.DataSet)
        MyBase.New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Registrace formuláře v evidenci aktivních formulářů
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Ukládáme data k archivaci
        iDataSet = dataSet

        'inicializace BG Workera pro běh na pozadí
        bgWorker = New System.ComponentModel.BackgroundWorker
        ' Must be on, or the ReportProgress calls in DoWork throw.
        bgWorker.WorkerReportsProgress = True

        'Nastavení počtu záznamů
        lbPocetProduktu.Text = CStr(iDataSet.Tables(0).Rows.Count)
    End Sub

    ' Hromadné archivování karet produktů
    Public Sub New(ByVal SelectedRows As SelectedRowsCollection)
        MyBase.New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Registrace formuláře v evidenci aktivních formulářů
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Ukládáme data k archivaci
        iSelectedRows = SelectedRows

        'inicializace BG Workera pro běh na pozadí
        bgWorker = New System.ComponentModel.BackgroundWorker
        bgWorker.WorkerReportsProgress = True

        lbPocetProduktu.Text = CStr(iSelectedRows.Count)
    End Sub

    ' Nastavení zobrazení tlačítek v závislosti na stavu
    Private Sub setTlacitka()
        ' States not listed leave the controls unchanged.
        Select Case Status
            Case StavArchivace.Archivuju
                pbStav.Visible = True
                lbStav.Visible = True
                ' Both action buttons are disabled during the run, so RunWorkerAsync, which throws
                ' on a busy worker, cannot be called a second time.
                BtnZamk.Enabled = False
                BtnOdemk.Enabled = False
                BtnStorno.Enabled = False
            Case StavArchivace.Dokonceno
                If Me.DruhCinosti = Druh.Archivace Then
                    Me.LblText.Text = "bylo úspěšně archivováno."
                Else
                    Me.LblText.Text = "bylo úspěšně aktivováno."
                End If
                BtnZamk.Enabled = False
                BtnOdemk.Enabled = False
                pbStav.Enabled = False
                ' Only the close button stays usable after a finished run, so another run cannot
                ' start from this form.
                BtnStorno.Enabled = True
                BtnStorno.Focus()
        End Select
    End Sub

#Region "OBSLUHA FROMAROVÝCH PODUDEJTÍ"
    ''' <summary>
    ''' procedura, která nastaví archiv flag na 1 v DB
    ''' </summary>
    ''' <param name="IDProdukt"></param>
    Private Sub Ulozit_Zamek(ByVal IDProdukt As Integer)
        Dim cmd As New SqlCommand

        cmd.Connection = Core.NETCore.Database.Connection

        ' An error is shown in a message box and swallowed, so the caller's loop continues with
        ' the next product.
        Try
            cmd.CommandText =
                "UPDATE SKLAD_Produkty SET " & _
                "                   Archivace=1, " & _
                "           Archivace_IDUzivatel=@IDUzivatel, " & _
                "           Archivace_Datum=GetDate() " & _
                "WHERE      ID=@IDProdukt"
            cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' procedura, která nastaví archiv flag na 0 v DB
    ''' </summary>
    ''' <param name="IDProdukt"></param>
    Private Sub Ulozit_Odemk(ByVal IDProdukt As Integer)
        Dim cmd As New SqlCommand

        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' Same update as Ulozit_Zamek but clears the flag. The user and date columns are
            ' overwritten either way, so they record the latest change.
            cmd.CommandText =
                "UPDATE SKLAD_Produkty SET " & _
                "                   Archivace=0, " & _
                "           Archivace_IDUzivatel=@IDUzivatel, " & _
                "           Archivace_Datum=GetDate() " & _
                "WHERE      ID=@IDProdukt"
            cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ' ----- Validační funkce -----
    Public Function Validate_Zamek() As Boolean
        ' Ověření práv uživatele na archivace produktů
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(216) Then Return False

        ' The click handler does nothing when the user lacks right 216.
        Return True
    End Function

    ' ----- Validační funkce -----
    Public Function Validate_Odemk() As Boolean
        ' Ověření práv uživatele na archivace produktů
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(216) Then Return False

        ' Activation checks the same right as archiving.
        Return True
    End Function
#End Region

#Region " OBSLUHA EVENTŮ "

    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        If Not Validate_Zamek() Then
            Exit Sub
        Else
            ' Status and the button lock are set before the worker starts, so further clicks are
            ' blocked while it runs.
            Status = StavArchivace.Archivuju
            setTlacitka()
            DruhCinosti = Druh.Archivace
            ' The enum travels as e.Argument, and DoWork reads Archivace as 1.
            bgWorker.RunWorkerAsync(DruhCinosti)
        End If
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        If Not Validate_Odemk() Then
            Exit Sub
        Else
            Status = StavArchivace.Archivuju
            setTlacitka()
            DruhCinosti = Druh.Aktivace
            bgWorker.RunWorkerAsync(DruhCinosti)
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
        ' Raised after Close even when no run was started.
        RaiseEvent event_ArchivationCompleted()
    End Sub
#End Region

#Region "ZPRACOVÁNÍ BG WORKERA"
    'procesor progress baru
    Private WithEvents bgWorker As System.ComponentModel.BackgroundWorker

    Private Sub bgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim pocetZaznamu, pocet As Integer
        Dim pomer As Double

        ' The data set takes precedence, and the grid selection is used only when the grid
        ' constructor was called.
        If IsNothing(iDataSet) Then
            pocetZaznamu = iSelectedRows.Count
            pocet = 0
            ' pomer is the number of records per percent, so pocet / pomer is the percentage done.
            ' For 250 records pomer is 2.5, so record 125 reports 50 and "50 %", and the last
            ' record reports 100.
            pomer = pocetZaznamu / 100

            For i As Integer = 0 To iSelectedRows.Count - 1
                pocet += 1
                If CInt(e.Argument) = 1 Then
                    Ulozit_Zamek(CInt(iSelectedRows.Item(i).Cells("ID").Value))
                Else
                    Ulozit_Odemk(CInt(iSelectedRows.Item(i).Cells("ID").Value))
                End If
                ' ReportProgress delivers the value to ProgressChanged on the UI thread, and the
                ' text becomes e.UserState.
                bgWorker.ReportProgress(CInt(pocet / pomer), CStr(CInt(pocet / pomer)) & " %") 'vrácení aktuálního stavu
            Next
        Else
            Dim row As DataRow

            With Me.iDataSet.Tables(0)
                pocetZaznamu = .Rows.Count
                pocet = 0
                pomer = pocetZaznamu / 100

                For Each row In .Rows
                    pocet += 1
                    If CInt(e.Argument) = 1 Then
                        ' Val reads the leading number of the ID value, and CInt turns it into an
                        ' integer.
                        Ulozit_Zamek(CInt(Val(row("ID"))))
                    Else
                        Ulozit_Odemk(CInt(Val(row("ID"))))
                    End If
                    bgWorker.ReportProgress(CInt(pocet / pomer), CStr(CInt(pocet / pomer)) & " %") 'vrácení aktuálního stavu
                Next
            End With
        End If


    End Sub

    Private Sub bgWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        ' Runs on the UI thread, so the progress bar is set directly. UserState is the percentage
        ' text built in DoWork.
        pbStav.Value = e.ProgressPercentage
        pbStav.Text = e.UserState.ToString
    End Sub

    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        ' Only exceptions that escape DoWork arrive here. Database errors were already caught per
        ' product, so such a run still reaches Dokonceno.
        If e.Error IsNot Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & e.Error.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            ' On error only the close button is re-enabled, and Status stays Archivuju.
            BtnStorno.Enabled = True
            Exit Sub
        End If
        Status = StavArchivace.Dokonceno
        setTlacitka()
    End Sub

#End Region

End Class
