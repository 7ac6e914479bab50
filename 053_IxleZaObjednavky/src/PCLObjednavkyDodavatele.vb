' Implements the inherited interface for one kind of order record by opening its forms and running
' database deletes. New records come from the Objednavka_Dodavatel_Pruvodce wizard, and existing
' ones open in ObjednavkaDodavatel. Delete first writes a change-log entry, then DeleteItems
' clears each item's dependent rows, and only then is the OBJEDNAVKY row removed. UIShowFastOrder
' fills a new order from the grid rows of a FastOrderWizard and then opens it. GetInterface builds
' a fresh object on each access, so no state is shared between calls.
Imports IxleZa.Controls

Public Class PCLObjednavkyDodavatele
    Inherits Core.NETCore.Objednavky.Dodavatele.IxlezaInterface_Objednavky

    ''' <summary>
    ''' Shadows hides the base GetInterface, so callers using this type get a new instance of this
    ''' implementation on every read.
    ''' </summary>
    Public Shared Shadows ReadOnly Property GetInterface() As PCLObjednavkyDodavatele
        Get
            Return New PCLObjednavkyDodavatele
        End Get
    End Property


    Public Overloads Overrides Function Add() As Integer

        Try
            Dim frm As New Objednavka_Dodavatel_Pruvodce()
            ' The method returns -1 rather than an ID, so a caller cannot learn from it which
            ' record the wizard created.
            Core.NETCore.UserInterface.FormManager.Show(frm, Me)
            Return -1
        Catch ex As Exception

        End Try
    End Function

    Public Overloads Overrides Function Add(IDDodavatel As Integer) As Integer

        Try

            ' Works like Add() but passes the partner ID in, so the wizard starts with it already
            ' filled in.
            Dim frm As New Objednavka_Dodavatel_Pruvodce(IDDodavatel)
            Core.NETCore.UserInterface.FormManager.Show(frm, Me)
            Return -1
        Catch ex As Exception

        End Try
    End Function

    Public Overrides Function Delete(ID As Integer) As Boolean
        Dim Comm As New SqlClient.SqlCommand
        Comm.Connection = Core.NETCore.Database.Connection
        Try

            ' The number is read through Objednavka.Cislo before anything is deleted, because the
            ' row it comes from is gone once the delete below runs.
            Core.NETCore.ChangeLog.Logger.WriteLog(ID, Core.NETCore.ChangeLog.Enums.RecordTypes.Objednavka_Dodavatel, Core.NETCore.ChangeLog.Enums.RecordChangeTypes.Delete, "Smazání objednávky: " & Core.NETCore.Objednavky.Dodavatele.Objednavka.Cislo(ID))

            ' Item rows go first, so the header row is never removed while OBJEDNAVKY_Polozky rows
            ' still point to it through ID_Objednavka. If DeleteItems returns False, the header
            ' stays and Delete returns False.
            If DeleteItems(ID) Then
                Comm.CommandText = "DELETE OBJEDNAVKY WHERE ID=" & ID
                Comm.ExecuteNonQuery()
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' Comm is closed on every path: success, the early False return and the exception.
            Core.NETCore.Database.Close(Comm)
        End Try
    End Function

    ''' <summary>
    ''' Clears all item rows of one order: it counts them for the progress total, then reads their
    ''' IDs and deletes each item's dependent rows before the item row itself. CurComm is a second
    ''' command so that SelComm can keep its reader open while the deletes run.
    ''' </summary>
    Private Function DeleteItems(IDObjednavka As Integer) As Boolean
        Dim SelComm As New SqlClient.SqlCommand
        SelComm.Connection = Core.NETCore.Database.Connection
        Dim CurComm As New SqlClient.SqlCommand
        CurComm.Connection = Core.NETCore.Database.Connection
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Try
            Dim MissingItemsCount As Integer = 0
            Dim ItemPos As Integer = 0
            SelComm.CommandText = "SELECT Count(*) as Pocet FROM (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=" &
                                IDObjednavka & ") DTBL "
            ' Adding "" and passing the result through Val turns a Nothing or empty scalar into 0
            ' instead of failing in CInt.
            MissingItemsCount = CInt(Val(SelComm.ExecuteScalar() & ""))

            SelComm.CommandText = "SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=" &
                                IDObjednavka
            Reader = SelComm.ExecuteReader
            Do While Reader.Read
                ' Progress is reported only in GUI sessions, and ItemPos only advances there. With
                ' 3 items the bar gets positions 0, 1 and 2 against a total of 3.
                If Core.CurrentConnection.mdCurrent.User.InterfaceType = Core.Login.Enums.InterfaceTypes.GUI Then
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(MissingItemsCount, ItemPos, "Probíhá odstranění položek objednávky")
                    ItemPos += 1
                End If
                ' Rows in OBJEDNAVKY_Polozky_Odecty and OBJEDNAVKY_Polozky_Vazby that reference
                ' this item are removed before the item row they point to.
                CurComm.CommandText = "DELETE OBJEDNAVKY_Polozky_Odecty WHERE	OBJEDNAVKY_Polozky_Odecty.ID_PolozkaObjednavky=" & Reader.Item("ID")
                CurComm.ExecuteNonQuery()

                CurComm.CommandText = "DELETE OBJEDNAVKY_Polozky_Vazby WHERE OBJEDNAVKY_Polozky_Vazby.ID_Polozka=" & Reader.Item("ID")
                CurComm.ExecuteNonQuery()

                CurComm.CommandText = "DELETE OBJEDNAVKY_Polozky WHERE ID=" & Reader.Item("ID")

                CurComm.ExecuteNonQuery()

            Loop

            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(Reader, SelComm)
            Core.NETCore.Database.Close(CurComm)
            ' RaiseProgress is called with no arguments once work ends, whether the loop finished
            ' or threw.
            If Core.CurrentConnection.mdCurrent.User.InterfaceType = Core.Login.Enums.InterfaceTypes.GUI Then
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            End If

        End Try

    End Function

    Public Overrides Function Open(Parent As IForm, ID As Integer) As Boolean
        Try
            ' The False flag matches OpenDialog. The form goes to the parent's ChildManager, and
            ' True means only that it was shown without an exception.
            Dim frm As New ObjednavkaDodavatel(ID, False)
            Parent.ChildManager.ShowForm(frm)
            Open = True
        Catch ex As Exception
            Open = False
        End Try
    End Function

    Public Overrides Function OpenDialog(ID As Integer) As Boolean
        Try

            Using frm As New ObjednavkaDodavatel(ID, False)
                ' Returns True only when the dialog closes with OK; any other result or an
                ' exception gives False, and Using disposes the form either way.
                If frm.ShowDialog() = DialogResult.OK Then
                    OpenDialog = True
                Else
                    OpenDialog = False
                End If
            End Using
        Catch ex As Exception
            OpenDialog = False
        End Try
    End Function

    Public Overrides Function UIShowFastOrder(Parent As IForm, GroupIDs As List(Of Integer)) As Integer
        ' A chosen partner ID of 0 or less means nothing was picked, and the method returns -1
        ' without showing the wizard.
        Dim IDDodavatel As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
        If IDDodavatel > 0 Then
            Dim IDCurrencyPriceList As Integer = Core.NETCore.Partneri.Partner.IDCurrencyPriceList(IDDodavatel)
            Using frm As New FastOrderWizard(GroupIDs, IDDodavatel)
                Dim res = frm.ShowDialog()
                If res = DialogResult.OK Then
                    ' The header is created with the partner's price-list currency and the
                    ' exchange rate for that currency, fetched at this moment for the Orders usage
                    ' type.
                    Dim IDObjednavka As Integer = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, IDCurrencyPriceList, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Orders, IDCurrencyPriceList).exRate)


                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In frm.grd.Rows
                        ' The grid's ID cell is resolved to a product for this partner and then to
                        ' a stock card in the session's IDSklad. CreateItem receives both the raw
                        ' grid ID and the card ID.
                        Dim IDProdukt As Integer = Core.NETCore.Produkty.Produkt.GetID(r.Cells("ID").Value, IDDodavatel, True)
                        Dim IDKarta As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        Dim Pocet As Double = r.Cells("Pocet").Value
                        Core.NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(IDDodavatel, IDObjednavka, r.Cells("ID").Value, IDKarta, Pocet)
                    Next
                    ' CommitOrderCreated is called once, after every grid row has been added as an
                    ' item, and only then is the order opened.
                    Core.NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDObjednavka)

                    Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Parent, IDObjednavka)

                Else
                    Return -1

                End If
            End Using
        Else
            Return -1
        End If
    End Function

End Class
