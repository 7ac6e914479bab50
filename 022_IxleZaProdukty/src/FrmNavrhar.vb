''' <summary>
''' A dialog that builds a range of stock numbers from a prefix, a start and end number and a digit
''' count, previews the first and last result, and on OK writes each number not already used by a
''' product into the free-numbers table. Every edit to the prefix, digit count or range re-runs the
''' preview, and the range handlers keep the start no greater than the end. Generation runs while
''' the form closes, and only when DialogResult is OK; each number in the range reports progress to
''' the main form.
''' </summary>
Public Class FrmNavrhar
    Sub New()
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Přidejte libovolný další inicializační kód za voláním InitializeComponent().
        nahled()
    End Sub

    Private Sub nahled()
        Dim vNahled As String
        ' Each preview is the prefix followed by the number formatted by FormatLong with the
        ' nm_PocetMist digit count, shown for the start and the end of the range.
        vNahled = Me.TxtPrefix.Text & Core.Utils.UtilsNumeric.FormatLong(Me.nmCisloOd.Value, Me.nm_PocetMist.Value)
        Me.LblNahled.Text = vNahled
        vNahled = Me.TxtPrefix.Text & Core.Utils.UtilsNumeric.FormatLong(Me.nmCisloDo.Value, Me.nm_PocetMist.Value)
        Me.LblNahledPosledni.Text = vNahled
    End Sub

    Public Sub Generate()
        Dim vCyklus, vProgress, vCiselnak As Integer
        Dim vNewCislo As String
        ' The range is inclusive, so from 5 to 9 gives 5 steps; this count is the progress total.
        vCyklus = Me.nmCisloDo.Value - Me.nmCisloOd.Value + 1
        vProgress = 0
        For vCiselnak = Me.nmCisloOd.Value To Me.nmCisloDo.Value
            vNewCislo = Me.TxtPrefix.Text & Core.Utils.UtilsNumeric.FormatLong(vCiselnak, Me.nm_PocetMist.Value)
            ' Only numbers missing from SKLAD_Produkty are added; others are skipped silently.
            If TestExist(vNewCislo) = False Then
                Call Add(vNewCislo, Me.TxtPopis.Text)
            End If
            ' Progress is reported before it is incremented, so the values passed run from 0 to
            ' vCyklus-1.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(vCyklus, vProgress, "Generování skladových čísel")
            vProgress = vProgress + 1
            ' Lets the UI repaint and show progress during a long range.
            Application.DoEvents()
        Next vCiselnak

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    Private Function TestExist(ByVal Cislo As String) As Boolean
        Try
            Dim rs As New ADODB.Recordset
            ' The number is trimmed and apostrophes are doubled before it is placed inside the
            ' quoted SQL literal.
            rs.Open("SELECT * from SKLAD_Produkty where Kod_Zbozi = '" & Replace(Trim(Cislo), "'", "''") & "' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                'Je v seznamu
                TestExist = True
            Else
                TestExist = False
            End If
            rs.Close()
            rs = Nothing
        Catch
            ' Any error counts as "exists", so a failing lookup skips that number instead of
            ' adding it.
            TestExist = True
        End Try
    End Function

    Private Sub Add(ByVal Cislo As String, ByVal Popis As String)
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty_Volnacisla where ID=" & Core.NETCore.Database.NewID("SKLAD_Produkty_Volnacisla"), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.Fields("Cislo").Value = Cislo
        rs.Fields("Popis").Value = Popis
        ' Each row records the current user and the server date.
        rs.Fields("ID_Uzivatel").Value = Core.CurrentConnection.mdCurrent.User.ID
        rs.Fields("Datum").Value = Core.DateTime.ServerDateTime.ServerDate
        rs.Update()
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub TxtPrefix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrefix.ValueChanged
        Call nahled()
    End Sub

    Private Sub TxtSufix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call nahled()
    End Sub

    Private Sub nm_PocetMist_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_PocetMist.ValueChanged
        Call nahled()
    End Sub

    Private Sub nmCisloDo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloDo.ValueChanged
        ' Lowering the end below the start pulls the start down to match.
        If Me.nmCisloOd.Value > Me.nmCisloDo.Value Then Me.nmCisloOd.Value = Me.nmCisloDo.Value
        Call nahled()
    End Sub

    Private Sub nmCisloOd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloOd.ValueChanged
        ' Raising the start above the end pushes the end up to match.
        If Me.nmCisloDo.Value < Me.nmCisloOd.Value Then Me.nmCisloDo.Value = Me.nmCisloOd.Value
        Call nahled()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmNavrhar_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Storno sets Cancel, so closing that way writes nothing.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then Call generate()
    End Sub
End Class
