' A dialog for editing one text line of an issue document, stored as a row in DOKLADY_Polozky and
' looked up by iID. The constructor stores the IDs, has Nacist load the name, the note and the
' sign of the quantity, and lets CtlCeny1 load the prices. It then locks or unlocks the controls
' according to the read-only flag. Closing with OK runs ValidateForm and Ulozit, and stops the
' close if either fails. Any other close in add-new mode deletes the row, so the row must already
' exist even for a new item, because Nacist reads it and Ulozit only updates it.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Excep

Namespace Forms.Vydejky
Public Class Add_Polozka_text

  ''' <summary>
  ''' When True, a non-OK close deletes the row and Nacist sets the quantity to 1; the accounting
  ''' buttons clear it once they have saved.
  ''' </summary>
  Private AddNewMode As Boolean = False

  Private Loaded As Boolean = False

  Dim iIDVydejka As Integer = -1
  Dim iID As Integer = -1
  Dim iKurz As Double = 1.0
  Dim iIDMenaCizi As Integer = -1
  Dim iIDMena As Integer = -1
  Dim iIDKontakt As Integer = -1
  Dim iReadOnly As Boolean = False
  Dim iReadOnlyMsg As String = ""
  ''' <summary>
  ''' Set by Ulozit when saving fails; callers check it right after calling Ulozit to stop the close
  ''' or the follow-up editor.
  ''' </summary>
  Dim iUlozitChyba As Boolean = False

  Public Sub New(ByVal ID As Integer, ByVal IDVydejka As Integer, ByVal IDMena As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal InterniVydejka As Boolean, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)

    InitializeComponent()

    Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

    iID = ID
    iIDVydejka = IDVydejka
    iKurz = Kurz
    iIDMena = IDMena
    iIDMenaCizi = IDMenaCizi
    iIDKontakt = IDKontakt

    Me.AddNewMode = AddNewMode
    iReadOnly = isReadOnly
    iReadOnlyMsg = isReadOnlyMsg

    Nacist()

    ' In read-only mode every editing control and both confirming buttons are disabled, so the
    ' dialog can end only without saving unless a supervisor unlocks it.
    If iReadOnly Then

      ' Only supervisors get the unlock button; pressing it raises OnUlock, which is handled
      ' below.
      If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Then
        InfoLabel1.UnlockButton = True
      End If
      InfoLabel1.InfoType = 4
      InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)


      CtlCeny1.Enabled = False
      chkMinusem.Enabled = False
      BtnOK.Enabled = False
      BtnRetry.Enabled = False
      BtnPredkontace.Enabled = False
      BtnCleneniDPH.Enabled = False
    Else

      CtlCeny1.Enabled = True
      chkMinusem.Enabled = True
      InfoLabel1.ResetInfoText()
      BtnOK.Enabled = True
      BtnRetry.Enabled = True
      BtnPredkontace.Enabled = True
      BtnCleneniDPH.Enabled = True

    End If
    Loaded = True
  End Sub

  ''' <summary>
  ''' Re-enables exactly the controls that the read-only branch of the constructor disabled.
  ''' </summary>
  Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
    CtlCeny1.Enabled = True
    chkMinusem.Enabled = True
    InfoLabel1.ResetInfoText()
    BtnOK.Enabled = True
    BtnRetry.Enabled = True
    BtnPredkontace.Enabled = True
    BtnCleneniDPH.Enabled = True
  End Sub


  Private Sub Nacist()
    Dim Cmd As New SqlClient.SqlCommand
    Dim rs As SqlClient.SqlDataReader
    Try
      Cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=@ID"
      Cmd.Parameters.AddWithValue("@ID", iID)
      Cmd.Connection = Core.NETCore.Database.Connection
      rs = Cmd.ExecuteReader()

      If rs.Read Then
        TxtPolozka.Text = Trim(rs.Item("Nazev_2") & "")
        ' The checkbox mirrors the sign of the stored quantity: for example, -2 checks it, while 0
        ' or 2 clears it.
        If Database.cSysnum(rs.Item("Mnozstvi_Vydej") & "") < 0 Then
          chkMinusem.Checked = True
        Else
          chkMinusem.Checked = False
        End If
        ' The price control loads its own data for the same item; it is reached only when the row
        ' was found.
        CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, -1, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Vydejka)
        TxtPoznamka.Text = Trim(rs.Item("Poznamka") & "")
      End If

      ' A new item starts at quantity 1, replacing whatever CtlCeny1 loaded.
      If AddNewMode Then

        CtlCeny1.Mnozstvi = 1

      End If

    Catch Ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(Ex, Reflection.MethodBase.GetCurrentMethod)
    Finally
      ' The reader and command are closed whether or not the read succeeded.
      Core.NETCore.Database.Close(rs, Cmd)
      Loaded = True
    End Try
  End Sub

  Private Sub Ulozit()
    Dim Cmd As New SqlClient.SqlCommand
    Cmd.Connection = Core.NETCore.Database.Connection
    ' Cleared first so that a failure from an earlier attempt doesn't block this save.
    iUlozitChyba = False

    Try
      ' Writes iIDVydejka into the ID_Prijemka column and sets fixed constants for type, movement
      ' kind, stock flags and rounding. Only the parent, note, name and ID are parameters, and the
      ' vbTab characters are just SQL whitespace.
      Cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY_Polozky SET" & vbTab & vbTab & vbTab & vbTab & _
                        "ID_Prijemka=@ID_Prijemka, " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "ID_Typ=" & 7 & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "ID_DruhPohybu=" & 2 & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "PrijmoutNaSklad=" & 0 & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "PrijmutoNaSklad=" & 0 & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "Poznamka= @Poznamka, " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "Nazev_2= @Nazev_2, " & vbTab & vbTab & vbTab & vbTab & vbTab & _
                        "Je_Zaokrouhleni=" & 0 & " WHERE" & vbTab & vbTab & "ID=@ID"
      Cmd.Parameters.AddWithValue("@ID_Prijemka", iIDVydejka)
      ' Both texts are cut to 80 characters, so a 100-character note keeps its first 80.
      Cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text, 80))
      Cmd.Parameters.AddWithValue("@Nazev_2", Strings.Left(TxtPolozka.Text, 80))
      Cmd.Parameters.AddWithValue("@ID", iID)
      Cmd.ExecuteNonQuery()

      ' Prices and the minus flag are saved only after the UPDATE above succeeds.
      CtlCeny1.Ulozit(iID, chkMinusem.Checked, 0)

    Catch Ex As Exception
      ' An exception from the UPDATE or from CtlCeny1.Ulozit lands here and marks the save as
      ' failed.
      iUlozitChyba = True
      Core.NETCore.UI.ErrorHandler.HandleErr(Ex, Reflection.MethodBase.GetCurrentMethod)
    Finally
      Core.NETCore.Database.Close(Cmd)


    End Try

  End Sub



  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    ' Saving happens in the Closing handler, not here.
    DialogResult = Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
    ' Behaves exactly like BtnOK: it sets OK and leaves saving to Closing.
    DialogResult = Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  ''' <summary>
  ''' Checks run in order and stop at the first failure with a message: a non-blank name, a non-zero
  ''' quantity (negative passes), then a non-zero CenaMO.
  ''' </summary>
  Private Function ValidateForm() As Boolean

    If Trim(TxtPolozka.Text) = "" Then
      UI.MsgboxTranslated(1050, MsgBoxStyle.Information)
      TxtPolozka.Focus()
      Return False
    End If

    If CtlCeny1.Mnozstvi = 0 Then
      UI.MsgboxTranslated(1048, MsgBoxStyle.Information)
      CtlCeny1.nmeMnozstvi.Focus()
      Return False
    End If
    If CtlCeny1.CenaMO = 0 Then
      UI.MsgboxTranslated(1049, MsgBoxStyle.Information)

      Return False
    End If

    Return True
  End Function

  Private Sub DeleteOnCancelNew()
    Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
  End Sub

  ''' <summary>
  ''' On OK an invalid form or a failed save cancels the close; on any other result a new item's row
  ''' is removed.
  ''' </summary>
  Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    If DialogResult = Windows.Forms.DialogResult.OK Then
      If ValidateForm Then
        Ulozit()
        If iUlozitChyba Then e.Cancel = True
      Else
        e.Cancel = True
      End If
    Else
      If AddNewMode Then
        DeleteOnCancelNew()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Puts the focus on the name field each time the form is activated; any exception from Focus is
  ''' ignored.
  ''' </summary>
  Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    Try
      TxtPolozka.Focus()

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' For a new item the user must confirm, and the item is validated and saved before the posting
  ''' editor opens. AddNewMode is then cleared so a later cancel won't delete the saved row, and
  ''' answering No opens nothing.
  ''' </summary>
  Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
    If AddNewMode Then
      If UI.MsgboxTranslated(846, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        If Not ValidateForm() Then Exit Sub
        Ulozit()
        If iUlozitChyba Then Exit Sub
        AddNewMode = False
      Else
        Exit Sub
      End If
    End If
    Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
  End Sub

  ''' <summary>
  ''' Same confirm, validate, save and clear-AddNewMode sequence as for posting, before the VAT
  ''' breakdown editor opens.
  ''' </summary>
  Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
    If AddNewMode Then
      If UI.MsgboxTranslated(847, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        If Not ValidateForm() Then Exit Sub
        Ulozit()
        If iUlozitChyba Then Exit Sub
        AddNewMode = False
      Else
        Exit Sub
      End If
    End If
    Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
  End Sub


End Class
End Namespace
