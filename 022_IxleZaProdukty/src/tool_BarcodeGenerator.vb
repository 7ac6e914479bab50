' A dialog that builds stock codes from a prefix and a number range. It previews the first and
' last code, and when closed with OK it records each code not yet in SKLAD_Produkty into
' SKLAD_Produkty_Volnacisla. The start and end pickers correct each other so that start never
' exceeds end. Changes to the prefix, digit count and range refresh the preview. Generation runs
' from the Closing handler, after the dialog result is set.
Imports Ixleza.Controls
Imports Core.Utils
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface

Public Class tool_BarCodeGenerator


#Region "  Windows Form Designer generated code  "

    'TVORBA 1.0
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Fills the preview once so the labels match the controls' initial values.
        nahled()
    End Sub

#End Region

    Private Sub nahled()
        ' Each code is the prefix followed by the number formatted by FormatLong with the chosen
        ' digit count; Generate builds codes the same way.
        Dim Cislo As String = Me.TxtPrefix.Text & UtilsNumeric.FormatLong(Me.nmCisloOd.Value, Me.nm_PocetMist.Value)
        Me.LblNahled.Text = Cislo
        Cislo = Me.TxtPrefix.Text & UtilsNumeric.FormatLong(Me.nmCisloDo.Value, Me.nm_PocetMist.Value)
        Me.LblNahledPosledni.Text = Cislo
    End Sub

    Public Sub Generate()
        Dim Count As Integer
        Dim x As Integer
        Dim Cislo As String
        ' The range is inclusive, so a start of 5 and an end of 9 give 5 codes.
        Dim EACount As Integer = nmCisloDo.Value - nmCisloOd.Value + 1

        Count = 0
        For x = nmCisloOd.Value To nmCisloDo.Value
            Cislo = TxtPrefix.Text & UtilsNumeric.FormatLong(x, nm_PocetMist.Value)

            ' A code is skipped when TestExist reports it, and also when the lookup fails, because
            ' TestExist then returns True.
            If Not TestExist(Cislo) Then Add(Cislo, String.Empty)

            ' Reports progress before the increment, so the first report is 0 of EACount.
            MainForm.GetNew.RaiseProgress(EACount, Count, "Generování skladových čísel")
            Count += 1
            ' Lets the form repaint and process messages during a long range.
            Application.DoEvents()
        Next

        MainForm.GetNew.RaiseProgress()

    End Sub

    Private Function TestExist(ByVal Cislo As String) As Boolean
        Dim rc As New ADODB.Recordset
        Try
            ' Trims the code and doubles single quotes so it stays inside the SQL literal.
            rc.Open("SELECT * from SKLAD_Produkty where Kod_Zbozi = '" & Replace(Trim(Cislo), "'", "''") & "' ", CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rc.EOF Then Return True 'Existuje
            Return False
        Catch
            Return True
        Finally
            ' Runs on every return path, including the catch branch.
            If rc.State <> ADODB.ObjectStateEnum.adStateClosed Then rc.Close()
        End Try
    End Function

    Private Sub Add(ByVal Cislo As String, ByVal Popis As String)
        Dim rc As New ADODB.Recordset
        rc.Open("SELECT * from SKLAD_Produkty_Volnacisla where ID=" & Database.NewID("SKLAD_Produkty_Volnacisla"), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rc.Fields("Cislo").Value = Cislo
        rc.Fields("Popis").Value = Popis
        ' Stamps the row with the current user and the server date.
        rc.Fields("ID_Uzivatel").Value = CurrentConnection.mdCurrent.User.ID
        rc.Fields("Datum").Value = Core.DateTime.ServerDateTime.ServerDate

        rc.Update()
        rc.Close()
        rc = Nothing
    End Sub

    Private Sub TxtPrefix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrefix.ValueChanged
        nahled()
    End Sub

    Private Sub TxtSufix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        nahled()
    End Sub

    Private Sub nm_PocetMist_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_PocetMist.ValueChanged
        nahled()
    End Sub

    Private Sub nmCisloDo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloDo.ValueChanged
        ' Pulls the start down so the range stays non-empty.
        If Me.nmCisloOd.Value > Me.nmCisloDo.Value Then Me.nmCisloOd.Value = Me.nmCisloDo.Value
        nahled()
    End Sub

    Private Sub nmCisloOd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloOd.ValueChanged
        ' Pushes the end up to match the start.
        If Me.nmCisloDo.Value < Me.nmCisloOd.Value Then Me.nmCisloDo.Value = Me.nmCisloOd.Value
        nahled()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmNavrhar_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Storno sets Cancel, so only OK leads to generation.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Generate()
        End If
    End Sub

    Private Sub tool_BarCodeGenerator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


End Class
