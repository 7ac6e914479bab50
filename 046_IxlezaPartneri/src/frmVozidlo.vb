' Edits one vehicle record (plate, VIN, note, vehicle description) in SHOP_EnhancedInfo_SPZ for a
' partner, with an optional TecDoc vehicle link held as four IDs. The constructor stores the
' record ID, partner and open mode, then loads the row and the link IDs. The TecDoc dialog, opened
' by NButton1 or F2, replaces those IDs and the description. Saving updates the row by ID, and
' canceling a new record deletes it. The engine ID alone decides whether the form shows a TecDoc
' link and locks the description.
Imports Ixleza.Controls
Imports Ixleza.Controls.Enums
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmVozidlo

  ''' <summary>
  ''' Holds -1 until the constructor runs; save writes it to CustomerID.
  ''' </summary>
  Private iIDPartner As Integer = -1

#Region "Tecdoc"
  ''' <summary>
  ''' -1 means no link; Nacist loads these and save writes all four back.
  ''' </summary>
  Private IDCarType As Integer = -1
  Private IDCarManu As Integer = -1
  Private IDCarModel As Integer = -1
  Private IDCarEngine As Integer = -1
#End Region

  Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal Mode As Enums.OpenModeList)
    InitializeComponent()

    Me.ID = ID
    iIDPartner = IDPartner

    Me.OpenMode = Mode

    ' Must run after Me.ID is set, because the query filters on it.
    Nacist()
  End Sub

#Region "Nacist, Ulozit"
  Private Sub Nacist()
    Dim Cmd As New SqlClient.SqlCommand
    Dim DR As SqlClient.SqlDataReader = Nothing

    Cmd.Connection = Core.NETCore.Database.Connection

    Try
      Cmd.CommandText = "select * from SHOP_EnhancedInfo_SPZ where ID = " & ID
      DR = Cmd.ExecuteReader()

      If DR.Read Then
        ' Appending "" turns a DBNull column into an empty string before Trim.
        txtSPZ.Text = Trim(DR("SPZ") & "")
        txtVIN.Text = Trim(DR("VIN") & "")
        txtPoznamka.Text = Trim(DR("Description") & "")
        txtVozidlo.Text = Trim(DR("Search_Description") & "")

        ' Val("") is 0, so a NULL ID loads as 0 rather than -1; either value shows as unlinked.
        IDCarType = CInt(Val(DR("Search_CarTypeID") & ""))
        IDCarManu = CInt(Val(DR("Search_CarManuID") & ""))
        IDCarModel = CInt(Val(DR("Search_CarModelID") & ""))
        IDCarEngine = CInt(Val(DR("Search_CarEngineID") & ""))
      End If
      DR.Close()
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      Database.Close(DR, Cmd)

      ' Runs in Finally, so the label and read-only state match the IDs even when loading fails.
      SetButtonLayout()
    End Try
  End Sub
#End Region

#Region "NForm"
  Private Sub frmVozidlo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' F2 does the same as clicking NButton1.
    If e.KeyCode = Keys.F2 Then
      NButton1_Click(sender, New EventArgs)
    End If

  End Sub

  Private Sub frmVozidlo_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
    Dim Cmd As New SqlClient.SqlCommand
    Cmd.Connection = Core.NETCore.Database.Connection

    Try
      ' The parts are joined by tabs, giving "DELETE<tab>SHOP_EnhancedInfo_SPZ<tab>WHERE ID=n";
      ' T-SQL allows DELETE without FROM.
      Cmd.CommandText = "DELETE"
      Cmd.CommandText += vbTab & "SHOP_EnhancedInfo_SPZ"
      Cmd.CommandText += vbTab & "WHERE ID=" & ID
      Cmd.ExecuteNonQuery()
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      Database.Close(Cmd)
    End Try

  End Sub

  Private Sub frmVozidlo_OnSaveForm() Handles Me.OnSaveForm
    Dim Cmd As New SqlClient.SqlCommand

    Cmd.Connection = Core.NETCore.Database.Connection

    Try
      ' Uses UPDATE, so a row with this ID must already exist, including in SaveNew mode. Tabs act
      ' only as separators.
      Cmd.CommandText = "UPDATE"
      Cmd.CommandText += vbTab & vbTab & vbTab & "SHOP_EnhancedInfo_SPZ SET"
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & "CustomerID=" & iIDPartner & ", "
      ' Each CorrectSQLString call gets a per-column length: 10 for SPZ, 70 for VIN, 250 for
      ' Description and 150 for Search_Description.
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SPZ='" & Database.CorrectSQLString(txtSPZ.Text, 10) & "', "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VIN='" & Database.CorrectSQLString(txtVIN.Text, 70) & "', "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Description='" & Database.CorrectSQLString(txtPoznamka.Text, 250) & "', "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Search_Description='" & Database.CorrectSQLString(txtVozidlo.Text, 150) & "', "
      ' Only in SaveNew mode does this add "IDUserCreated=<user>, ". Otherwise it adds a space, so
      ' the comma sequence stays valid.
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & IIf(OpenMode = OpenModeList.SaveNew, " IDUserCreated=" & Core.CurrentConnection.mdCurrent.User.ID & ", ", " ") & " "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Search_CarTypeID=" & IDCarType & ", "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Search_CarManuID=" & IDCarManu & ", "
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Search_CarModelID=" & IDCarModel & ", "
      ' The last assignment has no comma because WHERE follows.
      Cmd.CommandText += vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Search_CarEngineID=" & IDCarEngine & " "
      Cmd.CommandText += "WHERE" & vbTab & vbTab & vbTab & "ID=" & ID
      Cmd.ExecuteNonQuery()
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      Database.Close(Cmd)
    End Try
  End Sub
#End Region

#Region "Actions"
#Region "TecDoc"
  Private Sub NButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NButton1.Click

    ' Passes the current IDs so the dialog can open on the existing selection.
    Dim frmOption As New frmVozidloTecDoc(IDCarType, IDCarManu, IDCarModel, IDCarEngine)

    If frmOption.ShowDialog() = Windows.Forms.DialogResult.OK Then
      IDCarType = frmOption.iCarTypeID
      IDCarManu = frmOption.iManuID
      IDCarModel = frmOption.iModelID
      IDCarEngine = frmOption.iEngineID

      ' The description is built from the three button captions, e.g. "Maker, Model, Engine".
      txtVozidlo.Text = frmOption.btnVyrobce.Text & ", " & frmOption.btnModel.Text & ", " & frmOption.btnMotor.Text
    End If

    ' Disposed only after its IDs and captions have been read.
    frmOption.Dispose()

    SetButtonLayout()
  End Sub

  Private Sub SetButtonLayout()

    ' Only an engine ID above 0 counts as a TecDoc link. The text box is then read-only, so it
    ' keeps the dialog's description.
    If IDCarEngine > 0 Then
      lblTecDocInfo.Text = "Nalezeno pomocí TecDoc"
      lblTecDocInfo.Appearance.ForeColor = Color.DarkSeaGreen
      txtVozidlo.ReadOnly = True
    Else
      lblTecDocInfo.Text = "Bez TecDoc vazby"
      lblTecDocInfo.Appearance.ForeColor = Color.DimGray
      txtVozidlo.ReadOnly = False
    End If

  End Sub

  Private Sub txtVozidlo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtVozidlo.EditorButtonClick
    If e.Button.Key = "Clear" Then
      txtVozidlo.Text = ""

      ' Setting the engine ID to -1 is what lets SetButtonLayout unlock the text box.
      IDCarEngine = -1
      IDCarManu = -1
      IDCarModel = -1

      SetButtonLayout()
    End If
  End Sub
#End Region

  Private Sub txtVozidlo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVozidlo.ValueChanged

  End Sub
#End Region

End Class
