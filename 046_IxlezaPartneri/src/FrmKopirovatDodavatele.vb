' Copies a picked source supplier's price-building settings, price rows, discount rows, minicross
' entries and stock minimum/maximum values onto the supplier whose ID the dialog was built with.
' All the work happens in the Closing handler after OK, which calls the four Copy_ methods in a
' fixed order, each guarded by its checkbox and a picked source. Each Copy_ method builds SQL text
' on the shared Connection and counts the source rows first to give the progress bar its total. It
' then walks a reader over the source rows and reports progress once per row. Each method catches
' its own exceptions and passes them to HandleErr.
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core.NETCore.WinApp
''' <summary>
''' Dialog that copies the chosen supplier's settings (AX_Zakaznik1.IDKontakt) onto the supplier
''' given to the constructor (Me.ID). Each part runs only when its checkbox is ticked and a source
''' is picked.
''' </summary>
Public Class FrmKopirovatDodavatele
    Inherits IForm

#Region "Konstruktor"

    ''' <summary>
    ''' Me.ID is the target supplier: every copy step writes to it and reads from
    ''' AX_Zakaznik1.IDKontakt.
    ''' </summary>
    Public Sub New(ID As Integer)
        InitializeComponent()

        Me.ID = ID
    End Sub

#End Region

    ''' <summary>
    ''' Copies the six price-building columns, then replaces the target's SYSTEM_Kontakty_Ceny rows
    ''' with commands built from the source's rows.
    ''' </summary>
    Private Sub Copy_NastaveniCen()
        Try
            'vymazani zaznamu
            Dim cmd_delete As New SqlClient.SqlCommand()
            Dim p1, p2 As Integer
            ' Six UPDATEs are sent in one batch, one per column. The closing handler runs this only
            ' with a source picked, as with none each subquery would find no row and set NULL.
            cmd_delete = New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty SET TvorbaCen_RidiciDodavatel=(SELECT TvorbaCen_RidiciDodavatel FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " UPDATE     SYSTEM_Kontakty SET TvorbaCen_Podle=(SELECT TvorbaCen_Podle FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " UPDATE     SYSTEM_Kontakty SET TvorbaCen_zPultoveCeny=(SELECT TvorbaCen_zPultoveCeny FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " UPDATE     SYSTEM_Kontakty SET TvorbaCen_zNkupniCeny=(SELECT TvorbaCen_zNkupniCeny FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " UPDATE     SYSTEM_Kontakty SET TvorbaCen_zPevnychCen=(SELECT TvorbaCen_zPevnychCen FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " UPDATE     SYSTEM_Kontakty SET ID_RidiciDodavatel=(SELECT ID_RidiciDodavatel FROM SYSTEM_Kontakty WHERE ID=" & AX_Zakaznik1.IDKontakt & ") where ID=" & Me.ID & " ", Connection)


            cmd_delete.ExecuteNonQuery()
            Database.Close(cmd_delete)
            ' The target's price rows are deleted before anything is copied, so afterwards the
            ' target keeps none of its earlier price rows.
            cmd_delete = New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Ceny where ID_Kontakt=" & Me.ID, Connection)
            cmd_delete.ExecuteNonQuery()
            Database.Close(cmd_delete)

            Dim DR As SqlClient.SqlDataReader
            Dim cmd_update As SqlClient.SqlCommand

            p2 = 0
            p1 = 0
            ' The count only sizes the progress bar; a NULL result becomes "" after the
            ' concatenation, and Val turns that into 0.
            cmd_delete = New SqlClient.SqlCommand("SELECT count(*) from SYSTEM_Kontakty_Ceny with (nolock) where ID_Kontakt=" & AX_Zakaznik1.IDKontakt, Connection)
            p2 = CInt(Val(cmd_delete.ExecuteScalar() & ""))

            cmd_delete = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Ceny with (nolock) where ID_Kontakt=" & AX_Zakaznik1.IDKontakt, Connection)
            DR = cmd_delete.ExecuteReader()
            While DR.Read
                ' Values are spliced straight into the SQL text. IDs go through Val(x & ""), so a
                ' DBNull field becomes "" and then 0. Percent and amount values pass through
                ' cSysnum and then cSQLnum. ID_Kontakt is set to the target ID, and the WHERE
                ' clause uses the value NewID returns for the table.
                cmd_update = New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty_Ceny SET        ID_Kontakt=" & ID & ", " & _
                                                      "           ID_Hladina=" & Val(DR.Item("ID_Hladina") & "") & ", " & _
                                                      "           ID_Skupina=" & Val(DR.Item("ID_Skupina") & "") & ", " & _
                                                      "           ID_Skupina_Typ=" & Val(DR.Item("ID_Skupina_Typ") & "") & ", " & _
                                                      "           Marze_Procenta=" & cSQLnum(cSysnum(DR.Item("Marze_Procenta") & "")) & ", " & _
                                                      "           Marze_Castka=" & cSQLnum(cSysnum(DR.Item("Marze_Castka") & "")) & ", " & _
                                                      "           Rabat_Procenta=" & cSQLnum(cSysnum(DR.Item("Rabat_Procenta") & "")) & _
                                                      " WHERE      ID=" & NewID("SYSTEM_Kontakty_Ceny"), _
                                                      Connection)
                cmd_update.ExecuteNonQuery()
                Database.Close(cmd_update)
                ' Progress is reported before the counter moves. With 3 source rows the calls get
                ' positions 0, 1 and 2 of 3, and the call without arguments comes after the last
                ' row.
                MainForm.GetNew.RaiseProgress(p2, p1, Translator.LocalizedString(358))
                p1 += 1
            End While
            Database.Close(DR, cmd_delete)
            MainForm.GetNew.RaiseProgress()

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the price copy, for SYSTEM_Kontakty_Slevy keyed by ID_Dodavatel,
    ''' but with no column updates on SYSTEM_Kontakty.
    ''' </summary>
    Private Sub Copy_Slevy()
        Try
            'vymazani zaznamu
            Dim cmd_delete As New SqlClient.SqlCommand()
            Dim p1, p2 As Integer


            p2 = 0
            p1 = 0

            ' The source is counted before the target's rows are deleted, the reverse of the order
            ' in the price copy.
            cmd_delete = New SqlClient.SqlCommand("SELECT count(*) from SYSTEM_Kontakty_Slevy where ID_Dodavatel=" & AX_Zakaznik1.IDKontakt, Connection)
            p2 = CInt(Val(cmd_delete.ExecuteScalar() & ""))

            ' Every existing discount row of the target is removed first, so none of its previous
            ' discounts remain.
            cmd_delete = New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Slevy where ID_Dodavatel=" & Me.ID, Connection)
            cmd_delete.ExecuteNonQuery()
            Database.Close(cmd_delete)

            Dim DR As SqlClient.SqlDataReader
            Dim cmd_update As SqlClient.SqlCommand

            cmd_delete = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Slevy where ID_Dodavatel=" & AX_Zakaznik1.IDKontakt, Connection)
            DR = cmd_delete.ExecuteReader()
            While DR.Read
                cmd_update = New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty_Slevy SET        ID_Dodavatel=" & ID & ", " & _
                                                      "           ID_Hladina=" & Val(DR.Item("ID_Hladina") & "") & ", " & _
                                                      "           ID_Zakaznik=" & Val(DR.Item("ID_Zakaznik") & "") & ", " & _
                                                      "           ID_Skupina=" & Val(DR.Item("ID_Skupina") & "") & ", " & _
                                                      "           ID_Skupina_Typ=" & Val(DR.Item("ID_Skupina_Typ") & "") & ", " & _
                                                      "           Rabat_Procenta=" & cSQLnum(cSysnum(DR.Item("Rabat_Procenta") & "")) & _
                                                      " WHERE      ID=" & NewID("SYSTEM_Kontakty_Slevy"), _
                                                      Connection)
                cmd_update.ExecuteNonQuery()
                Database.Close(cmd_update)

                MainForm.GetNew.RaiseProgress(p2, p1, Translator.LocalizedString(359))
                p1 += 1
            End While
            Database.Close(DR, cmd_delete)
            MainForm.GetNew.RaiseProgress()

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Copies minicross entries one at a time through Prevodniky.Minicross.CopyItem, passing each
    ''' source row's ID and the target ID.
    ''' </summary>
    Private Sub Copy_Minicross()
        Try
            Dim cmd_delete As New SqlClient.SqlCommand()
            Dim p, p2 As Integer
            p2 = 0
            p = 0

            cmd_delete = New SqlClient.SqlCommand("SELECT count(*) from SYSTEM_Kontakty_Cross where ID_Kontakt=" & AX_Zakaznik1.IDKontakt, Connection)
            p2 = CInt(Val(cmd_delete.ExecuteScalar() & ""))

            ' The replace option clears the target's entries first. With OtDoplnitMinicross chosen
            ' instead, nothing is deleted before copying.
            If OptNahraditMinicross.Checked Then
                'vymazani zaznamu
                cmd_delete = New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Cross where ID_Kontakt=" & Me.ID, Connection)
                cmd_delete.ExecuteNonQuery()
                Database.Close(cmd_delete)
            End If

            Dim DR As SqlClient.SqlDataReader

            cmd_delete = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Cross where ID_Kontakt=" & AX_Zakaznik1.IDKontakt, Connection)
            DR = cmd_delete.ExecuteReader()
            While DR.Read
                Prevodniky.Minicross.CopyItem(CInt(DR.Item("ID")), Me.ID)
                MainForm.GetNew.RaiseProgress(p2, p, Translator.LocalizedString(360))
                p += 1
            End While
            Database.Close(DR, cmd_delete)
            MainForm.GetNew.RaiseProgress()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' For each source product at ID_Level 2, finds the target supplier's product in the same
    ''' group. It then copies the stock-card minimum and maximum within the current session's
    ''' warehouse.
    ''' </summary>
    Private Sub Copy_MinMax()
        Try
            Dim cmd_delete As SqlClient.SqlCommand
            Dim p, p2 As Integer
            p2 = 0
            p = 0

            cmd_delete = New SqlClient.SqlCommand("SELECT count(*) from SKLAD_Produkty with (nolock) where ID_Level=2 AND ID_Dodavatel=" & AX_Zakaznik1.IDKontakt, Connection)
            p2 = CInt(Val(cmd_delete.ExecuteScalar() & ""))

            Dim DR As SqlClient.SqlDataReader

            cmd_delete = New SqlClient.SqlCommand("SELECT * from SKLAD_Produkty with (nolock) where ID_Level=2 AND ID_Dodavatel=" & AX_Zakaznik1.IDKontakt, Connection)
            DR = cmd_delete.ExecuteReader()
            While DR.Read
                ' These are reset on each row, so an ID from the previous product never carries
                ' over; -1 marks an ID not yet found.
                Dim ID_Skupina As Integer = -1
                Dim ID_Produkt_Dodavatel As Integer = -1
                Dim ID_Karta_Dodavatel As Integer = -1
                ID_Skupina = Produkty.Produkt.IDSkupina(CInt(Val(DR.Item("ID") & "")))
                ' ChkProdKarty decides the third argument of GetID. The stock-card lookup below
                ' passes True in that position only on its retry.
                If ChkProdKarty.Checked Then
                    ID_Produkt_Dodavatel = Produkty.Produkt.GetID(ID_Skupina, Me.ID, True)
                Else
                    ID_Produkt_Dodavatel = Produkty.Produkt.GetID(ID_Skupina, Me.ID, False)
                End If
                If ID_Produkt_Dodavatel > 0 Then
                    'nacteni skartu
                    Dim ID_Karta_Zakaznik As Integer = Warehouse.SkladoveKarty.Karta.GetID(CInt(Val(DR.Item("ID") & "")), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
                    ' Without a source stock card in this warehouse there is nothing to copy, so
                    ' the product is skipped but still counted in the progress.
                    If ID_Karta_Zakaznik > 0 Then
                        'budu kopirovat min a max
                        ID_Karta_Dodavatel = Warehouse.SkladoveKarty.Karta.GetID(ID_Produkt_Dodavatel, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
                        ' A second lookup with True as the third argument happens only when
                        ' ChkSkladKarty is ticked and the first lookup gave an ID below 1.
                        If ChkSkladKarty.Checked And ID_Karta_Dodavatel < 1 And ID_Produkt_Dodavatel > 0 AndAlso ID_Produkt_Dodavatel <> -1 Then
                            ID_Karta_Dodavatel = Warehouse.SkladoveKarty.Karta.GetID(ID_Produkt_Dodavatel, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        End If

                        If ID_Karta_Dodavatel > 0 Then
                            ' Maximum is written before minimum, and both are taken from the
                            ' source product's card.
                            Warehouse.SkladoveKarty.Karta.MaximumMJ(ID_Karta_Dodavatel) = Warehouse.SkladoveKarty.Karta.MaximumMJ(ID_Karta_Zakaznik)
                            Warehouse.SkladoveKarty.Karta.MinimumMJ(ID_Karta_Dodavatel) = Warehouse.SkladoveKarty.Karta.MinimumMJ(ID_Karta_Zakaznik)
                        End If

                    End If
                End If
                MainForm.GetNew.RaiseProgress(p2, p, Translator.LocalizedString(361))
                p += 1
            End While
            Database.Close(DR, cmd_delete)
            MainForm.GetNew.RaiseProgress()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Cancel leaves DialogResult as Cancel, so the Closing handler copies nothing.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting OK before Close is what makes the Closing handler run the copy. The form stays open
    ''' until every selected step has finished.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the copy on the UI thread while the form closes. Calling DoEvents around the cursor
    ''' change lets the wait cursor paint before the database work blocks the message loop.
    ''' </summary>
    Private Sub CenyDodavatele_Kopirovat_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                Application.DoEvents()
                ' The buttons are disabled so that a click handled during the later DoEvents calls
                ' cannot start another close.
                BtnCancel.Enabled = False
                BtnOK.Enabled = False
                ' The steps run in order: price settings, minicross, discounts, then min/max. A
                ' source ID of 0 or below means none is picked, so every step is skipped, though
                ' the completion message still appears.
                If ChkZpusobVypoctuCen.Checked AndAlso AX_Zakaznik1.IDKontakt > 0 Then
                    Copy_NastaveniCen()
                End If
                If ChkMinicross.Checked AndAlso AX_Zakaznik1.IDKontakt > 0 Then
                    Copy_Minicross()
                End If
                If ChkSlevyOdebratelu.Checked AndAlso AX_Zakaznik1.IDKontakt > 0 Then
                    Copy_Slevy()
                End If
                If ChkMinMax.Checked AndAlso AX_Zakaznik1.IDKontakt > 0 Then
                    Copy_MinMax()
                End If
                Application.DoEvents()
                Me.Cursor = Cursors.Default
                MainForm.GetNew.SetCursor(Cursors.Default)
                Application.DoEvents()
                ' Shown whenever OK was pressed, including when no checkbox was ticked.
                MsgboxTranslated(Translator.LocalizedString(362), MsgBoxStyle.Information, Nothing, "")
        End Select
    End Sub

    ''' <summary>
    ''' The replace and append options only matter while minicross copying is ticked, so they are
    ''' enabled only then.
    ''' </summary>
    Private Sub ChkMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMinicross.CheckedChanged
        If ChkMinicross.Checked Then
            OptNahraditMinicross.Enabled = True
            OtDoplnitMinicross.Enabled = True
        Else
            OptNahraditMinicross.Enabled = False
            OtDoplnitMinicross.Enabled = False
        End If
    End Sub

End Class
