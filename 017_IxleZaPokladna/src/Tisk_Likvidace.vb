''' <summary>
''' Form that prints or previews a report filtered by the current user and a date range. Nacist
''' fills the document, printer, quality and paper-source lists and sets the dates. It has to run
''' before printing, because Print and the preview read the selected items of those lists. Picking a
''' document loads its stored copies, printer, quality and paper source into the controls through
''' the Set_ helpers. Print and the preview build the same filter string from the user ID and the
''' two dates, then hand it to the printing library with the chosen options.
''' </summary>
Public Class Tisk_Likvidace
   Inherits Ixleza.Controls.IForm

   Public Const PrintGroup As Integer = 25

   Public Sub Nacist()
      Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True) ' Vyhledani Dostupnych formularu pro danou agendu
      System.Windows.Forms.Application.DoEvents()
      Try
         ' If the selected document or its stored setting cannot be read, the catch lists the
         ' printers with an empty printer name instead.
         Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer, Core.Enums.PrinterUseTCPServer.Default) ' VyhledaniDostupnych tiskaren
         System.Windows.Forms.Application.DoEvents()
      Catch
         Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default) ' Vyhledani Dostupnych tiskaren
         System.Windows.Forms.Application.DoEvents()
      End Try
      System.Windows.Forms.Application.DoEvents()
      Core.Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Oboustanne) ' Seznam kvality
      System.Windows.Forms.Application.DoEvents()
      Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru, Core.Enums.PrintPaperSource.Automaticky) ' Seznam zdroje papiru

      ' The range runs from the first day of the server's current month to the server date, so day
      ' 17 of a month gives day 1 to day 17.
      dt_FromDokl.Value = DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, 1)
      dt_ToDokl.Value = Core.DateTime.ServerDateTime.ServerDate
   End Sub
   Public Sub Print()
      Dim Qry As String

      ' The user ID must match the Print_Uzivatele_StavPoklady record and either of the two user
      ' columns of print_PokladniKniha. The dates go into Date('...') in their default string
      ' form.
      Qry = "{Print_Uzivatele_StavPoklady.ID} = " & Core.CurrentConnection.mdCurrent.User.ID & " and ({print_PokladniKniha.ID_Uzivatel} = " & Core.CurrentConnection.mdCurrent.User.ID & " or {print_PokladniKniha.ID_Uzivatel_2} = " & Core.CurrentConnection.mdCurrent.User.ID & ") AND {Print_PokladniKniha.Datum} in Date('" & dt_FromDokl.Value & "') to Date('" & dt_ToDokl.Value & "')"
      ' The title is the document name followed by " Od  " and " do " with the dates. Printer,
      ' copies, quality and paper source are passed as strings.
      Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), CboDokument.SelectedItem.DisplayText & " Od  " & dt_FromDokl.Value & " do " & dt_ToDokl.Value, Qry, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CStr(CboTiskarna.SelectedItem.DataValue), CStr(nm_Kopie.Value), CStr(CboKvalita.SelectedItem.DataValue), CStr(CboZdrojPapiru.SelectedItem.DataValue), Core.Enums.PrinterUseTCPServer.Default)
   End Sub
   Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
      Print()
   End Sub

   Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
      Try
         Dim xml As Core.Shared.Setting.Structures.PrintDocumentSetting
         ' Any failure, including having no selected item, is swallowed, so the controls not yet
         ' set keep their previous values.
         xml = Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue))
         nm_Kopie.Value = xml.Copies
         Me.Set_Printer(xml.Printer)
         ' Val turns the stored text into a number, so text that is not numeric gives 0 before the
         ' cast.
         Me.Set_Quality(CType(CInt(Val(xml.Quality)), Core.Printing.Enums.Quality))
         Me.Set_PaperSource(CType(CInt(Val(xml.PaperSource)), Core.Enums.PrintPaperSource))
      Catch
      End Try
   End Sub
   ''' <summary>
   ''' Matches on display text, while the quality and paper-source helpers match on DataValue. The
   ''' first match wins, and no match leaves the selection unchanged.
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
   Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
      Dim i As Integer
      For i = 0 To CboZdrojPapiru.Items.Count - 1
         If CboZdrojPapiru.Items(i).DataValue = Source Then
            CboZdrojPapiru.SelectedIndex = i
            Exit Sub
         End If
      Next
   End Sub
   Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
      Dim i As Integer
      For i = 0 To CboKvalita.Items.Count - 1
         If CboKvalita.Items(i).DataValue = Source Then
            CboKvalita.SelectedIndex = i
            Exit Sub
         End If
      Next
   End Sub
   Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
      Try

         Dim Qry As String
         Qry = "{Print_Uzivatele_StavPoklady.ID} = " & Core.CurrentConnection.mdCurrent.User.ID & " and ({print_PokladniKniha.ID_Uzivatel} = " & Core.CurrentConnection.mdCurrent.User.ID & " or {print_PokladniKniha.ID_Uzivatel_2} = " & Core.CurrentConnection.mdCurrent.User.ID & ") AND {Print_PokladniKniha.Datum} in Date('" & dt_FromDokl.Value & "') to Date('" & dt_ToDokl.Value & "')"

         ' The preview passes the printer's display text, where Print passes its DataValue. Any
         ' error is shown in a translated message box.
         Core.Printing.Print.NahledTisk(CInt(CboDokument.SelectedItem.DataValue), Qry, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.AutoDetekce, CboDokument.SelectedItem.DisplayText & " Od  " & dt_FromDokl.Value & " do " & dt_ToDokl.Value)

      Catch
         Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
      End Try
   End Sub

   Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
      ' Opens the report settings editor for the selected document.
      Core.Printing.UI.EditReportSeting(CInt(CboDokument.SelectedItem.DataValue))
   End Sub
End Class
