' A dialog that lists a supplier's unfinished purchase orders and, when confirmed, adds their
' ordered quantities to the lines of one receipt document. The constructor stores the supplier and
' document ids and fills lstObjednavky. Confirming with OK runs Import from FormClosing. Import
' first resets every receipt line. Then, for each line, it sums that product's quantity across the
' checked orders through GetMnozstviObjednavky and adds the sum through AddRozdilovaPolozka. If
' chosen, it then marks the checked orders as done.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza
Imports Ixleza.Controls

Public Class ImportObjednavek

   ''' <summary>
   ''' Set to True only after the constructor has finished loading the order list.
   ''' </summary>
   Private Loaded As Boolean = False
   ''' <summary>
   ''' Receipt document whose DOKLADY_Prejimka lines Import rewrites; stays -1 until the constructor
   ''' assigns it.
   ''' </summary>
   Private iIDDoklad As Int32 = -1

#Region "Definice proměnných pro nastavení"

   ''' <summary>
   ''' Supplier contact that filters the listed orders and maps each receipt product to the
   ''' supplier's product.
   ''' </summary>
   Private iIDDodavatel As Int32 = -1

#End Region

   Public Sub New(ByVal IDDodavatel As Integer, ByVal IDDoklad As Integer)
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call

      Call SystemResources.ResourceManager.RegisterForm(Me)

      AxCaption1.Caption = Translator.LocalizedString(348)
      AxCaption1.Description = Translator.LocalizedString(349)

      iIDDodavatel = IDDodavatel
      iIDDoklad = IDDoklad

      ' The ids must be assigned before this call, because the order query filters on
      ' iIDDodavatel.
      Call Nacist()
      Loaded = True

   End Sub

#Region "Načtení podkladů"

   Private Sub Nacist()

      Call NacistObjednavky()

      Call SetTlacitka()

   End Sub

#End Region

#Region "Import"

   Private Sub Import()
      Me.Enabled = False
      Try

         Dim sSQL As String = ""

         ' Resets every line of the document before quantities are added. MJ_Objednano becomes 0
         ' and MJ_RozdilObjednavka becomes minus the invoiced quantity (MJ_Fakturace 5 gives -5,
         ' null gives 0). Because of this reset, importing again does not double the quantities.
         Dim cmdQuery As New SqlCommand("UPDATE DOKLADY_Prejimka SET MJ_Objednano=0.0, MJ_RozdilObjednavka = isnull(MJ_Fakturace,0) * -1 WHERE ID_Doklad=" & iIDDoklad, Database.Connection)
         cmdQuery.ExecuteNonQuery()
         Database.Close(cmdQuery)


         sSQL = "SELECT     ID ," & _
                "            ID_Produkt" & _
                " FROM       DOKLADY_Prejimka    WHERE      ID_Doklad=" & iIDDoklad

         Dim iPocet As Int32 = 0
         Dim iPocet_Akt As Int32 = 0

         ' Counts the rows of the same query, wrapped as a derived table, to give the progress
         ' total.
         cmdQuery = New SqlCommand("SELECT Count(*) FROM (" & sSQL & ") DTBL  ", Database.Connection)
         iPocet = Val(cmdQuery.ExecuteScalar & "")
         Database.Close(cmdQuery)


         Dim myReader As SqlDataReader
         Dim bZruseno As Boolean = False
         cmdQuery = New SqlCommand(sSQL, Database.Connection)
         myReader = cmdQuery.ExecuteReader

         Try
         While myReader.Read

            iPocet_Akt += 1

            Dim bCancel As Boolean = False

            ' bCancel is checked right after this call, and nothing else in this loop sets it.
            UserInterface.MainForm.GetNew.RaiseProgress(iPocet, iPocet_Akt, Translator.LocalizedString(1273), bCancel, True)

            ' Lines updated before the cancel keep their added quantities. The remaining lines
            ' stay at the reset values. Closing the orders below is skipped.
            If bCancel = True Then
               Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(892), MsgBoxStyle.Information, Nothing, "")
               bZruseno = True
               Exit While
            End If


            ' The line's ID_Produkt is passed as the group id that GetMnozstviObjednavky maps to
            ' the supplier's product.
            Dim dCelkem As Double = GetMnozstviObjednavky(CInt(myReader("ID_Produkt")))

            ' A total of zero or less, including the 0 returned for an unmapped product, leaves
            ' the line at its reset value.
            If dCelkem > 0 Then Call AddRozdilovaPolozka(CInt(myReader("ID")), _
                                                         CInt(myReader("ID_Produkt")), _
                                                         dCelkem)
         End While
         Finally
         ' The reader is closed even when a line update throws, so the shared connection stays
         ' free for later commands.
         Database.Close(myReader, cmdQuery)
         End Try

         UserInterface.MainForm.GetNew.RaiseProgress()

         ' Orders are closed only when the box is ticked and the loop ran to the end without a
         ' cancel.
         If chkUzavritObjednavky.Checked = True AndAlso Not bZruseno Then
            Call UzavritObjednavky()
         End If


      Catch ex As Exception
         ' Any failure ends the import here, and the form is enabled again below.
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try
      Me.Enabled = True
   End Sub

   ''' <summary>
   ''' The group id is mapped to the supplier's product, and the result is 0 if no product id of 1
   ''' or more is found. For each checked order, the result adds the item quantity plus its linked
   ''' quantities minus the deduction. Example: quantity 10, links 3 and 2, deduction 4 gives 11; a
   ''' second order giving 4 makes the total 15. On an exception, the sum built so far is returned.
   ''' </summary>
   Private Function GetMnozstviObjednavky(ByVal IDSkupina As Int32) As Double
      Try
         Dim iIDProdukt As Int32 = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, False)

         If iIDProdukt < 1 Then Return 0

         GetMnozstviObjednavky = 0

         For i As Int32 = 0 To lstObjednavky.CheckedItems.Count - 1
            Dim cmdQuery As SqlCommand
            ' Links are summed per item in the subquery, so an item with several links is still
            ' counted once.
            cmdQuery = New SqlCommand("SELECT     Sum(isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) + isnull(OBJEDNAVKY_Polozky_Vazby.Mnozstvi,0) - isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0)) as Mnozstvi" & _
                                      " FROM       OBJEDNAVKY_Polozky with (nolock)" & _
                                                    "              LEFT OUTER JOIN" & _
                                                "            (SELECT ID_Polozka,Sum(Mnozstvi) as Mnozstvi FROM OBJEDNAVKY_Polozky_Vazby  with (nolock) GROUP BY ID_Polozka) OBJEDNAVKY_Polozky_Vazby ON OBJEDNAVKY_Polozky.ID = OBJEDNAVKY_Polozky_Vazby.ID_Polozka" & _
                                      " WHERE      ID_Objednavka=" & Val(lstObjednavky.CheckedItems(i).Tag & "") & _
                                      " AND ID_Produkt=" & iIDProdukt, Database.Connection)

            GetMnozstviObjednavky += Database.cSysnum(cmdQuery.ExecuteScalar & "")
            Database.Close(cmdQuery)
         Next

      Catch ex As Exception
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try
   End Function

   ''' <summary>
   ''' Sets both flags, so the order no longer matches the Je_Vyrizeno filter used when the list is
   ''' loaded.
   ''' </summary>
   Private Sub UzavritObjednavky()
      Try


         For i As Int32 = 0 To lstObjednavky.CheckedItems.Count - 1
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE     OBJEDNAVKY SET        Je_Vyrizeno=1,            Je_Odeslano=1 WHERE      ID=" & Val(lstObjednavky.CheckedItems(i).Tag & ""), Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
         Next

      Catch ex As Exception
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try
   End Sub

   ''' <summary>
   ''' Adds to MJ_Objednano rather than overwriting it, so one line can take several additions after
   ''' the reset. There is no local handler, so a failure ends Import's loop.
   ''' </summary>
   Private Sub AddRozdilovaPolozka(ByVal IDPolozka As Int32, _
                                   ByVal IDProdukt As Int32, _
                                   ByVal Mnozstvi As Double)

      Dim cmdQuery As New SqlCommand("UPDATE     DOKLADY_Prejimka SET        MJ_Objednano = isnull(MJ_Objednano,0) + " & Database.cSQLnum(Mnozstvi) & _
                                     " FROM       DOKLADY_Prejimka WHERE      ID=" & IDPolozka, Database.Connection)
      cmdQuery.ExecuteNonQuery()
      Doklady.Prijate.Prejimka.RefreshItemResults(IDPolozka)
      Database.Close(cmdQuery)

   End Sub

   Private Sub SetTlacitka()

      Try

      Catch ex As Exception

      End Try

   End Sub

   ''' <summary>
   ''' Only sets the result; the import itself runs in FormClosing, which can still keep the form
   ''' open.
   ''' </summary>
   Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub

   Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub


   Private Sub NacistObjednavky()
      ' DoEvents before and after the cursor change lets the wait cursor appear before the query
      ' blocks.
      Application.DoEvents()
      Me.Cursor = Cursors.WaitCursor
      UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
      Application.DoEvents()

      Try
         lstObjednavky.Items.Clear()

         ' Lists only this supplier's orders of the order type that are not yet done, newest
         ' first. Pocet is the number of items and is null for an order without items, which Val
         ' turns into 0.
         Dim cmdQuery As New SqlCommand("SELECT     ID," & _
                                        "            Cislo_Objednavky," & _
                                        "            Datum," & _
                                        "            Datum_Odeslani," & _
                                        "            OBJEDNAVKY_Polozky.Pocet" & _
                                        " FROM       OBJEDNAVKY" & _
                                        "            LEFT JOIN" & _
                                        "            (SELECT Count(ID) as Pocet, ID_Objednavka FROM OBJEDNAVKY_Polozky with (nolock) GROUP BY ID_Objednavka) OBJEDNAVKY_Polozky" & _
                                        "            ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka" & _
                                        " WHERE      ID_Kontakt=" & iIDDodavatel & _
                                        " AND            ID_Typ=" & ITypDokladu.Objednavka & _
                                        " AND            isnull(Je_Vyrizeno,0)=0" & _
                                        " ORDER BY   Datum Desc    ", _
                                        Database.Connection)

         Dim mReader As SqlDataReader = cmdQuery.ExecuteReader

         While mReader.Read

            Dim iD As System.Windows.Forms.ListViewItem = lstObjednavky.Items.Add(Trim(mReader("Cislo_Objednavky") & ""))
            ' The order ID is kept in Tag and read back with Val(Tag & "") by the import methods.
            iD.Tag = mReader("ID")
            ' Three placeholder sub-items make indexes 1 to 3 exist so they can be overwritten
            ' below.
            iD.SubItems.Add("1")
            iD.SubItems.Add("2")
            iD.SubItems.Add("3")

            iD.SubItems(1).Text = Translator.LocalizedString(1274) & " " & Database.cStringDate(mReader("Datum"), "dd.MM.yyyy HH:mm", Translator.LocalizedString(1277))
            iD.SubItems(2).Text = Translator.LocalizedString(1275) & " " & Database.cStringDate(mReader("Datum_Odeslani"), "dd.MM.yyyy HH:mm", Translator.LocalizedString(1277))
            iD.SubItems(3).Text = Translator.LocalizedString(1276) & " " & Val(mReader("Pocet") & "")
         End While
         Database.Close(mReader, cmdQuery)
      Catch ex As Exception
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try

      Application.DoEvents()
      Me.Cursor = Cursors.Default
      UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
      Application.DoEvents()

   End Sub

#End Region

   ''' <summary>
   ''' Import runs on the closing path before the form disappears. With nothing checked, a message
   ''' is shown, and closing is cancelled with DialogResult reset to None so the dialog stays open.
   ''' Closing with Cancel skips all of this.
   ''' </summary>
   Private Sub ImportObjednavek_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If Me.DialogResult = Windows.Forms.DialogResult.OK Then
         If lstObjednavky.CheckedItems.Count > 0 Then
            Call Import()
         Else
            Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(893), MsgBoxStyle.Information, Nothing, "")
            Me.DialogResult = Windows.Forms.DialogResult.None
            e.Cancel = True
         End If
      End If
   End Sub


End Class
