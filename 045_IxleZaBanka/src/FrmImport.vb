' Lists the files in a chosen bank-statement directory, pre-checks those not yet recorded in
' BANKA_Vypisy, and passes the checked names and the directory to ImportWizard. nacist takes the
' starting directory from settings and calls PopulateFiles. PopulateFiles fills the list and then
' runs the auto-check, and the Refresh button, Enter in the text box and the folder dialog all
' repopulate the same way. Each list item's Tag holds the full path used for the database check,
' while its Text holds only the file name handed to the wizard.
Imports System.IO
Imports ADODB
Public Class FrmImport
    Public Enum TypUveru
        RC = 1      'Revolvingovy
        IL = 2      'Investicni
        RF = 3      'Refinancni
    End Enum

    Public Enum TypAviza
        BezAviza = 1
        Telefonem = 2
        Dalnopisem = 3
    End Enum

    Public Enum UcetniKod
        Debet = 1
        Kredit = 2
    End Enum
    Public Enum enums_Banks
        CitiBank = 1
    End Enum
    ''' <summary>
    ''' Header of one statement: account, period, opening and closing balances each with a separate
    ''' sign string, and debit and credit turnover with their item counts.
    ''' </summary>
    Public Structure structure_Vypis
        Dim CisloUctu As String
        Dim NazevUctu As String
        Dim ID_Mena As Integer          'ID_Mena - fa v BANKA_Vypisy neni, takze ne !
        Dim PocatecniDatum As Date
        Dim KonecneDatum As Date
        Dim PocatecniZustatek As Double
        Dim ZnakPocatecnihoZustatku As String
        Dim KoncovyZustatek As Double
        Dim ZnakKoncovehoZustatku As String
        Dim ObratDebet As Double
        Dim PocetDebetPolozek As Integer
        Dim ObratKredit As Double
        Dim PocetKreditPolozek As Integer
        Dim Zustatek As Double
    End Structure

    ''' <summary>
    ''' One statement item, with counterparty details, up to four lines each of message, payer
    ''' address, payer bank address and payment details, plus currency, loan and term-deposit
    ''' fields.
    ''' </summary>
    Public Structure structure_PolozkaVypisu
        Dim ID_TypTransakce As Integer
        Dim CisloUctu As String
        Dim RefCisloPrikazu As String           'Reference prikazce
        Dim RefCisloCITIBank As String          'Reference Citi Bank
        Dim DatumSplatnosti As Date
        Dim Castka As Double
        ''' <summary>
        ''' A new structure leaves this at 0, which matches no UcetniKod member because the enum
        ''' starts at 1, so an unset code is distinguishable from Debet or Kredit.
        ''' </summary>
        Dim ID_UcetniKod As FrmImport.UcetniKod
        Dim PredCisloUctuProtistrany As String
        Dim ZaklCisloUctuProtistrany_Cislo As Long
        Dim ZaklCisloUctuProtistrany As String
        Dim KodBankyProtistrany As String
        Dim KonstSymbol As Long
        Dim VarSymbol As Long
        Dim SpecSymbol As Long
        Dim NazevPlatce As String
        Dim ZpravaPrijemce_1 As String
        Dim ZpravaPrijemce_2 As String
        Dim ZpravaPrijemce_3 As String
        Dim ZpravaPrijemce_4 As String
        Dim ID_Mena As Integer
        Dim CisloUctuProtistrany As String
        Dim NazevAdresaPlatce_1 As String
        Dim NazevAdresaPlatce_2 As String
        Dim NazevAdresaPlatce_3 As String
        Dim NazevAdresaPlatce_4 As String
        Dim NazevAdresaBankyPlatce_1 As String
        Dim NazevAdresaBankyPlatce_2 As String
        Dim NazevAdresaBankyPlatce_3 As String
        Dim NazevAdresaBankyPlatce_4 As String
        Dim DetailyPlatby_1 As String
        Dim DetailyPlatby_2 As String
        Dim DetailyPlatby_3 As String
        Dim DetailyPlatby_4 As String
        Dim Poplatky As Double
        Dim ID_Avizo As FrmImport.TypAviza
        Dim PlatebniTitul As String
        Dim Kurz As Double
        Dim CastkaVeMenePlatby As Double
        Dim CisloUveru As String
        Dim ID_TypUveru As FrmImport.TypUveru
        Dim CisloTD As String                   '(P.D.)Cislo terminovaneho depozita
        Dim DatumZalozeniTD As Date             '(O.D.)Datum zalozeni terminovaneho depozita
        Dim DatumUkonceniTD As Date             '(P.D.)Datum ukonceni terminovaneho depozita
        Dim PocetDniTD As Integer               '(P.D.)Pocet dni
        Dim UrokovaSazba As String              '(O.D.)Urokova sazba
        Dim IsArchived As Integer               'Pro jistotu (viz Ready status korminy)
    End Structure

   ''' <summary>
   ''' Any exception, such as a missing setting, is swallowed, leaving the text box and list as they
   ''' were.
   ''' </summary>
   Public Sub nacist()
        Try
            TxtSoubor.Text = Core.Setting.SettingForBankaPokladnaUhrady.AdresarProBankovniVypisy
            PopulateFiles()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        Dim idx As Integer
        Dim ImportFiles As New Collection
        ' Only the bare file name (Text) is collected; the directory travels separately as the
        ' wizard's second argument. If nothing is checked, the wizard gets an empty collection.
        For idx = 0 To LstFiles.Items.Count - 1
            If LstFiles.Items(idx).Checked = True Then
                ImportFiles.Add(LstFiles.Items(idx).Text)
            End If
        Next

        Dim frm As New ImportWizard(ImportFiles, TxtSoubor.Text)
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub

    Private Sub PopulateFiles()
        Dim LVItem As ListViewItem
        Dim vString As String

        ' With Resume Next, a failing call such as Dir on a nonexistent directory skips to the
        ' next line, so the list may simply end up empty.
        On Error Resume Next
        LstFiles.FullRowSelect = True
        LstFiles.Items.Clear()

        Dim TxtSoubor1 As String = TxtSoubor.Text 'adresar bankoviho vypisu
        ' The directory is concatenated directly, so it must end with a backslash for the pattern
        ' and paths to point inside it. BtnSoubor_Click guarantees this, but a typed path does
        ' not.
        vString = Dir(TxtSoubor1 & "*.*", FileAttribute.Normal)   ' Retrieve the first entry.
        Do While vString <> ""   ' Start the loop. 
            ' Use bitwise comparison to make sure the entry is a file. 
            If (GetAttr(TxtSoubor1 & vString) And FileAttribute.Normal) = FileAttribute.Normal Then
                ' Display entry only if it's a file. 
                LVItem = LstFiles.Items.Add(vString)
                ' The full path stored here is what TestFileImported compares against
                ' BANKA_Vypisy.Soubor.
                LVItem.Tag = TxtSoubor1 & LVItem.Text
                LVItem.ImageIndex = 0
            End If
            vString = Dir()   ' Get next entry. 
        Loop
        ' Re-running the auto-check after every repopulate discards any manual check marks.
        BtnAuto_Click(New Object, New System.EventArgs())

    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        PopulateFiles()
    End Sub

    Private Sub BtnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAll.Click
        Dim idx As Integer

        For idx = 0 To LstFiles.Items.Count - 1
            LstFiles.Items(idx).Checked = True
        Next idx
    End Sub

    ''' <summary>
    ''' Clears every check mark; the counterpart of BtnAll_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim idx As Integer

        For idx = 0 To LstFiles.Items.Count - 1
            LstFiles.Items(idx).Checked = False
        Next idx
    End Sub

    ''' <summary>
    ''' Checks exactly the files with no matching row, so already imported files are left unchecked
    ''' by default.
    ''' </summary>
    Private Sub BtnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAuto.Click
        Dim idx As Integer

        For idx = 0 To LstFiles.Items.Count - 1
            If TestFileImported(CStr(LstFiles.Items(idx).Tag())) Then
                LstFiles.Items(idx).Checked = False
            Else
                LstFiles.Items(idx).Checked = True
            End If
        Next idx
    End Sub

    ''' <summary>
    ''' Returns True when any BANKA_Vypisy row has Soubor equal to the full path. Single quotes are
    ''' doubled for the SQL literal, so O'Neil.txt becomes 'O''Neil.txt'. Any database error yields
    ''' False, which makes the file look unimported and therefore checked.
    ''' </summary>
    Private Function TestFileImported(ByVal File As String) As Boolean
        Try
            Dim rs As Recordset

            rs = New Recordset
            rs.Open("SELECT * from BANKA_Vypisy where Soubor = '" & Replace(File, "'", "''") & "'", Core.CurrentConnection.mdCurrent.ADO,
             CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)

            If rs.EOF = False Then
                TestFileImported = True
            Else
                TestFileImported = False
            End If

            rs.Close()
            rs = Nothing
        Catch ex As Exception
            TestFileImported = False
        End Try

    End Function

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub BtnSoubor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoubor.Click
        Dim p_FolderBrowserDialog As New FolderBrowserDialog()

        ' Set dialog's descriptive text
        p_FolderBrowserDialog.Description = "Vyberte adresář s uloženými bankovními výpisy :"
        ' Set buttons displayed on the dialog
        p_FolderBrowserDialog.ShowNewFolderButton = False
        ' Set the selected path
        p_FolderBrowserDialog.SelectedPath = TxtSoubor.Text
        ' Show the dialog
        If p_FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' Compares the last character of the selected path with a backslash. For example, a
            ' drive root such as C:\ already ends in one and is kept, while C:\Vypisy becomes
            ' C:\Vypisy\, so the concatenation in PopulateFiles stays valid.
            If Mid(Trim(p_FolderBrowserDialog.SelectedPath.ToString), p_FolderBrowserDialog.SelectedPath.ToString.Length, 1) = "\" Then
                TxtSoubor.Text = p_FolderBrowserDialog.SelectedPath.ToString
                PopulateFiles()
            Else
                TxtSoubor.Text = p_FolderBrowserDialog.SelectedPath.ToString & "\"
                PopulateFiles()
            End If
        End If
    End Sub

    Private Sub TxtSoubor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSoubor.KeyPress
        ' ChrW(13) is the Enter key, so the list reloads only when the user confirms a typed path,
        ' not on each keystroke.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            PopulateFiles()
        End If
    End Sub

    Private Sub TxtSoubor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSoubor.ValueChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
