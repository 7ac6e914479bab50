' Print dialog for one document record, whose ID is held in the form's Tag. Nacist reads the
' record's number and related IDs from DOKLADY, then fills the report, printer, quality and
' paper-source combos. Print and preview send the chosen report to the print library. Nacist must
' run first, because both actions read the combo selections and use i_DokladCislo in the job
' title. Choosing another report reapplies that report's saved copies, printer, quality and paper
' source.
Option Explicit On
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.NETCore.UI

Public Class Tisk_NakList
    Inherits IForm

    ''' <summary>
    ''' Print group passed to GetList_AvailableDocs to choose which reports the document combo
    ''' lists.
    ''' </summary>
    Public Const PrintGroup As Integer = 2
    Private i_DokladCislo As String
    Private i_DokladOdberatel As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
    Private i_ID_Doprava As Integer
    Private i_ID_Prijemce As Integer

    Public Sub Nacist()

        GetDocInfo()
        Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, , False)

        'Pokud nemam tak nexchame zadny :)
        Try

            ' If no report is selected or it has no saved setting, the exception lands in the
            ' Catch, which lists the printers without preselecting one.
            Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
        Catch ex As Exception

            Printing.UI.GetList_Printers(CboTiskarna)
        End Try


        Printing.UI.GetList_Quality(CboKvalita)
        Printing.UI.GetList_PaperSource(CboZdrojPapiru)
    End Sub

    Sub Print()

        ' The title is "Faktura : " plus the document number. If GetDocInfo found no row, the
        ' number is Nothing and only the prefix remains.
        Printing.Print.Print(CboDokument.SelectedItem.DataValue, _
                        "Faktura : " & i_DokladCislo, _
                        Me.Tag, _
                        "", _
                        "", _
                        "", _
                        "", _
                         CurrentConnection.mdCurrent.User.UserName, _
                        CboTiskarna.SelectedItem.DataValue, _
                        nm_Kopie.Value, _
                        CboKvalita.SelectedItem.DataValue, _
                        CboZdrojPapiru.SelectedItem.DataValue)
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught, so the user sees
            ' why printing failed.
            UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        'A updatneme mista :)
        Try
            ' Any failure here, such as no selection or no saved setting, is swallowed and the
            ' controls keep their current values.
            With Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)

                nm_Kopie.Value = .Copies

                Set_Printer(.Printer)
                'Kvalita pro rozhdovani tisku
                Set_Quality(Val(.Quality))
                'Zdroj papire pro Rozhodovani tisku
                Set_PaperSource(Val(.PaperSource))


            End With

        Catch ex As Exception

        End Try


    End Sub

    Private Sub Set_Printer(ByVal Printer As String)
        ' Matches on the shown printer name. The first match wins, and no match leaves the current
        ' selection unchanged. The two helpers below do the same but compare DataValue.
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_PaperSource(ByVal Source As Enums.PrintPaperSource)
        For i As Integer = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        For i As Integer = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub GetDocInfo()

        Dim Cmd As New SqlCommand
        Cmd.Connection = Database.Connection
        Dim DR As SqlDataReader = Nothing
        Try

            ' Val(Me.Tag) puts only a number into the query text. A Tag that is not numeric
            ' becomes ID=0, so no row is read.
            Cmd.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & Val(Me.Tag)
            DR = Cmd.ExecuteReader

            If DR.Read Then

                ' Appending "" turns a DBNull into an empty string, so Val yields 0 instead of
                ' throwing.
                i_ID_Doprava = Val(DR.Item("ID_Doprava") & "")
                i_ID_Kontakt = Val(DR.Item("ID_Kontakt") & "")
                i_ID_Prijemce = Val(DR.Item("ID_Prijemce") & "")
                i_DokladCastka = Database.cSysnum(DR.Item("Castka") & "")
                i_DokladOdberatel = Partneri.Partner.Nazev(Val(DR.Item("ID_Prijemce") & ""))
                i_DokladCislo = Trim(DR.Item("Cislo_Dokladu") & "")
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error, so the reader and command are closed on every path.
            Database.Close(DR, Cmd)
        End Try

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' Preview passes the printer's display text, whereas Print passes its DataValue.
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Me.Tag, , , , , CboTiskarna.SelectedItem.DisplayText, , "Faktura : " & i_DokladCislo)
        Catch ex As Exception
            UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Does nothing when no report is selected.
        If CboDokument.SelectedItem IsNot Nothing Then Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

End Class
