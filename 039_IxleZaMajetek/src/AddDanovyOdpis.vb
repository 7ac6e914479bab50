' A dialog that, on construction, reads one MAJETEK_Odpisy row by ID into its amount, note and
' date controls. Closing with OK passes the edited values, the parent ID and the add-new flag to
' Estates.Estate.AddDanovyOdpis. Closing with Cancel in add-new mode deletes that row by ID.
Imports Core
Imports Core.NETCore
Imports System.Data.SqlClient
Public Class AddDanovyOdpis

    Private iID As Integer = -1
    Private iIDMajetek As Integer = -1
    Private iAddNewMode As Boolean = False
    Private Sub Nacist()
        Dim sSQL As String = "SELECT Castka,Poznamka,Datum from MAJETEK_Odpisy where ID=" & CStr(Me.iID)
        Dim cmdio As New SqlClient.SqlCommand(sSQL, Database.Connection)
        Dim dr As SqlDataReader = cmdio.ExecuteReader()
        If dr.Read Then
            ' Appending "" turns a DBNull into an empty string, which Val reads as 0.
            Me.nm_Castka.Value = Val(dr("Castka") & "")
            Me.txt_Poznamka.Text = Trim(dr("Poznamka") & "")
            Me.datum.Value = dr("datum")
        End If
        Database.Close(dr, cmdio)
    End Sub
    Private Sub Ulozit()

        Estates.Estate.AddDanovyOdpis(Me.iID, Me.iIDMajetek, CDate(Me.datum.Value), Database.cSysnum(nm_Castka.Value & ""), Me.txt_Poznamka.Text(), Me.iAddNewMode)

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddDanovyOdpis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saving happens only while the form closes, so BtnOK only sets the result.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Ulozit()
        End If

        ' In add-new mode the row with iID already exists, so a cancelled add removes it.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And iAddNewMode Then
            Dim sSQL As String = "DELETE Majetek_Odpisy  WHERE ID=" & CStr(Me.iID)
            Dim sqlComm As New SqlCommand(sSQL, Database.Connection)
            sqlComm.ExecuteNonQuery()
            Database.Close(sqlComm)
        End If

    End Sub

    Public Sub New(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializace po volání InitializeComponent().
        Me.iID = ID
        Me.iIDMajetek = IDMajetek
        Me.iAddNewMode = AddNewMode
        ' Must run after iID is set, because the query uses iID.
        Nacist()

    End Sub
 
End Class
