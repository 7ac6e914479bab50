' Exports product images from the database into a chosen folder, together with a
' semicolon-separated list file named _ImageList.csv that records code, brand, file name, sort
' index and optionally the extension. The export covers either every image row or only the image
' IDs handed to the second constructor. Start runs Export on the UI thread, which calls
' Application.DoEvents after each image so that a Stop click can set the shared Canceled flag,
' which the loop checks before moving to the next image. The buttons and the folder box are
' disabled for the run and re-enabled in Finally.
Imports Core, Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.Images
Imports System.IO
Imports IxleZa.Cross, IxleZa.Cross.Forms
Imports System.Drawing

Public Class Export_Obrazky
    ''' <summary>
    ''' Holds the image IDs passed to the second constructor; with the first constructor it stays
    ''' empty.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Reset at the start of Export, set by Stop, and read once per image inside the export loops.
    ''' </summary>
    Private Canceled As Boolean = False

    Public Sub New(ByVal Total As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        lblAllCount.Text = Total
        lblSelectedCount.Text = 0

        ' iIDs is still the new empty list here, so this constructor always disables optSelected.
        If iIDs.Count = 0 Then
            optSelected.Enabled = False
        Else
            optSelected.Enabled = True
        End If
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal Total As Integer, ByVal IDs As List(Of Integer))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDs = IDs
        lblAllCount.Text = Total
        lblSelectedCount.Text = IDs.Count
        If iIDs.Count = 0 Then
            optSelected.Enabled = False
        Else
            optSelected.Enabled = True
        End If
    End Sub


    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fb As New FolderBrowserDialog
        ' Opens the dialog at the folder already typed, if any.
        fb.SelectedPath = txtDir.Text
        If fb.ShowDialog = DialogResult.OK Then
            txtDir.Text = fb.SelectedPath & "\"
        End If
    End Sub

    Private Sub Export()
        ' Always True; it serves only as the second Case value, so that branch matches when
        ' chkExportPripony is checked.
        Dim XML As Boolean = True
        Canceled = False
        BtnStop.Enabled = True
        btnStart.Enabled = False
        btnBrowse.Enabled = False
        txtDir.Enabled = False
        Dim cmd As New SqlClient.SqlCommand
        With cmd
            Dim rs As SqlClient.SqlDataReader = Nothing
            .Connection = NETCore.Database.Connection
            Try
                ' Writers on this file are opened in append mode, so running the export again into
                ' the same folder adds another header and more rows to the existing list.
                Dim File As String = txtDir.Text & "\" & "_ImageList.csv"
                Dim r As Integer = 0
                If optAll.Checked = True Then
                    .CommandText = "SELECT count(ID) FROM SKLAD_Produkty_Obrazky with (nolock) "
                    ' Appending "" before Val turns a null or empty result into 0, so the progress
                    ' maximum is never taken from a null value.
                    Dim c As Integer = Val(.ExecuteScalar & "")
                    r = 0
                    UltraProgressBar1.Maximum = c
                    ' The LEFT JOIN keeps images without a product row; their code and brand come
                    ' out empty through the & "" conversions below.
                    .CommandText = "SELECT SKLAD_Produkty_Obrazky.ID, SKLAD_Produkty.Kod_Zbozi, SKLAD_Produkty.TecDoc_BrandName as Vyrobce, ISNULL(SKLAD_Produkty_Obrazky.SortIndex,0) as SortIndex FROM SKLAD_Produkty_Obrazky with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Produkty_Obrazky.ID_Produkt "
                    rs = .ExecuteReader
                    Dim s As StreamWriter = New StreamWriter(File, True)
                    ' The FileExtension header column matches the extra field that the IIf adds to
                    ' each row when the same box is checked.
                    Select Case chkExportPripony.Checked
                        Case False
                            s.WriteLine("Code;Brand;File;SortIndex")
                        Case XML
                            s.WriteLine("Code;Brand;File;SortIndex;FileExtension")
                    End Select
                    s.Close()
                    s.Dispose()
                    Do While rs.Read
                        r = r + 1
                        lblInfo.Text = "Export obrázku " & r & " z " & c & "... "
                        UltraProgressBar1.Value = r
                        ' Lets the label and progress bar repaint and lets the Stop click run
                        ' during the loop.
                        Application.DoEvents()
                        Try
                            Dim Image As BinaryImagesProducts.ImageInfo = BinaryImagesProducts.Image(rs("ID"))
                            If chkOnlyXML.Checked = False Then
                                ' When a file with that name already exists, the image is renamed
                                ' to a new GUID, and the list row uses the changed Nazev so it
                                ' names the file actually saved. With chkOnlyXML checked, no file
                                ' is written and the original name is listed.
                                If System.IO.File.Exists(txtDir.Text & "\" & Image.Nazev & "." & Image.Pripona) Then
                                    Image.Nazev = Guid.NewGuid.ToString
                                End If
                                Image.Image.Save(txtDir.Text & "\" & Image.Nazev & "." & Image.Pripona)
                            End If
                            s = New StreamWriter(File, True, System.Text.Encoding.UTF8)
                            s.WriteLine(Trim(rs("Kod_Zbozi") & "") & ";" & Trim(rs("Vyrobce") & "") & ";" & Image.Nazev & ";" & Image.SortIndex & IIf(chkExportPripony.Checked, ";" & Image.Pripona, ""))
                            s.Close()
                            s.Dispose()
                        Catch ex As Exception
                            ' A failure on one image is reported, no list row is written for it
                            ' because the save comes first, and the loop goes on.
                            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.JOB_Administration)
                        End Try
                        ' Exit Sub still runs the outer Finally, so the reader closes and the
                        ' controls are re-enabled, but the completion message is skipped.
                        If Canceled Then Exit Sub
                    Loop
                    rs.Close()
                ElseIf optSelected.Checked = True Then
                    ' Progress here counts the IDs given, not rows found in the database.
                    Dim c As Integer = iIDs.Count
                    r = 0
                    UltraProgressBar1.Maximum = c
                    Dim s As StreamWriter = New StreamWriter(File, True)
                    Select Case chkExportPripony.Checked
                        Case False
                            s.WriteLine("Code;Brand;File;SortIndex")
                        Case XML
                            s.WriteLine("Code;Brand;File;SortIndex;FileExtension")
                    End Select
                    s.Close()
                    s.Dispose()
                    For Each id As Integer In iIDs
                        r = r + 1
                        Try
                            lblInfo.Text = "Export obrázku " & r & " z " & c & "... "
                            UltraProgressBar1.Value = r
                            Application.DoEvents()
                            ' The same command is reused for every ID, so its parameters are
                            ' cleared before @ID is added again.
                            .CommandText = "SELECT SKLAD_Produkty_Obrazky.ID, SKLAD_Produkty.Kod_Zbozi, SKLAD_Produkty.TecDoc_BrandName as Vyrobce FROM SKLAD_Produkty_Obrazky with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Produkty_Obrazky.ID_Produkt  WHERE SKLAD_Produkty_Obrazky.ID=@ID"
                            .Parameters.Clear()
                            .Parameters.AddWithValue("@ID", id)
                            ' Closes the previous reader first so that only one reader is open on
                            ' the connection when ExecuteReader runs.
                            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
                            rs = .ExecuteReader
                            ' An ID with no matching row writes nothing but still moves the
                            ' progress bar on.
                            If rs.Read Then
                                Dim Image As BinaryImagesProducts.ImageInfo = BinaryImagesProducts.Image(rs("ID"))
                                If chkOnlyXML.Checked = False Then
                                    If System.IO.File.Exists(txtDir.Text & "\" & Image.Nazev & "." & Image.Pripona) Then
                                        Image.Nazev = Guid.NewGuid.ToString
                                    End If
                                    Image.Image.Save(txtDir.Text & "\" & Image.Nazev & "." & Image.Pripona)
                                End If
                                s = New StreamWriter(File, True)
                                s.WriteLine(Trim(rs("Kod_Zbozi") & "") & ";" & Trim(rs("Vyrobce") & "") & ";" & Image.Nazev & ";" & Image.SortIndex & IIf(chkExportPripony.Checked, ";" & Image.Pripona, ""))
                                s.Close()
                                s.Dispose()
                            End If
                            rs.Close()
                        Catch ex As Exception
                            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.JOB_Administration)
                        End Try
                        If Canceled Then Exit Sub
                    Next
                End If
                lblInfo.Text = "Hotovo."
                ' Forces the bar to full regardless of how many rows were processed.
                UltraProgressBar1.Maximum = 100
                UltraProgressBar1.Value = 100
                Application.DoEvents()
                MsgBox("Hotovo.", MsgBoxStyle.Information)
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Finally
                ' Runs on success, on error and on cancel, closing the reader and command and
                ' giving control back to the user.
                NETCore.Database.Close(rs, cmd)
                BtnStop.Enabled = False
                btnStart.Enabled = True
                btnBrowse.Enabled = True
                txtDir.Enabled = True
            End Try
        End With
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Export()
    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        ' Takes effect only at the next check, after the current image has been processed.
        Me.Canceled = True
    End Sub
End Class
