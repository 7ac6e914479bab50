' A dialog that moves the received items of one document from the warehouse of each item's stock
' card into a warehouse the user picks. The constructor reads the document's contact. If none is
' found, it shows a message and skips loading, and the Load handler then closes the form.
' Otherwise both combos are filled with the same warehouses, and OK runs Prevest, which creates
' one transfer per qualifying item while reporting progress. The bPrevedeno flag then decides
' whether the dialog returns OK or Abort.
Imports System.Data.SqlClient
Imports Core


Public Class FrmPrevodPolozek
    Dim iIDDoklad As Integer = -1
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Set only when the whole item loop finishes without an exception. BtnOK_Click uses it to
    ''' choose between OK and Abort.
    ''' </summary>
    Dim bPrevedeno As Boolean = False

    Sub New(ByVal IDDoklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad

        Dim CMD = New SqlCommand
        CMD.Connection = NETCore.Database.Connection

        Try

            CMD.CommandText = "SELECT ID_Kontakt from DOKLADY with (nolock) where ID=@ID"
            CMD.Parameters.AddWithValue("@ID", IDDoklad)
            ' Appending an empty string turns a DBNull or Nothing result into text, so Val yields
            ' 0, which the check below treats as no contact.
            iIDDodavatel = Val(CMD.ExecuteScalar & "")

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(CMD)
        End Try

        ' Exit Sub only leaves the constructor and the form object still exists, so closing it is
        ' left to the Load handler.
        If iIDDodavatel < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(881), MsgBoxStyle.Information)

            Exit Sub
        End If

        Nacist()


    End Sub

    Private Sub FrmPrevodPolozek_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Closes the form as soon as it loads when the constructor found no contact.
        If iIDDodavatel < 1 Then Me.Close()
    End Sub

    Private Sub Nacist()

        ' The source is preselected to the session's warehouse. The target gets -1, so it falls
        ' back to the first entry unless an item's value happens to equal -1.
        Nacist_Sklady(CboZdroj, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
        Nacist_Sklady(CboCil, -1)

    End Sub

    Private Sub Nacist_Sklady(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal Selected As Integer = -1)
        Try

            Dim cmdDodavatel As Data.SqlClient.SqlCommand
            cmdDodavatel = New Data.SqlClient.SqlCommand("SELECT     PROVOZOVNY_CIS_Sklady.ID, PROVOZOVNY_CIS_Sklady.ID_Provozovna, PROVOZOVNY_CIS_Sklady.Number,  " & _
             "          PROVOZOVNY_CIS_Sklady.Name , PROVOZOVNY_Strediska_Sklady.ID_Stredisko FROM       PROVOZOVNY_CIS_Sklady INNER JOIN  " & _
                          "          PROVOZOVNY_Strediska_Sklady ON PROVOZOVNY_CIS_Sklady.ID = PROVOZOVNY_Strediska_Sklady.ID_Sklad  " & _
                                       "WHERE      ID_Stredisko=@IDStredisko  ORDER BY   Number ", NETCore.Database.Connection)
            ' Both combos receive the same list: warehouses linked to the session's centre,
            ' ordered by Number.
            cmdDodavatel.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim drDodavatel As SqlDataReader
            drDodavatel = cmdDodavatel.ExecuteReader

            While drDodavatel.Read()
                Dim Item As New Infragistics.Win.ValueListItem
                ' For Number "01 " and Name "Main", the text is "[01] Main". The empty-string
                ' append keeps a DBNull column from failing in Trim.
                Item.DisplayText = "[" & Trim(drDodavatel("Number") & "") & "] " & Trim(drDodavatel("Name") & "")
                Item.DataValue = drDodavatel("ID")
                Item.Tag = drDodavatel("ID")
                Cbo.Items.Add(Item)
            End While
            NETCore.Database.Close(drDodavatel, cmdDodavatel)

            For i = 0 To Cbo.Items.Count - 1
                ' The first matching item is selected and the method returns. Otherwise the first
                ' item is chosen below, and an empty list stays unselected.
                If Cbo.Items(i).DataValue = Selected Then
                    Cbo.SelectedIndex = i
                    Exit Sub
                End If
            Next

            If Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Prevest()
        If Not bPrevedeno Then
            ' Any failure inside Prevest has already been passed to the error handler, so the
            ' dialog only signals Abort to its caller.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
            Exit Sub
        End If
        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(882), MsgBoxStyle.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Prevest()
        ' DoEvents around the cursor changes lets pending paint messages run so the wait cursor
        ' shows before the blocking database work.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()


        Try
            Dim Cmd = New SqlCommand( _
            "SELECT         ID_Produkt, ID_SkladKarta, Mnozstvi_Prijem FROM       DOKLADY_Polozky with (nolock) " & _
            "WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND            ID_SkladKarta>0 AND            DOKLADY_Polozky.ID_Doklad=@IDDoklad" _
            , NETCore.Database.Connection)
            Cmd.Parameters.AddWithValue("@IDDoklad", iIDDoklad)

            ' The count is used only as the total for the progress bar. It is run with the same
            ' filter as the reader above.
            Dim CmdPocet = New SqlCommand( _
            "SELECT COUNT(*) FROM       DOKLADY_Polozky with (nolock) " & _
            "WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND            ID_SkladKarta>0 AND            DOKLADY_Polozky.ID_Doklad=@IDDoklad" _
            , NETCore.Database.Connection)
            CmdPocet.Parameters.AddWithValue("@IDDoklad", iIDDoklad)
            Dim iPocet As Integer = CInt(CmdPocet.ExecuteScalar)
            NETCore.Database.Close(CmdPocet)

            Dim drTemp As SqlDataReader = Cmd.ExecuteReader
            Dim i As Integer = 0
            Try
                While drTemp.Read

                    ' The target stock card comes from the product found by the item product's
                    ' group plus the document's contact, in the warehouse chosen in CboZdroj. If
                    ' either combo has no selection, the resulting exception is caught below and
                    ' bPrevedeno stays False.
                    Dim iIDSkladKartaNew As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(NETCore.Produkty.Produkt.GetID( _
                                                                                          NETCore.Produkty.Produkt.IDSkupina(CInt(drTemp("ID_Produkt"))), _
                                                                                          Me.iIDDodavatel), CInt(CboZdroj.SelectedItem.DataValue))
                    Dim IDSkladNew As Integer = CInt(CboCil.SelectedItem.DataValue)
                    Dim dblMnozstvi As Double = NETCore.Database.cSysnum(drTemp("Mnozstvi_Prijem") & "")

                    ' Each item row gets its own transfer, from the warehouse of the item's
                    ' current stock card to the chosen target.
                    Dim IDTrans As Integer = NETCore.Warehouse.Transfer.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(Val(drTemp("ID_SkladKarta") & "")), _
                                                IDSkladNew, "")

                    NETCore.Warehouse.Transfer.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDTrans, _
                                                  iIDSkladKartaNew, NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(Val(drTemp("ID_SkladKarta") & "")), _
                                                  IDSkladNew, dblMnozstvi, "")

                    ' The index is reported before incrementing, so with 3 rows the calls pass 0,
                    ' 1 and 2 against a total of 3.
                    NETCore.UserInterface.MainForm.GetNew.RaiseProgress(iPocet, i, Translator.LocalizedString(1145))
                    i += 1

                End While
            Finally
                ' The reader is closed even when a row fails. The exception then reaches the outer
                ' Catch, which skips setting bPrevedeno.
                NETCore.Database.Close(drTemp, Cmd)
            End Try
            bPrevedeno = True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        ' Runs after both success and failure, because the outer Catch swallows the exception.
        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
End Class
