' Edits one row of AdvancedReporting_ListOfReports, chosen by the ID given to the constructor. The
' constructor fills the group list, loads the row's name, group and description into the fields,
' then shows whether a report is stored for that ID. OK writes the fields back with an UPDATE.
' Cancel deletes the row when the form was opened in add-new mode. Other buttons attach, clear or
' export the report through Core.AdvancedReporting.IO and refresh the status label after each
' change.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Public Class AddAdvancedReport


    ''' <summary>
    ''' Stays -1 until the constructor sets it; every query and IO call uses this ID.
    ''' </summary>
    Dim iID As Integer = -1
    Dim AddNewMode As Boolean = False

    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        iID = ID
        ' Me. is needed because the parameter of the same name hides the field.
        Me.AddNewMode = AddNewMode
        ' Runs after InitializeComponent, so the controls it fills already exist.
        Nacist()

    End Sub


    Private Sub Nacist()
        ' Groups are listed first, so the row's group can match an existing item.
        Nacist_Skupiny()

        ' If no row has this ID, the loop never runs and the fields keep their designer values.
        Dim cmd As New SqlCommand("SELECT * from AdvancedReporting_ListOfReports Where ID=" & iID, Database.Connection)
        Dim rd As SqlDataReader = cmd.ExecuteReader
        Do While rd.Read

            ' Appending "" turns a DBNull column into an empty string before Trim.
            TxtNazev.Text = Trim(rd("Nazev") & "")
            CboSkupina.Text = Trim(rd("Skupina") & "")
            txtPopis.Text = Trim(rd("Popis") & "")

        Loop
        Database.Close(rd, cmd)
        RefreshState()
    End Sub

    Private Sub Ulozit()

        Dim comm As New SqlCommand("UPDATE     AdvancedReporting_ListOfReports " & _
                                    "SET        " & _
                                    "Nazev=@Nazev, " & _
                                    "           Skupina=@Skupina, " & _
                                    "           Popis=@Popis " & _
                                    "Where ID=" & iID, Database.Connection)
        ' Values are cut to 100, 80 and 500 characters, e.g. a 120-character name keeps its first
        ' 100.
        comm.Parameters.AddWithValue("@Nazev", Strings.Left(TxtNazev.Text & "", 100))
        comm.Parameters.AddWithValue("@Skupina", Strings.Left(CboSkupina.Text & "", 80))
        comm.Parameters.AddWithValue("@Popis", Strings.Left(txtPopis.Text & "", 500))
        comm.ExecuteNonQuery()
        Database.Close(comm)

    End Sub

    Private Sub Nacist_Skupiny()
        CboSkupina.Items.Clear()
        ' GROUP BY gives each group once, sorted by name.
        Dim cmd As New SqlCommand("SELECT Skupina from AdvancedReporting_ListOfReports GROUP BY Skupina order by Skupina ", Database.Connection)
        Dim rd As SqlDataReader = cmd.ExecuteReader
        Do While rd.Read

            CboSkupina.Items.Add(rd("Skupina") & "", rd("Skupina") & "")
        Loop
        Database.Close(rd, cmd)
    End Sub

    Private Sub BtnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReport.Click
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog
        ' A cancelled dialog stores nothing and leaves the label as it was.
        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Core.AdvancedReporting.IO.SaveReport(openFileDialog1.FileName, iID)
            RefreshState()
        End If
    End Sub
    Private Sub RefreshState()

        If Core.AdvancedReporting.IO.ReportExist(iID) Then
            LblState.Text = "V pořádku."
        Else
            LblState.Text = "<---<není>--->"
        End If
    End Sub

    Private Sub BtnReportClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReportClear.Click
        ' Only a Yes answer clears the report.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu chcete odstranit z databáze vybraný report?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Core.AdvancedReporting.IO.ClearReport(iID)
            RefreshState()
        End If
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        Core.AdvancedReporting.IO.ExportReport(iID)
    End Sub

    Private Sub BtnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saves before closing, so an OK result means the UPDATE has run.
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' In add-new mode the row with this ID is deleted before the form closes.
        If AddNewMode = True Then Database.DeleteRecord("AdvancedReporting_ListOfReports", iID, False, "")
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnPrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrava.Click
        Dim frmP As New frmAdvancedReport_Rights(iID)
        frmP.ShowDialog(Me)
    End Sub
End Class
