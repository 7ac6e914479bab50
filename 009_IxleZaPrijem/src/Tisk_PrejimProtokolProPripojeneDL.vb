''' <summary>
''' Print dialog for a receipt protocol that belongs to one document id and one warehouse id given
''' to the constructor. The constructor fills the document combo from print group 95, then fills the
''' printer combo with the printer saved in the selected document's settings. Choosing another
''' document reloads its copies and printer. Print and preview send the selected document, both ids
''' and the chosen printer to the Core.Printing routines, and any error is shown in a message box.
''' </summary>
Public Class Tisk_PrejimProtokolProPripojeneDL
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' id tisk grupy pro vychozi
    ''' </summary>
    ''' <remarks></remarks>
    Public Const PrintGroup As Integer = 95

    Private iIDDoklad As Integer = -1
    Private iIDSklad As Integer = -1

    Sub New(ByVal IDDoklad As Integer, ByVal IDSklad As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad
        iIDSklad = IDSklad

        'Naêhtu data, inicializuju reportsettingy
        Nacist()

    End Sub

#Region "Consts"

#Region "Vzhled Frm"
    Private Sub Nacist()

        '#Plnim combo dokumenty
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument)

        ' If the lookup throws, for example because no document is selected and SelectedItem is
        ' Nothing, the printers are still listed but with an empty name to preselect.
        Try
            '#Zjisuju dokument
            '#Nastavím
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "")
        End Try

    End Sub
#End Region

    Public Sub Print()
        ' Both ids become strings by concatenation, so -1 is sent as "-1". The printer goes as the
        ' item's DataValue, while preview sends its DisplayText.
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Přejímací protokol", "" & iIDDoklad, "" & iIDSklad, "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)
    End Sub

#End Region

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure is swallowed, so the previous copies and printer stay selected.
        Try
            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                Me.nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
            End With
        Catch
        End Try

    End Sub

    Private Sub Set_Printer(ByVal Printer As String)

        ' Matches by display text. The first match wins, and if nothing matches the selection is
        ' left unchanged.
        For i As Integer = 0 To CboTiskarna.Items.Count - 1

            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, "" & iIDDoklad, "" & iIDSklad, "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Dokument, "Přejímací protokol")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Without a Try, a missing selection raises the error straight out of the handler.
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub Tisk_PrejimProtokol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
