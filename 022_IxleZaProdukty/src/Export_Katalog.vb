' Exports top-level catalog rows from SKLAD_Produkty to a delimited UTF-8 text file, filtered by
' the ID_Typ values chosen through four check boxes. SetTlacitka enables the export button only
' while a file path is entered and at least one box is checked, and every box or path change calls
' it again. On confirmation, Export gets a row count from GetRowsCount for the progress bar, then
' runs the joined query and writes one line per row. Both queries take their ID_Typ list from
' GetIDTypPodminka, so the count and the exported rows use the same filter.
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient


Public Class Export_Katalog
    Inherits Ixleza.Controls.IForm


    Public Sub New()
        InitializeComponent()

        ' Runs once after the controls exist, so the button's first state matches the designer's
        ' default path and check box values.
        SetTlacitka()
    End Sub


    Private Sub SetTlacitka()
        ' Trim makes a path of only spaces count as empty; for example "  " gives length 0 and
        ' keeps the button disabled.
        If Trim(txtFilePath.Text).Length = 0 Then
            BtnExport.Enabled = False
        Else
            ' One checked box is enough. These same boxes build the ID_Typ list, so an enabled
            ' button means that list is not empty.
            If chExportSluzby.Checked Or chkExportProdukty.Checked Or chkExportVyrobky.Checked Or chkExportPodporaProdeje.Checked Then
                BtnExport.Enabled = True
            Else
                BtnExport.Enabled = False
            End If
        End If
    End Sub

    Private Sub chkExportProdukty_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExportProdukty.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chExportSluzby_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chExportSluzby.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkExportVyrobky_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExportVyrobky.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkExportPodporaProdeje_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExportPodporaProdeje.CheckedChanged
        SetTlacitka()
    End Sub


    Private Sub txtFilePath_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtFilePath.EditorButtonClick
        Dim key As String = e.Button.Key

        Select Case key
            ' Only the editor button keyed SelectFile opens the dialog; other keys do nothing.
            Case "SelectFile"
                Dim fdSaveFiles As SaveFileDialog
                fdSaveFiles = New SaveFileDialog()
                fdSaveFiles.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
                ' Cancel leaves the current path unchanged.
                If fdSaveFiles.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    txtFilePath.Text = fdSaveFiles.FileName
                End If

        End Select
    End Sub

    Private Sub txtFilePath_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtFilePath.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub BtnExport_Click(sender As System.Object, e As System.EventArgs) Handles BtnExport.Click
        ' The export starts only on an explicit Yes; the prompt text goes through translation.
        If (Ixleza.Controls.UI.MsgboxTranslated("Spustit export ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes) Then
            Export()
        End If
    End Sub

    Private Sub Export()
        Dim fsFile As System.IO.StreamWriter = Nothing

        Dim command As New SqlCommand
        ' Uses the shared connection from NETCore.Database. The Finally block passes the reader
        ' and command to NETCore.Database.Close instead of disposing them here.
        command.Connection = NETCore.Database.Connection

        Dim reader As SqlDataReader = Nothing
        Try
            Try

                ' vypocet poctu zaznamu 
                Dim iRowsCount As Integer = GetRowsCount()

                ' Reads only rows with ID_Level=1 whose ID_Typ is in the selected list, the same
                ' filter as GetRowsCount. When Je_Sluzba is not 0, Nazev_2 becomes the name and
                ' the Nazev_2 column is empty. Otherwise the name comes from SKLAD_CIS_Nazvy and
                ' Nazev_2 is kept. ISNULL turns missing values and unmatched LEFT JOINs into empty
                ' strings.
                command.CommandText = "SELECT     ISNULL(SKLAD_Produkty.Kod_Zbozi,'') as KodZbozi, ISNULL(SKLAD_Produkty.TecDoc_Kod,'') as TecDocKod , ISNULL(SKLAD_Produkty.TecDoc_BrandName,'') as TecDocBrandName , ISNULL(SKLAD_Produkty.TecDoc_BrandID,'') as TecDocBrandID , CASE WHEN isnull(SKLAD_Produkty.Je_Sluzba,0)=0 THEN ISNULL(SKLAD_CIS_Nazvy.Nazev,'') ELSE ISNULL(SKLAD_Produkty.Nazev_2,'') END AS Nazev, " & _
                                      " CASE WHEN isnull(SKLAD_Produkty.Je_Sluzba,0)=0 THEN ISNULL(SKLAD_Produkty.Nazev_2,'') ELSE '' END as Nazev_2 ," & _
                                      " ISNULL(SKLAD_CIS_Sortimenty.Nazev,'') AS Sortiment, ISNULL(ProduktSkupiny.Nazev,'') AS ProduktSkupina," & _
                                      " ISNULL(ProduktPodskupiny.Nazev,'') AS ProduktPodskupina FROM (SELECT * FROM (SELECT * FROM SKLAD_Produkty with (nolock)" & _
                                      " WHERE ID_Level=1) DTBL WHERE ID_Typ IN (" & GetIDTypPodminka() & ")) SKLAD_Produkty LEFT JOIN (SELECT ID,Nazev,ID_Sortiment" & _
                                      " FROM  SKLAD_CIS_Nazvy with (nolock)) SKLAD_CIS_Nazvy ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID LEFT" & _
                                      " JOIN (SELECT ID,Nazev, ID_Skupina FROM SKLAD_CIS_Sortimenty with (nolock)) SKLAD_CIS_Sortimenty ON SKLAD_Produkty.ID_Sortiment" & _
                                      " = SKLAD_CIS_Sortimenty.ID LEFT JOIN (SELECT ID,Nazev, ID_Parent  FROM SKLAD_CIS_Produktoveskupiny" & _
                                      " with (nolock) WHERE ID_Level=2) ProduktPodskupiny ON SKLAD_Produkty.ID_Podskupina = ProduktPodskupiny.ID" & _
                                      " LEFT JOIN (SELECT ID,Nazev, ID_Parent FROM SKLAD_CIS_Produktoveskupiny with (nolock)" & _
                                      " WHERE ID_Level=1) ProduktSkupiny ON SKLAD_Produkty.ID_Skupina = ProduktSkupiny.ID "

                ' False overwrites any existing file. The file is opened before the query runs, so
                ' a bad path fails here and goes to the Catch.
                fsFile = New System.IO.StreamWriter(txtFilePath.Text, False, System.Text.Encoding.UTF8)

                Dim Delimiter As String = ";"

                ' Option value 1 selects a tab; any other value keeps the semicolon.
                If optDelimiter.CheckedItem.DataValue = 1 Then
                    Delimiter = Chr(9)
                End If

                ' Three header labels differ from the query aliases (Nazev2, Skupina, Podskupina).
                ' The value order in each data line must follow this header.
                fsFile.WriteLine("KodZbozi" & Delimiter & "TecDocKod" & Delimiter & "TecDocBrandName" & Delimiter & "TecDocBrandID" & Delimiter & "Nazev" & Delimiter & "Nazev2" & Delimiter & "Sortiment" & Delimiter & "Skupina" & Delimiter & "Podskupina")

                ' Nastaveni progressbaru 
                MainForm.GetNew.RaiseProgress(iRowsCount, 1, "Export katalogu")

                reader = command.ExecuteReader

                Dim position As Integer = 0

                While reader.Read
                    position = position + 1
                    ' Progress is reported every 100 rows (100, 200, 300…) to limit UI updates.
                    ' Rows after the last multiple are covered only by the closing progress call.
                    If position Mod 100 = 0 Then
                        MainForm.GetNew.RaiseProgress(iRowsCount, position, "Export katalogu")
                    End If


                    ' Each field is trimmed and stripped of both ';' and tab, whichever delimiter
                    ' is chosen, so a value can't split into extra columns. The & "" turns DBNull
                    ' into an empty string before CStr. For example " AB;12 " becomes "AB12".
                    fsFile.WriteLine(Replace(Replace(Trim(CStr(reader.Item("KodZbozi") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("TecDocKod") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("TecDocBrandName") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("TecDocBrandID") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("Nazev") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("Nazev_2") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("Sortiment") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("ProduktSkupina") & "")), ";", ""), Chr(9), "") & Delimiter & Replace(Replace(Trim(CStr(reader.Item("ProduktPodskupina") & "")), ";", ""), Chr(9), ""))

                End While


                ' Ukonceni progressbaru
                MainForm.GetNew.RaiseProgress()

                ' Konec Exportu
                Ixleza.Controls.UI.MsgboxTranslated("Export dokončen.", MsgBoxStyle.OkOnly, Nothing, "")

            Catch ex As Exception

                ' Ukonceni progressbaru
                MainForm.GetNew.RaiseProgress()

                ' The progress bar is closed first so a failed export does not leave it showing.
                ' No completion message appears on this path.
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

        Finally
            ' Runs after both success and failure. Closing the writer here flushes and releases a
            ' partly written file even after an error.
            NETCore.Database.Close(reader, command)
            If Not fsFile Is Nothing Then
                fsFile.Close()
                fsFile.Dispose()
            End If
            fsFile = Nothing

        End Try

    End Sub

    Private Function GetRowsCount() As Integer
        Dim command As New SqlCommand
        command.Connection = NETCore.Database.Connection

        Try
            ' Uses the same ID_Level and ID_Typ filter as the export query, so the progress
            ' maximum matches the number of rows read.
            command.CommandText = "select COUNT(ID) as Pocet FROM SKLAD_Produkty WITH(NOLOCK) WHERE ID_Level = 1 AND ID_Typ IN (" & GetIDTypPodminka() & ") "

            ' ToString & "" and Val turn the scalar into a number; Val gives 0 for text that does
            ' not start with digits.
            Return CInt(Val(command.ExecuteScalar.ToString & ""))

        Catch ex As Exception
            ' Any failure returns -1 instead of throwing, so Export still runs and only its
            ' progress maximum is affected.
            Return -1

        Finally
            NETCore.Database.Close(command)

        End Try

    End Function

    ''' <summary>
    ''' Builds the ID_Typ list for both queries. The products box adds 1, the services box 2, the
    ''' sales-support box 3 and the manufactured-items box 4; with the first two this gives "1,2".
    ''' </summary>
    Private Function GetIDTypPodminka() As String
        Dim RetString As String = ""

        If chkExportProdukty.Checked Then
            RetString = RetString & 1 & ","
        End If

        If chExportSluzby.Checked Then
            RetString = RetString & 2 & ","
        End If

        If chkExportPodporaProdeje.Checked Then
            RetString = RetString & 3 & ","
        End If

        If chkExportVyrobky.Checked Then
            RetString = RetString & 4 & ","
        End If

        ' Mid is 1-based, so this tests the last character and drops the trailing comma; for
        ' example "2,4," becomes "2,4".
        If Mid(RetString, RetString.Length, 1) = "," Then
            Return Mid(RetString, 1, RetString.Length - 1)
        Else
            Return RetString

        End If

    End Function

    Private Sub chkSemiColumnDelimiter_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkTabDelimiter_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub
End Class
