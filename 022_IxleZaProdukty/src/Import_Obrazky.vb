' Imports product pictures from a folder into the database, one data-source row at a time. The
' user maps source columns to the five combo boxes that PopulateColumns fills. For every row,
' StartTHR reads those columns, resolves the product ID with Skupina.GetID, builds candidate file
' names from the two search checkboxes and stores each file that exists. The run happens on the
' calling thread. The Started and Stopped flags, together with the DoEvents call in SetProgress,
' let the Stop button end it between rows. SetTlacitka keeps the option inputs enabled to match
' the checkboxes.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Ixleza.Controls
Imports Core.Images

Public Class Import_Obrazky

    ''' <summary>
    ''' Offers every source column in each of the five mapping combos and leaves each one on the
    ''' first column; StartTHR later uses each combo's chosen column name to index every data row.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cboKod.Items.Clear()
        cboVyrobce.Items.Clear()
        cboImage.Items.Clear()
        cboSortIndex.Items.Clear()
        cboPriponaSouboru.Items.Clear()
        For Each obj As Object In Cols
            Dim s As String = CType(obj, String)
            cboKod.Items.Add(s, s)
            cboKod.SelectedIndex = 0
            cboVyrobce.Items.Add(s, s)
            cboVyrobce.SelectedIndex = 0
            cboImage.Items.Add(s, s)
            cboImage.SelectedIndex = 0
            cboSortIndex.Items.Add(s, s)
            cboSortIndex.SelectedIndex = 0
            cboPriponaSouboru.Items.Add(s, s)
            cboPriponaSouboru.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Started blocks a second run while one is in progress; Stopped is only a request, checked at
    ''' the top of each row, so the current row always finishes before the run ends.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    ''' <summary>
    ''' Runs the whole import synchronously; it returns only once StartTHR has processed every row,
    ''' been stopped or failed.
    ''' </summary>
    Private Sub Start()
        Stopped = False
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()
        Try
            Dim ProductName As String = ""
            Dim KatCislo As String = ""
            Dim ImageName As String = ""
            Dim SortIndex As Integer = 0
            Dim Pripona As String = ""
            Dim i As Integer = 0
            Dim e As Integer = 0
            Dim c As Integer = 0

            ' Reopening makes each run start from the first row again; the Finally block closes
            ' the source however the loop ends.
            CtlDataSource1.Reopen()
            While (CtlDataSource1.Data.Read)
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    GoTo EndProcess
                End If

                ' Appending an empty string turns a null field into empty text before trimming.
                ProductName = Trim(CtlDataSource1.Data.Item(cboKod.SelectedItem.DisplayText) & "")
                KatCislo = Trim(CtlDataSource1.Data.Item(cboVyrobce.SelectedItem.DisplayText) & "")
                ImageName = Trim(CtlDataSource1.Data.Item(cboImage.SelectedItem.DisplayText) & "")
                ' Val takes the leading number of the text, so an empty field gives 0 and '12abc'
                ' gives 12.
                SortIndex = CInt(Val(CtlDataSource1.Data.Item(cboSortIndex.SelectedItem.DisplayText) & ""))
                Pripona = Trim(CtlDataSource1.Data.Item(cboPriponaSouboru.SelectedItem.DisplayText) & "")

                Dim IDProduct As Integer
                ' A result of zero or less counts as not found and skips all file lookups for this
                ' row.
                IDProduct = Skupina.GetID(ProductName, KatCislo)

                If IDProduct > 0 Then
                    ' Only one of the four checkbox combinations below applies to a row; the
                    ' checkboxes are read again for every row, so toggling one during a run
                    ' affects the remaining rows.
                    If chkSearchAlternativesNames.Checked = True And chkSearchAlternativesFileExtensions.Checked = True Then
                        If txtAlternatives.Text.Length > 0 Or txtExtensions.Text.Length > 0 Then
                            Dim altnames() As String
                            Dim extensions() As String
                            ' The leading ' ;' puts a one-space entry first, which trims to empty
                            ' so the plain base name is tried too; for 'a;b' the suffixes tried
                            ' are '', 'a' and 'b'. RemoveEmptyEntries drops parts that are truly
                            ' empty but keeps that space entry.
                            altnames = (" ;" & txtAlternatives.Text).Split(New Char() {";"c}, System.StringSplitOptions.RemoveEmptyEntries)
                            extensions = Split(txtExtensions.Text, ";")

                            For Each altname As String In altnames
                                For Each DefaultExtension As String In extensions
                                    altname = Trim(altname)
                                    DefaultExtension = Trim(DefaultExtension)
                                    ' txtDir is concatenated directly, so it must end with a path
                                    ' separator, as btnBrowse ensures. With ImageName 'X',
                                    ' extension 'jpg' and suffix 'a' this tries 'Xa.jpg' and then
                                    ' 'X a.jpg'; the empty first suffix gives 'X.jpg' and 'X
                                    ' .jpg'.
                                    Dim path As String = txtDir.Text & ImageName & altname & "." & DefaultExtension
                                    Dim Name As String = ImageName & altname & "." & DefaultExtension

                                    If System.IO.File.Exists(path) Then
                                        'Save image to database
                                        Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                                        ' i counts stored files across all rows, so one product
                                        ' with several matching files adds several.
                                        i = i + 1
                                        lblInfo.Text = "Saved images: " & i
                                    End If

                                    path = txtDir.Text & ImageName & " " & altname & "." & DefaultExtension
                                    Name = ImageName & " " & altname & "." & DefaultExtension

                                    If System.IO.File.Exists(path) Then
                                        'Save image to database
                                        Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                                        i = i + 1
                                        lblInfo.Text = "Saved images: " & i
                                    End If
                                Next
                            Next
                        End If
                    End If

                    ' Alternative names with the row's own extension column, using the same two
                    ' spellings as above: suffix joined directly, then after a space.
                    If chkSearchAlternativesNames.Checked = True And chkSearchAlternativesFileExtensions.Checked = False Then
                        If txtAlternatives.Text.Length > 0 Then
                            Dim altnames() As String
                            altnames = (" ;" & txtAlternatives.Text).Split(New Char() {";"c}, System.StringSplitOptions.RemoveEmptyEntries)

                            For Each altname As String In altnames

                                altname = Trim(altname)
                                Dim path As String = txtDir.Text & ImageName & altname & "." & Pripona
                                Dim Name As String = ImageName & altname & "." & Pripona

                                If System.IO.File.Exists(path) Then
                                    'Save image to database
                                    Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                                    i = i + 1
                                    lblInfo.Text = "Saved images: " & i
                                End If

                                path = txtDir.Text & ImageName & " " & altname & "." & Pripona
                                Name = ImageName & " " & altname & "." & Pripona

                                If System.IO.File.Exists(path) Then
                                    'Save image to database
                                    Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                                    i = i + 1
                                    lblInfo.Text = "Saved images: " & i
                                End If

                            Next
                        End If
                    End If

                    ' Only the base name is tried, once with each listed extension.
                    If chkSearchAlternativesNames.Checked = False And chkSearchAlternativesFileExtensions.Checked = True Then
                        If txtExtensions.Text.Length > 0 Then
                            Dim extensions() As String
                            extensions = Split(txtExtensions.Text, ";")

                            For Each DefaultExtension As String In extensions
                                DefaultExtension = Trim(DefaultExtension)
                                Dim path As String = txtDir.Text & ImageName & "." & DefaultExtension
                                Dim Name As String = ImageName & "." & DefaultExtension

                                If System.IO.File.Exists(path) Then
                                    'Save image to database
                                    Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                                    i = i + 1
                                    lblInfo.Text = "Saved images: " & i
                                End If
                            Next
                        End If
                    End If


                    ' Neither option: only the single file named by the base name and the row's
                    ' extension column.
                    If chkSearchAlternativesNames.Checked = False And chkSearchAlternativesFileExtensions.Checked = False Then
                        Dim path As String = txtDir.Text & ImageName & "." & Pripona
                        Dim Name As String = ImageName & "." & Pripona

                        If System.IO.File.Exists(path) Then
                            'Save image to database
                            Core.Images.BinaryImagesProducts.Insert(path, IDProduct, Name, "---", SortIndex)
                            i = i + 1
                            lblInfo.Text = "Saved images: " & i
                        End If
                    End If

                Else
                    ' e counts rows whose product could not be resolved; nothing is stored for
                    ' them.
                    e = e + 1
                    lblNenalezeno.Text = "Not found products: " & e
                End If
                ' The value passed is the number of rows done, counting this one. For 10 rows
                ' the bar reaches 10 of 10.
                c = c + 1
                ' SetProgress pumps pending window messages, which is what lets a Stop click set
                ' Stopped before the next row is read.
                SetProgress(CtlDataSource1.DataRowsCount, c, "Probíhá nastavení položky " & c & " z " & CtlDataSource1.DataRowsCount & "...")
            End While

' Reached both on a stop request and when the reader runs out of rows; the flags are cleared so
' the Start button can launch a new run.
EndProcess:
            Started = False
            Stopped = False
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            ' On any error the remaining rows are skipped, the flags are cleared so another run
            ' can start, and then the error is reported.
            Started = False
            Stopped = False
            SetTlacitka()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs after a normal end, after a stop through GoTo and after an error.
            CtlDataSource1.Close()
        End Try
    End Sub


    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        ' Shows the bar and takes its range from the row count; DoEvents lets the form repaint and
        ' handle clicks during the synchronous run.
        UltraProgressBar1.Visible = True
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' The guard matters because DoEvents during a run can deliver another Start click, which
        ' would otherwise begin a nested run over the same data source.
        If Started = False Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        ' Only sets a request; StartTHR acts on it at the next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' With the extension list active, StartTHR ignores the row's extension column, so its combo is
    ''' disabled; the alternative-name box is enabled only when that search is on.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkSearchAlternativesNames.Checked = True Then
            txtAlternatives.Enabled = True
        Else
            txtAlternatives.Enabled = False
        End If

        If chkSearchAlternativesFileExtensions.Checked = True Then
            txtExtensions.Enabled = True
            cboPriponaSouboru.Enabled = False
        Else
            txtExtensions.Enabled = False
            cboPriponaSouboru.Enabled = True
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fw As New FolderBrowserDialog
        fw.SelectedPath = txtDir.Text
        If fw.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A trailing backslash is added because StartTHR appends file names to this text
            ' directly.
            txtDir.Text = fw.SelectedPath & "\"
        End If
    End Sub

    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Vložte libovolný inicializační kód po volání InitializeComponent().
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Brings the enabled state in line with the checkboxes' initial values.
        SetTlacitka()
    End Sub

    Private Sub chkSearchAlternativesNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSearchAlternativesNames.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSearchAlternativesFileExtensions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSearchAlternativesFileExtensions.CheckedChanged
        SetTlacitka()
    End Sub
End Class
