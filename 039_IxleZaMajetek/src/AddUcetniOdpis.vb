' Dialog for editing one MAJETEK_Odpisy record by its ID. The constructor stores the record and
' parent IDs and loads the amount, note and date into the controls. The OK and Storno buttons only
' set DialogResult and close. The FormClosing handler then acts on that result: OK saves through
' Estate.AddUcetniOdpis, and Cancel in add-new mode deletes the row with that ID.
Imports Core

Public Class AddUcetniOdpis

    ''' <summary>
    ''' Hodnota uchovavajici id objektu
    ''' </summary>
    Private iID As Integer = -1
    Private iIDMajetek As Integer = -1
    Private iAddNewMode As Boolean = False

    ''' <summary>
    ''' Nastaveni hodnot na form
    ''' </summary>
    Private Sub Nacist()

        Dim sqlCmd As New SqlClient.SqlCommand("SELECT Castka,Poznamka,Datum from MAJETEK_Odpisy where ID=@ID", NETCore.Database.Connection)
        sqlCmd.Parameters.AddWithValue("@ID", iID)
        Dim sqlReader As SqlClient.SqlDataReader
        'Nacteni dat do objektu
        sqlReader = sqlCmd.ExecuteReader()
        ' If no row matches iID, the controls keep their designer defaults.
        If sqlReader.Read() Then

            ' Appending "" turns a database NULL into an empty string, so Val yields 0 instead of
            ' failing.
            nm_Castka.Value = Val(sqlReader("Castka") & "")
            ' The same "" append lets a NULL note become an empty text box.
            txt_Poznamka.Text = Trim(sqlReader("Poznamka") & "")
            datum.Value = sqlReader("datum")

        End If

        NETCore.Database.Close(sqlReader, sqlCmd)
    End Sub


    ''' <summary>
    ''' Ulozeni hodnot
    ''' </summary>
    Private Sub Ulozit()


        ' The add-new flag is passed on, so the called routine decides between insert and update.
        NETCore.Estates.Estate.AddUcetniOdpis( _
      iID, iIDMajetek, _
      CType(datum.Value, Date), _
      NETCore.Database.cSysnum(nm_Castka.Value & ""), _
      txt_Poznamka.Text, iAddNewMode)

    End Sub

    ''' <summary>
    '''  Stisk tlacitka OK
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK : Me.Close()
    End Sub

    ''' <summary>
    ''' Stisk tlacitka storno
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel : Me.Close()
    End Sub

    Private Sub AddUcetniOdpis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
        ' Cancel in add-new mode removes the record with this ID, so an abandoned new entry is not
        ' kept.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And iAddNewMode Then

            Dim sqlCmd As New SqlClient.SqlCommand("DELETE Majetek_Odpisy  WHERE ID=@ID", NETCore.Database.Connection)
            sqlCmd.Parameters.AddWithValue("@ID", iID)
            sqlCmd.ExecuteNonQuery()
            NETCore.Database.Close(sqlCmd)
        End If

    End Sub


    Public Sub New(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        iID = ID
        iIDMajetek = IDMajetek
        iAddNewMode = AddNewMode
        ' Nacist runs only after iID is set, because its query filters on iID.
        Nacist()

    End Sub

    Private Sub UltraLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel2.Click
    End Sub
End Class
