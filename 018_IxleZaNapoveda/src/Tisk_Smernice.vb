' Prints or previews the Smernice report for code-list classes, either for one chosen class or for
' every class in turn. Nacist must run first. It reads the voucher whose ID is held in Tag and
' fills the report, class, mode, printer, quality and paper-source combos. Its mode selection also
' selects the first class. The two selection handlers keep tiskPodle and smernice in step with the
' combos, and Print and the preview button read them to build a {Print_Smernice.ID_Trida} record
' filter. Choosing a report applies its saved copies, printer, quality and paper source.
Imports Core
Imports Core.Setting
Imports Core.Printing
Imports Core.Printing.Enums
Imports Core.Utils.Enums
Imports Core.NETCore
Imports ADODB
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinEditors
Public Class Tisk_Smernice
    Inherits IForm

    ''' <summary>
    ''' Report group whose documents GetList_AvailableDocs loads into CboDokument.
    ''' </summary>
    Public Const PrintGroup As Integer = 27
    ''' <summary>
    ''' Print mode taken from cboTiskPodle: 0 prints every class in cboSmernice one by one, 1 prints
    ''' only the class in smernice.
    ''' </summary>
    Private tiskPodle As Integer
    ''' <summary>
    ''' The a_Ciselnik ID of the class chosen in cboSmernice, kept current by its SelectionChanged
    ''' handler.
    ''' </summary>
    Private smernice As Integer

#Region "Promenne"
    ''' <summary>
    ''' Filled by GetDocInfo from the voucher row; they keep their defaults when no row matches.
    ''' </summary>
    Private i_DokladCislo As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each guarded step reports its failure in a message box and loading carries on, so a bad
    ''' voucher ID or class list still leaves the printer, quality and paper-source combos filled.
    ''' </summary>
    Public Sub Nacist()
        Dim Err As Exception
        Try
            GetDocInfo()
        Catch Err
            Call MsgboxTranslated("Chyba GetDocInfo: " & Err.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        System.Windows.Forms.Application.DoEvents()
        GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)

        Try
            ' The classes first: choosing the print mode selects the first class.
            Nacti_cboSmernice()
            Nacti_cboTiskPodle()
        Catch Err
            Call MsgboxTranslated("Chyba nacitani comboboxu: " & Err.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        Try
            ' Preselects the saved printer of the selected report; if no report is selected or its
            ' setting can't be read, the catch refills the list with an empty printer name.
            GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
            System.Windows.Forms.Application.DoEvents()
        Catch Err
            GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
            System.Windows.Forms.Application.DoEvents()
        End Try
        System.Windows.Forms.Application.DoEvents()
        GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.LQ_600)
        System.Windows.Forms.Application.DoEvents()
        GetList_PaperSource(CboZdrojPapiru, Core.Enums.PrintPaperSource.UserSetting)
    End Sub

    ''' <summary>
    ''' Fills cboSmernice from code list 11001, ordered by Val_2. Each item shows the code and
    ''' trimmed name, for example Kod "7" and Nazev " Alpha " give "7 Alpha", and carries the row ID
    ''' as its value. CInt on Kod throws on a non-numeric code, and Nacist catches that.
    ''' </summary>
    Private Sub Nacti_cboSmernice()
        Dim sqlVypocet As String
        Dim rsVypocet As New ADODB.Recordset
        Dim txt As String
        Dim value As Integer


        cboSmernice.Items.Clear()

        sqlVypocet = "SELECT     ID," & _
                     "            Val_2 as Kod," & _
                     "            Val_1 as Nazev from       a_Ciselnik " & _
                     "where CiselnikID=11001 " & _
                     "order by Val_2"

        rsVypocet.Open(sqlVypocet, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)

        Do While rsVypocet.EOF = False
            Dim anItem As New ValueListItem()
            value = rsVypocet.Fields("ID").Value
            ' Appending "" turns a Null name into an empty string before Trim.
            txt = CInt(rsVypocet.Fields("Kod").Value) & " " & Trim(rsVypocet.Fields("Nazev").Value & "")

            anItem.DisplayText = txt
            anItem.DataValue = value

            cboSmernice.Items.Add(anItem)

            rsVypocet.MoveNext()
        Loop

        rsVypocet.Close()
    End Sub

    ''' <summary>
    ''' Offers two fixed modes. Setting SelectedIndex raises SelectionChanged, which sets tiskPodle
    ''' and resets cboSmernice to its first class.
    ''' </summary>
    Private Sub Nacti_cboTiskPodle()

        cboTiskPodle.Items.Clear()

        Dim vse As New ValueListItem()
        Dim podleTrid As New ValueListItem()

        vse.DisplayText = "Vše"
        vse.DataValue = 0

        podleTrid.DisplayText = "Podle tříd"
        podleTrid.DataValue = 1

        cboTiskPodle.Items.Add(vse)
        cboTiskPodle.Items.Add(podleTrid)

        cboTiskPodle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Sends the report to the chosen printer with the copies, quality and paper source set on the
    ''' form. In mode 0 each class gets its own print job with its own filter: classes with IDs 4
    ''' and 9 produce two jobs, filtered on 4 and on 9. A failing job is reported and the loop moves
    ''' on to the next class.
    ''' </summary>
    Public Sub Print()
        Dim where As String

        If tiskPodle = 1 Then

            where = "{Print_Smernice.ID_Trida} = " & smernice

            Try
                Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), _
                "Smernice", _
                 where, _
                 "", "", "", "", _
                 Core.CurrentConnection.mdCurrent.User.UserName, _
                 CboTiskarna.SelectedItem.DataValue, _
                 nm_Kopie.Value, _
                 CboKvalita.SelectedItem.DataValue, _
                 CboZdrojPapiru.SelectedItem.DataValue, _
                 Core.Enums.PrinterUseTCPServer.UseDefault)
            Catch ex As Exception
                Call MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        Else
            For i As Integer = 0 To (cboSmernice.Items.Count - 1)
                where = "{Print_Smernice.ID_Trida} = " & Val(cboSmernice.Items.Item(i).DataValue)

                Try
                    Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), _
                    "Smernice", _
                     where, _
                     "", "", "", "", _
                     Core.CurrentConnection.mdCurrent.User.UserName, _
                     CboTiskarna.SelectedItem.DataValue, _
                     nm_Kopie.Value, _
                     CboKvalita.SelectedItem.DataValue, _
                     CboZdrojPapiru.SelectedItem.DataValue, _
                     Core.Enums.PrinterUseTCPServer.UseDefault)
                Catch ex As Exception
                    Call MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
                End Try
            Next
        End If
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any failure here, such as having no selected report, is swallowed and the controls
            ' keep their current values.
            Dim DocSet As Core.[Shared].Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = DocSet.Copies

            Call Set_Printer(DocSet.Printer)
            ' Val turns the stored text into a number, which is then converted to the enum
            ' parameter.
            Call Set_Quality(Val(DocSet.Quality))
            Call Set_PaperSource(Val(DocSet.PaperSource))
        Catch Err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Printers are matched by display name, while quality and paper source are matched by
    ''' DataValue. When nothing matches, the current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For Index As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items.Item(Index).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = Index
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        For Index As Integer = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items.Item(Index).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = Index
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        For Index As Integer = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items.Item(Index).DataValue = Source Then
                CboKvalita.SelectedIndex = Index
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the voucher whose ID is in Tag; Val turns a non-numeric Tag into 0. The amount is
    ''' rounded with UtilsNumeric.Round before it is stored.
    ''' </summary>
    Private Sub GetDocInfo()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ' Appending "" turns a Null into an empty string, so Val yields 0.
            i_ID_Kontakt = Val(rs.Fields("ID_Kontakt").Value & "")

            i_DokladCastka = Core.Utils.UtilsNumeric.Round(Database.cSysnum(rs.Fields("Castka").Value & ""), RoundStyle.Matematicky, RoundType.Setiny).Cislo_Zaokrouhlene
            i_DokladCislo = Trim(rs.Fields("Cislo").Value & "")
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Preview follows the same per-mode filtering as Print, but passes the printer by display
    ''' name. The outer handler uses the VB Err object to report errors raised outside the per-class
    ''' blocks.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Dim where As String
        Try
            If tiskPodle = 1 Then
                where = "{Print_Smernice.ID_Trida} = " & smernice
                Try
                    NahledTisk(CInt(CboDokument.SelectedItem.DataValue), _
                    where, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, _
                    Core.Printing.Enums.QryType.Akce_set, "Smernice")
                Catch ex As Exception
                    Call MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
                End Try
            Else
                For i As Integer = 0 To (cboSmernice.Items.Count - 1)
                    where = "{Print_Smernice.ID_Trida} = " & Val(cboSmernice.Items.Item(i).DataValue)
                    Try
                        NahledTisk(CInt(CboDokument.SelectedItem.DataValue), _
                        where, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, _
                        Core.Printing.Enums.QryType.Akce_set, "Smernice")
                    Catch ex As Exception
                        Call MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
                    End Try
                Next
            End If
        Catch
            Call MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the stored settings of the selected report for editing.
    ''' </summary>
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        EditReportSeting(Val(CboDokument.SelectedItem.DataValue))
    End Sub

    ''' <summary>
    ''' Mode 0 disables the class combo because every class gets printed. Both modes reset it to the
    ''' first class, and its handler then updates smernice.
    ''' </summary>
    Private Sub cboTiskPodle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTiskPodle.SelectionChanged
        If Val(cboTiskPodle.SelectedItem.DataValue) = 0 Then
            Label7.Enabled = False
            cboSmernice.Enabled = False
            cboSmernice.SelectedIndex = 0
            tiskPodle = 0
        ElseIf Val(cboTiskPodle.SelectedItem.DataValue) = 1 Then
            Label7.Enabled = True
            cboSmernice.Enabled = True
            cboSmernice.SelectedIndex = 0
            tiskPodle = 1
        End If
    End Sub

    ''' <summary>
    ''' Handles cboSmernice despite its name and stores the selected class ID.
    ''' </summary>
    Private Sub cboSklady_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSmernice.SelectionChanged
        smernice = CInt(cboSmernice.SelectedItem.DataValue)
    End Sub

End Class
