''' <summary>
''' Shows details of one selected file or folder: a 48-pixel icon and a set of labels, with Open and
''' Properties buttons. Nacist is the only entry point. It stores the item's id and type, fills the
''' labels from the file, folder or user lookups, and then always calls SetTlacitka. The stored id
''' and type are shared with the two click handlers. The Open button passes the choice back to the
''' parent through the OpenFile or OpenFolder event, and the Properties button opens the file
''' property dialog.
''' </summary>
Public Class PreviewPane
    ''' <summary>
    ''' Type and id of the item on display, written by Nacist and read by the click handlers and
    ''' SetTlacitka; id -1 with FILES is the empty state.
    ''' </summary>
    Private iIDTyp As Core.IO.Files.Enums.ObjectTypes = Core.IO.Files.Enums.ObjectTypes.FILES
    Private iIDFile As Integer = -1
    ''' <summary>
    ''' Starts the pane empty, with the icon and labels cleared and both buttons disabled.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Nacist(-1, Core.IO.Files.Enums.ObjectTypes.FILES)
    End Sub
    ''' <summary>
    ''' The id and type are stored before any early return, so the buttons always match the latest
    ''' call. An id of -1 for a file or link clears the pane, a folder takes its own branch, and
    ''' anything else is read as a file record.
    ''' </summary>
    Public Sub Nacist(ByVal IDFile As Integer, ByVal Typ As Core.IO.Files.Enums.ObjectTypes)
        iIDFile = IDFile
        iIDTyp = Typ
        If Typ = Core.IO.Files.Enums.ObjectTypes.FILES And IDFile = -1 Then
            ImageIcon.Image = Nothing
            Me.Label4.Text = ""
            Me.LblTyp.Text = ""
            Me.LblVlozeno.Text = ""
            Me.LblVlastnik.Text = ""
            Me.LblSifrovani.Text = ""
            Me.LblVelikost.Text = ""
            Me.LblSlozka.Text = ""
            Me.LblZalohy.Text = ""
            Call SetTlacitka()
            Return
        End If
        If Typ = Core.IO.Files.Enums.ObjectTypes.LINKS And IDFile = -1 Then
            ImageIcon.Image = Nothing
            Me.Label4.Text = ""
            Me.LblTyp.Text = ""
            Me.LblVlozeno.Text = ""
            Me.LblVlastnik.Text = ""
            Me.LblSifrovani.Text = ""
            Me.LblVelikost.Text = ""
            Me.LblSlozka.Text = ""
            Me.LblZalohy.Text = ""
            Call SetTlacitka()
            Return
        End If
        ' Folder ids -1 to -4 get fixed icons; for example, -3 shows the recycled icon, and any
        ' other id shows the open-folder icon. The first three labels are reused for the folder
        ' name, subfolder count and file count.
        If Typ = Core.IO.Files.Enums.ObjectTypes.FOLDERS Then
            Select Case IDFile
                Case -1 : ImageIcon.Image = My.Resources.Folder_with_file_48
                Case -2 : ImageIcon.Image = My.Resources.User_green_48
                Case -3 : ImageIcon.Image = My.Resources.Recycled_48
                Case -4 : ImageIcon.Image = My.Resources.Folder_with_file_48
                Case Else : ImageIcon.Image = My.Resources.Folder_open_48
            End Select
            Me.Label4.Text = "Složka souborů : " & Core.IO.Folders.UI.FolderName(IDFile)
            Me.LblTyp.Text = "Podložky : " & Core.IO.Folders.Folder.SubfoldersCount(IDFile)
            Me.LblVlozeno.Text = "Soubory : " & Core.IO.Folders.Folder.FilesCount(IDFile)
            Me.LblVlastnik.Text = ""
            Me.LblSifrovani.Text = ""
            Me.LblVelikost.Text = ""
            Me.LblSlozka.Text = ""
            Me.LblZalohy.Text = ""

            Call SetTlacitka()
            Return
        End If


        ' Reached by every non-folder item whose id is not -1, links included, which are then
        ' looked up as file records.
        Dim sPI As New Core.IO.Files.File.sFileInfo(IDFile)
        Dim sFT As Core.IO.Files.FileTypeInfo.FileType
        sFT = New Core.IO.Files.FileTypeInfo.FileType(sPI.F_Pripona)

        ' If the type has no 48x48 icon or the conversion throws, the picture is cleared instead
        ' of passing the error to the caller.
        Try
            ImageIcon.Image = sFT.Ikona_48_48.ToBitmap
        Catch ex As Exception
            ImageIcon.Image = Nothing
        End Try
        Me.Label4.Text = sPI.F_Nazev
        Me.LblTyp.Text = "Popis : " & sFT.Popis
        Me.LblVlozeno.Text = "Vloženo : " & sPI.Datum_Insert

        Me.LblVlastnik.Text = "Vlastník : " & Core.NETCore.Users.User.JmenoUzivatele(sPI.IDUzivatel, "")
        ' Each of the four listed algorithms is labelled with a fixed 128-bit size.
        If sPI.Encrypted Then

            Select Case sPI.Encrypted_Alg
                Case Core.IO.Files.Enums.CryptoAlgorithm.AES
                    Me.LblSifrovani.Text = "Šifrování : ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.AES.ToString & " 128 bit)"
                Case Core.IO.Files.Enums.CryptoAlgorithm.Sapphire
                    Me.LblSifrovani.Text = "Šifrování : ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.Sapphire.ToString & " 128 bit)"
                Case Core.IO.Files.Enums.CryptoAlgorithm.Serpent
                    Me.LblSifrovani.Text = "Šifrování : ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.Serpent.ToString & " 128 bit)"
                Case Core.IO.Files.Enums.CryptoAlgorithm.Twofish
                    Me.LblSifrovani.Text = "Šifrování : ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.Twofish.ToString & " 128 bit)"
            End Select
        Else
            Me.LblSifrovani.Text = "Šifrování : NE"
        End If

        Me.LblVelikost.Text = "Velikost : " & Core.IO.Files.UI.FileSizeToString(sPI.F_Velikost)
        Me.LblSlozka.Text = "Složka : " & Core.IO.Folders.UI.FolderName(sPI.IDFolder)

        If sPI.Zalohovani Then
            ' A version count of zero is shown as unlimited backup; any other count is shown as a
            ' number, so 5 gives "počet:5".
            If sPI.Zalohovani_PocetVerzi = 0 Then
                Me.LblZalohy.Text = "Zálohovanání : ANO (bez omezení)"
            Else
                Me.LblZalohy.Text = "Zálohovanání : ANO (počet:" & sPI.Zalohovani_PocetVerzi & ")"
            End If
        Else
            Me.LblZalohy.Text = "Zálohovanání : NE"
        End If
        Call SetTlacitka()
    End Sub


    Public Event OpenFolder(ByVal ID As Integer)
    Public Event OpenFile(ByVal ID As Integer)


    ''' <summary>
    ''' Raises the event that matches the stored type, and the parent does the actual opening; other
    ''' types raise nothing.
    ''' </summary>
    Private Sub btnOtevrit_Click(sender As Object, e As EventArgs) Handles btnOtevrit.Click
        Select Case iIDTyp
            Case Core.IO.Files.Enums.ObjectTypes.FILES : RaiseEvent OpenFile(iIDFile)
            Case Core.IO.Files.Enums.ObjectTypes.FOLDERS : RaiseEvent OpenFolder(iIDFile)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the property dialog for the stored id; SetTlacitka enables this button only for files
    ''' with a positive id.
    ''' </summary>
    Private Sub btnVlastnosti_Click(sender As Object, e As EventArgs) Handles btnVlastnosti.Click
        Call Core.IO.Files.UI.ShowFileProperty(iIDFile, False)
    End Sub

    ''' <summary>
    ''' Both buttons are enabled only for a FILES item with an id above zero; folders, links and the
    ''' empty state leave them disabled.
    ''' </summary>
    Private Sub SetTlacitka()

        Select Case iIDTyp
            Case Core.IO.Files.Enums.ObjectTypes.FILES
                If iIDFile > 0 Then
                    btnOtevrit.Enabled = True
                    btnVlastnosti.Enabled = True
                Else
                    btnOtevrit.Enabled = False
                    btnVlastnosti.Enabled = False
                End If

            Case Else
                btnOtevrit.Enabled = False
                btnVlastnosti.Enabled = False
        End Select

    End Sub
End Class
