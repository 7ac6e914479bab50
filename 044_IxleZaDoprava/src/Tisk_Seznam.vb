''' <summary>
''' Lets the user print or preview one document record whose ID is held in Tag. Nacist reads the
''' record's number and related IDs from DOKLADY. It then fills the document, printer, quality and
''' paper-source combos and preselects the printer saved for the chosen document. Choosing another
''' document reapplies that document's saved copies, printer, quality and paper source. Print and
''' the preview button both pass the selected combo values and Tag to the printing layer, with a
''' caption built from the document number, so Nacist should run before either.
''' </summary>
Public Class Tisk_Seznam
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Group number passed to the list of available documents, so the combo offers only documents
    ''' of this group.
    ''' </summary>
    Public Const PrintGroup = 14

    Dim i_DokladCislo As String
    Dim i_DokladOdberatel As String
    Dim i_DokladCastka As Double
    Dim i_ID_Kontakt As Integer
    Dim i_ID_Doprava As Integer
    Dim i_ID_Prijemce As Integer

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The record is read first, then the document list, because the printer preselection depends
    ''' on the selected document. If that lookup throws, for example with no document selected, the
    ''' printer list is filled without a preselection.
    ''' </summary>
    Public Sub Nacist()
        GetDocInfo()
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, , False)
        Try

            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)

        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(CboTiskarna)
        End Try
        Core.Printing.UI.GetList_Quality(CboKvalita)

        Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru)
    End Sub


    Public Sub Print()
        ' Copies come from the numeric field and the other choices from each combo's DataValue. A
        ' combo with no selection makes this throw, and the button handler shows that as a
        ' message.
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Faktura : " & i_DokladCislo, Tag,
                                  "", "", "", "",
                                  Core.CurrentConnection.mdCurrent.User.UserName,
                                  CboTiskarna.SelectedItem.DataValue,
                                  nm_Kopie.Value,
                                  CboKvalita.SelectedItem.DataValue,
                                  CboZdrojPapiru.SelectedItem.DataValue)
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure while applying the saved settings is swallowed, leaving the current choices
        ' as they were.
        Try

            Dim Item = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)

            nm_Kopie.Value = Item.Copies
            Set_Printer(Item.Printer)

            Set_Quality(Val(Item.Quality))

            Set_PaperSource(Val(Item.PaperSource))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This matches by display text, while the other two setters match by DataValue. Each setter
    ''' selects the first match and leaves the selection untouched when nothing matches.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Dim red As Integer

        For red = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(red).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = red
                Exit For
            End If
        Next

    End Sub

    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        Dim red As Integer

        For red = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(red).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = red
                Exit For
            End If
        Next

    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        Dim red As Integer

        For red = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(red).DataValue = Source Then
                CboKvalita.SelectedIndex = red
                Exit For
            End If
        Next

    End Sub

    Private Sub GetDocInfo()
        Dim Command As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing


        With Command
            .Connection = Core.NETCore.Database.Connection
            Try
                .CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=@ID"
                .Parameters.AddWithValue("@ID", Val(Tag))
                Reader = .ExecuteReader
                ' Only the first matching row is read. With no row, the fields keep the values
                ' they already had.
                If Reader.Read Then
                    ' Appending an empty string turns a null column into an empty string, which
                    ' Val turns into 0, so a missing ID reads as 0.
                    i_ID_Doprava = Val(Reader.Item("ID_Doprava") & "")
                    i_ID_Kontakt = Val(Reader.Item("ID_Kontakt") & "")
                    i_ID_Prijemce = Val(Reader.Item("ID_Prijemce") & "")
                    i_DokladCastka = Core.NETCore.Database.cSysnum(Reader.Item("Castka") & "")
                    i_DokladOdberatel = Core.NETCore.Partneri.Partner.Nazev(Val(Reader.Item("ID_Prijemce") & ""))
                    i_DokladCislo = Trim(Reader.Item("Cislo_Dokladu") & "")
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Finally
                ' This runs on both success and failure, so the reader and command are closed
                ' either way.
                Core.NETCore.Database.Close(Reader, Command)
            End Try
        End With

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' Like Print, the caption here uses the document number.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Tag, "", "", "", "", CboTiskarna.SelectedItem.DisplayText,, "Faktura : " & i_DokladCislo)

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        If CboDokument.SelectedItem IsNot Nothing Then Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
End Class
