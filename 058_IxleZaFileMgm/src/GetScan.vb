' Scans pages from a WIA scanner chosen by the user and collects them into one A4 PDF built in
' memory. That PDF is then stored in the folder whose ID was passed to the constructor. Each Start
' click calls ScanPage for one page. The first page of a batch creates a new Document,
' MemoryStream and PdfWriter, and later pages are appended to that same document. Stop/Save closes
' the document, hands the stream to FileSystem.Insert and resets the page count so the next Start
' begins a new PDF. Every step sets iState and raises StateChange, whose handler enables or
' disables the controls.
Imports System.IO
Imports Ixleza
Imports Ixleza.Security
Imports Ixleza.Data
Imports System.Data.SqlClient

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class GetScan 
    Inherits Ixleza.Controls.IForm

    Enum drivertype
        Wia = 1
        Twain = 2
    End Enum

    ''' <summary>
    ''' Holds -1 until the constructor stores the target folder ID, which both the labels and
    ''' SaveToFile use.
    ''' </summary>
    Dim iIDFolder As Integer = -1
    Private WithEvents FileSystem As New Core.IO.Files.File

    ''' <summary>
    ''' The normal flow is Nic, then SkenovaniZahajeno and SkenovaniDokonceno repeated once per
    ''' page, then UkladaniSouboru and SouborUlozen, and finally back to Nic.
    ''' </summary>
    Private Enum CurrentState
        Nic = -1
        SkenovaniZahajeno = 1
        SkenovaniDokonceno = 2
        UkladaniSouboru = 3
        SouborUlozen = 4
    End Enum

    Dim iState As CurrentState = CurrentState.Nic

    ''' <summary>
    ''' When this is zero, the next ScanPage call starts a new PDF document. It is reset to zero
    ''' only after a save.
    ''' </summary>
    Dim iScannedPages As Integer = 0
    Private Event StateChange(ByVal IDState As CurrentState)

    Public Sub New(ByVal IDFolder As Integer)

        ' Tento ív je vyÅ¾adován návrháÅ™em.
       InitializeComponent()

        iIDFolder = IDFolder
        LblText.Text = "Skenované soubory budou uloženy do složky : " & Core.IO.Folders.UI.FolderName(iIDFolder) & ". Soubor bude vytvořen vždy po naskenování první stránky a uložen ihned po ukončení skenování tlačítkem stop."
        LblSlozka.Text = Core.IO.Folders.UI.GetFolderFullPath(iIDFolder)
        GenerateNewFileName()
        Init()
        Me.Text = "Skenování do souboru (složka:" & LblSlozka.Text & ")"
        ' Raised last, after Init has filled the combos, so the handler sets the starting
        ' enablement of every control.
        RaiseEvent StateChange(CurrentState.Nic)
    End Sub

    Private Sub Nacist()

    End Sub

    ''' <summary>
    ''' Naplni volby skenovani: skenery WIA (polozka 0 = zadny vybrany), rozliseni a barvy.
    ''' </summary>
    Private Sub Init()
        ' The placeholder sits at index 0, and BtnStart_Click refuses to scan while it is
        ' selected.
        CboScanner.Items.Add("", "(vyberte skener)")
        For Each di As WIA.DeviceInfo In New WIA.DeviceManager().DeviceInfos
            CboScanner.Items.Add(di.DeviceID, di.Name)
        Next
        CboScanner.SelectedIndex = 0
        ' The integer DataValue of each item is passed to ScanImageviaWIA as the resolution.
        For Each dpi As Integer In New Integer() {150, 200, 300}
            CboRozliseni.Items.Add(dpi, dpi & " dpi")
        Next
        CboRozliseni.SelectedIndex = 0
        CboBarvy.Items.Add(WiaScan.colormode.ScanRGB, "Barevně")
        CboBarvy.Items.Add(WiaScan.colormode.ScanGray, "Odstíny šedi")
        CboBarvy.Items.Add(WiaScan.colormode.ScanBW, "Černobíle")
        CboBarvy.SelectedIndex = 0
    End Sub

    Private document As New Document
    Private writer As PdfWriter = Nothing
    Private twain As Priore.Controls.Twain

    ''' <summary>
    ''' Receives the PDF bytes that writer produces and is later passed to FileSystem.Insert.
    ''' </summary>
    Private nms As MemoryStream

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        ' With no scanner chosen, a message is shown and the state stays unchanged.
        If (CboScanner.SelectedIndex = 0) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(127), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        iState = CurrentState.SkenovaniZahajeno
        RaiseEvent StateChange(CurrentState.SkenovaniZahajeno)

        If (ScanPage()) Then
            iState = CurrentState.SkenovaniDokonceno
            RaiseEvent StateChange(CurrentState.SkenovaniDokonceno)
            iScannedPages += 1
            LblStranky.Text = iScannedPages

        Else 'Možná jsme stisli cancel ve skeneru :

            ' A failed scan after earlier successful pages returns to SkenovaniDokonceno, so the
            ' pages already scanned can still be saved. With no pages yet it returns to Nic, and
            ' the next Start creates a new document because the counter is still zero.
            If iScannedPages > 0 Then

                iState = CurrentState.SkenovaniDokonceno
                RaiseEvent StateChange(CurrentState.SkenovaniDokonceno)
                LblStranky.Text = iScannedPages
            Else
                iState = CurrentState.Nic
                RaiseEvent StateChange(CurrentState.Nic)
                LblStranky.Text = iScannedPages
            End If
        End If


    End Sub

    Private Sub BtnStopSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStopSave.Click
        ' The steps are saving, then the saved state, then a new file name, then Nic. Each state
        ' is raised so the controls stay locked while Insert runs.
        iState = CurrentState.UkladaniSouboru
        RaiseEvent StateChange(CurrentState.UkladaniSouboru)
        SaveToFile()
        iState = CurrentState.SouborUlozen
        RaiseEvent StateChange(CurrentState.SouborUlozen)
        GenerateNewFileName()
        iState = CurrentState.Nic
        RaiseEvent StateChange(CurrentState.Nic)
        ' Resetting the counter makes the next ScanPage open a new document instead of appending
        ' to the one just saved.
        iScannedPages = 0
        LblStranky.Text = iScannedPages
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Closes any open document, writer and stream before the form closes.
        CancelScan()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub GetScan_StateChange(ByVal IDState As CurrentState) Handles Me.StateChange
        Select Case IDState
            Case CurrentState.Nic
                BtnStart.Enabled = True
                BtnStopSave.Enabled = False
                BtnClose.Enabled = True

                CboBarvy.Enabled = True
                CboRozliseni.Enabled = True
                CboScanner.Enabled = True

                LblStav.Text = "Připraveno ke skenování."
            Case CurrentState.SkenovaniZahajeno
                BtnStart.Enabled = False
                BtnStopSave.Enabled = False
                BtnClose.Enabled = False

                CboBarvy.Enabled = False
                CboRozliseni.Enabled = False
                CboScanner.Enabled = False

                LblStav.Text = "Probíhá skenování stránky."
            Case CurrentState.SkenovaniDokonceno
                BtnStart.Enabled = True
                BtnStopSave.Enabled = True
                BtnClose.Enabled = True

                CboBarvy.Enabled = True
                CboRozliseni.Enabled = True
                ' The scanner combo stays locked between pages, so all pages of one PDF come from
                ' the same device, while resolution and colour can still change per page.
                CboScanner.Enabled = False

                LblStav.Text = "Skenování stránky dokončeno. Připraveno ke skenování."
            Case CurrentState.UkladaniSouboru
                BtnStart.Enabled = False
                BtnStopSave.Enabled = False
                BtnClose.Enabled = False

                CboBarvy.Enabled = False
                CboRozliseni.Enabled = False
                CboScanner.Enabled = False

                LblStav.Text = "Probíhá ukládání stránek do souboru."
            Case CurrentState.SouborUlozen
                ' All buttons are disabled here, but BtnStopSave_Click raises Nic right after this
                ' state.
                BtnStart.Enabled = False
                BtnStopSave.Enabled = False
                BtnClose.Enabled = False

                CboBarvy.Enabled = True
                CboRozliseni.Enabled = True
                CboScanner.Enabled = True

                LblStav.Text = "Ukládání stránek do souboru dokončeno."
        End Select
        ' Lets the new enablement and status text repaint before the blocking scan or save
        ' continues in the same click handler.
        Application.DoEvents()
    End Sub

    Private Sub GenerateNewFileName()
        TxtSoubor.Text = "Nový soubor " & Format(Now, "dd_MM_yyyy_HHmmss")
    End Sub

    Private Function ScanPage() As Boolean


        ' Runs only for the first page of a batch. The writer is attached to the document before
        ' Open, as iTextSharp requires.
        If iScannedPages = 0 Then
            Try
                Dim ms As New MemoryStream
                document = New Document()
                nms = New MemoryStream()
                Dim pageRect As iTextSharp.text.Rectangle = PageSize.A4

                ' step 2: creation of the writer
                writer = PdfWriter.GetInstance(document, nms)
                document.SetPageSize(pageRect)

                ' step 3: we open the document
                document.Open()
            Catch ex As Exception

            End Try


        End If
        Dim ret As WiaScan.WiaScancl.ScanImageRT
        ' Passes the selected device ID, the dpi value and the colour mode taken from the combos'
        ' DataValue.
        ret = WiaScan.WiaScancl.ScanImageviaWIA(CboScanner.SelectedItem.DataValue, CboRozliseni.SelectedItem.DataValue, CboBarvy.SelectedItem.DataValue)
        Dim bm As Drawing.Bitmap = ret.img
        ' The call counts as successful only when errstring is True. In that case the bitmap is
        ' compressed and added to the open document as a page.
        If ret.errstring = True Then
            Dim im As Drawing.Image = WiaScan.WiaScancl.ConvertAndCompressBitmap(bm, 75)

            ' A page that cannot be added to the PDF is reported and counts as a failed scan.
            Try
                WiaScan.WiaScancl.SaveToPDF(im, document)
            Catch ex As Exception
                Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.Exclamation, Nothing, "")
                Return False
            Finally
                ' Runs whether or not SaveToPDF succeeded, so both the compressed image and the
                ' original bitmap are released either way.
                If im IsNot Nothing Then im.Dispose()
                bm.Dispose()
            End Try
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub CancelScan()
        Try
            ' Exceptions are ignored, so closing works even when no scan was started and writer is
            ' still Nothing.
            document.Close()
            writer.Close()
            nms.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SaveToFile()
        ' Closing the document first completes the PDF in nms before Insert stores it with the
        ' name from TxtSoubor and a .pdf extension.
        document.Close()
        FileSystem.Insert(nms, TxtSoubor.Text, ".pdf", iIDFolder, False)

        writer.Close()
    End Sub

End Class
