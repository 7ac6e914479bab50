' Shows a print dialog for an acceptance protocol ("Přejímací protokol") tied to one document ID
' and one warehouse ID given to the constructor. Nacist fills the report combo from print group 12
' and then the printer combo. Choosing a report loads its saved copy count and printer. Print and
' preview both build the same selection formula from the two stored IDs and pass it, with the
' chosen report, to the printing library.
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Core.Setting

Public Class Tisk_PrejimProtokol
    Inherits Ixleza.Controls.IForm


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Nacist fills CboDokument and CboTiskarna, so it can only run after InitializeComponent has
    ''' created them.
    ''' </summary>
    Public Sub New(ByVal IDDoklad As Integer, ByVal IDSklad As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        iIDDoklad = IDDoklad
        iIDSklad = IDSklad
        Nacist()
    End Sub
#Region "Promenne pro tisk"
    Dim iIDDoklad As Integer = -1
    Dim iIDSklad As Integer = -1
    ''' <summary>
    ''' This group number selects which reports GetList_AvailableDocs lists in CboDokument.
    ''' </summary>
    Public Const PrintGroup As Integer = 12
#End Region

#End Region

#Region " Nacteni sestav, tiskaren atd... "
    Private Sub Nacist()
        'Nacteni tiskaren
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        ' If no report is selected or it has no saved setting, the catch lists the printers with
        ' an empty preferred printer instead.
        Try
            Core.Printing.UI.GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.[Default])
        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.[Default])
        End Try
    End Sub
#End Region

#Region " Tisk protokolu "
    Public Sub Print()
        ' For IDs 15 and 3 this gives "{Print_PrejimaciProtokol.ID_Doklad} = 15 and
        ' {SKLAD_Karty.ID_Sklad} = 3 ", with a trailing space.
        Dim sSelection As String = "{Print_PrejimaciProtokol.ID_Doklad} = " & iIDDoklad & " and {SKLAD_Karty.ID_Sklad} = " & iIDSklad & " "

        ' The copy count comes from nm_Kopie and the user name from the current connection, and
        ' exceptions go up to the caller.
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Přejímací protokol", sSelection, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.[Default])
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure is swallowed, such as no selected item or a missing setting, and the copy
        ' count and printer stay as they were.
        Try
            Dim Setting As Core.[Shared].Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = Setting.Copies
            Set_Printer(Setting.Printer)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The first item whose display text equals Printer is selected. If none matches, the selection
    ''' is not changed.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Dim i As Integer
        For i = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            'schodny k HLAVICCE... Zmena jen jmeno formulare a ID dokladu
            Dim sSelection As String = "{Print_PrejimaciProtokol.ID_Doklad} = " & iIDDoklad & " and {SKLAD_Karty.ID_Sklad} = " & iIDSklad & " "
            ' Preview passes the printer's display text, while Print passes its data value. Errors
            ' are shown to the user; Print has no such handler itself, its button click does.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, sSelection, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.View, "Přejímací protokol")
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
#End Region

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Unlike the print and preview buttons, this handler does not catch errors, so having no
        ' report selected raises an exception here.
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub Tisk_PrejimProtokol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
