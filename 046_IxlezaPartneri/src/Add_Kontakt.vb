' Provides a dialog for editing one contact row that belongs either to a company card or to a
' person card, where the card type picks the table used. The constructor stores the keys and loads
' the row into the controls. OK writes every control back with an UPDATE and closes the dialog
' only if that save succeeds. In add-new mode the row must already exist, because saving only
' updates it, and cancelling deletes it again. A base contact type below 1 means the detailed
' codebook type is used instead, and SetButtonLayout keeps the visible controls in line with that
' choice.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Ciselniky
Public Class Add_Kontakt
  ''' <summary>
  ''' Written as KontaktID by the company-card save and used as the filter in NacistKontaktySidla.
  ''' </summary>
  Dim iIDKarta As Integer = -1 'ID karty firmy zkazníkem
  ''' <summary>
  ''' Written as OsobaID only by the person-card save.
  ''' </summary>
  Dim iIDOsoba As Integer = -1 'ID karty osoby v ISu
  ''' <summary>
  ''' Selects the table for loading, saving and deleting: SYSTEM_Kontakty_SeznamKontaktu for company
  ''' cards, SYSTEM_Kontakty_Osoby_SeznamKontaktu for person cards.
  ''' </summary>
  Dim iIDTypKarty As AX_Kontakty_Telefony.cnt_TypKarty = AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy 'ID typu karty zákazníka
  Dim iAddNewMode As Boolean = False 'příznak, že se jedná o přídání nového kontaktu
  ''' <summary>
  ''' Stays False while the constructor loads data, so control events raised by filling the lists
  ''' are ignored until loading is done.
  ''' </summary>
  Dim Loaded As Boolean = False

  Public Sub New(ByVal ID As Integer, ByVal IDKarta As Integer, ByVal IDOsoba As Integer, ByVal IDTyp As AX_Kontakty_Telefony.cnt_TypKarty, ByVal AddNewMode As Boolean)

    ' Tato volání je vyžadováno návrháříem.
    InitializeComponent()

    ' Přidejte veškerou inicializaci po volání InitializeComponent().
    Me.ID = ID
    ' ID must be assigned before Nacist runs, because every query filters on it.
    iIDKarta = IDKarta
    iIDOsoba = IDOsoba
    iIDTypKarty = IDTyp
    iAddNewMode = AddNewMode
    Nacist()
    ' Set only after Nacist, whose Finally block already calls SetButtonLayout, so the guard in
    ' cboTypZakladni_ValueChanged skips the events raised while loading.
    Loaded = True
  End Sub

  Private Sub CboTypKontaktuID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboTypKontaktu.ValueChanged
    Try
      'nastavit název kontaktu
      If Me.CboTypKontaktu.Visible AndAlso Me.CboTypKontaktu.Items.Count > 0 Then
        ' Any exception here, for example from a missing selected item, is swallowed and leaves
        ' the label unchanged.
        Label2.Text = Ciselnik.GetItem(Me.CboTypKontaktu.SelectedItem.DataValue, 4)
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub Add_Kontakt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    'zrušit zálždkový záznam
    If iAddNewMode And Me.DialogResult() = Windows.Forms.DialogResult.Cancel Then
      Dim sqlSelect As System.Data.SqlClient.SqlCommand
      Select Case iIDTypKarty
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy 'kontakt ve firmě
          sqlSelect = New System.Data.SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_SeznamKontaktu where ID=" & ID, Database.Connection)
          sqlSelect.ExecuteNonQuery()
          Database.Close(sqlSelect)
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaOsoby 'kontakt u osoby
          sqlSelect = New System.Data.SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Osoby_SeznamKontaktu where ID=" & ID, Database.Connection)
          sqlSelect.ExecuteNonQuery()
          Database.Close(sqlSelect)
      End Select
    End If
  End Sub

  Private Sub Nacist()
    Try
      Dim sqlSelect As New System.Data.SqlClient.SqlCommand
      Select Case iIDTypKarty
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy 'kontakt ve firmě
          ' Val(field & "") turns a NULL column into 0, and flag columns count as checked only
          ' when they equal 1.
          sqlSelect = New System.Data.SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_SeznamKontaktu where ID=" & ID, Database.Connection)
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaOsoby  'kontakt u osoby
          sqlSelect = New System.Data.SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Osoby_SeznamKontaktu where ID=" & ID, Database.Connection)
      End Select
      ' If the card type matches neither case, the command has no text, ExecuteReader throws, and
      ' the error goes to ErrorHandler.
      Dim SqlidrKontakty As System.Data.SqlClient.SqlDataReader = sqlSelect.ExecuteReader()
      Try
          If SqlidrKontakty.Read() Then
            Core.NETCore.Partneri.UI.FillListOfBaseContactTypes(Me.cboTypZakladni, Val(SqlidrKontakty("TypKontaktuID") & ""))
            ' The codebook 31 list is filled with the row's TypKontaktuID preselected, and the
            ' same value is passed to the base type list.
            Ciselnik.FillList(31, CboTypKontaktu, 1, Val(SqlidrKontakty("TypKontaktuID") & ""), False, " ", Core.CoreOld.enums_CntrSortType.cnt_SortNone, Core.CoreOld.enums_CntrSortOrder.cnt_SortAscending)
            cboKontakt.Text = Trim(SqlidrKontakty("ObsahKontaktu") & "")
            TxtPoznamka.Text = Trim(SqlidrKontakty("Popis") & "")
            ChkHlavni.Checked = IIf(Val(SqlidrKontakty("Je_Hlavni") & "") = 1, True, False)
            chkObchod.Checked = IIf(Val(SqlidrKontakty("TypO") & "") = 1, True, False)
            chkAdministrativa.Checked = IIf(Val(SqlidrKontakty("TypA") & "") = 1, True, False)
            chkTechnicky.Checked = IIf(Val(SqlidrKontakty("TypT") & "") = 1, True, False)
          End If
      Finally
        Database.Close(SqlidrKontakty, sqlSelect)
      End Try
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    Finally
      ' Runs even when loading fails, so the detailed type combo's visibility always matches the
      ' base type selection.
      SetButtonLayout()
    End Try
  End Sub

  Private Sub SetButtonLayout()

    ' For example, a base type value of 0 or no selection shows the detailed type combo, while a
    ' value of 3 hides it and sets the label to "Kontakt".
    If Me.cboTypZakladni.SelectedItem Is Nothing OrElse Me.cboTypZakladni.SelectedItem.DataValue < 1 Then
      Me.CboTypKontaktu.Visible = True
    Else
      Me.CboTypKontaktu.Visible = False
      Me.Label2.Text = "Kontakt"
    End If


  End Sub

  ''' <summary>
  ''' Reloads cboKontakt with every company-card contact of iIDKarta, whatever the card type of this
  ''' dialog.
  ''' </summary>
  Public Sub NacistKontaktySidla()
    Try
      cboKontakt.Clear()

      Dim sSql As String = "SELECT     SYSTEM_Kontakty_SeznamKontaktu.ID, " & _
      "			SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu_Unicode, " & _
      "			SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID," & _
      "			a_Ciselnik.Val_1 as Typ, " & _
      "			CASE WHEN LEN(ISNULL(SYSTEM_Kontakty_SeznamKontaktu.Popis,'')) > 0 THEN  SYSTEM_Kontakty_SeznamKontaktu.Popis + ' - ' + SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu " & _
      "ELSE SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu " & _
      "END as Kontakt" & _
      " FROM		SYSTEM_Kontakty_SeznamKontaktu " & _
      "			LEFT JOIN  " & _
      "			a_Ciselnik " & _
      "			ON  a_Ciselnik.ID = SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID" & _
      "  WHERE		KontaktID=" & iIDKarta & _
      " ORDER BY	Typ DESC  "

      Dim sqlCommand As New SqlClient.SqlCommand(sSql, Database.Connection)
      Dim dr As SqlClient.SqlDataReader = sqlCommand.ExecuteReader()
      Try
        While dr.Read()
          ' Each item stores the row ID as its value and the composed Kontakt text for display.
          cboKontakt.Items.Add(dr("ID"), dr("Kontakt"))
        End While
      Finally
        Database.Close(dr, sqlCommand)
      End Try

    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    End Try

  End Sub

  ''' <summary>
  ''' Returns False only when an exception was handled; an UPDATE that matches no row still returns
  ''' True.
  ''' </summary>
  Function Ulozit() As Boolean
    Try
      Dim KontaktTyp As Integer = -1

      ' For example, a base value of 3 saves type 3, and a base value of 0 with detailed type 12
      ' saves 12. With no selection, the NullReferenceException is caught and the method returns
      ' False.
      If Me.cboTypZakladni.SelectedItem.DataValue < 1 Then
        KontaktTyp = Me.CboTypKontaktu.SelectedItem.DataValue
      Else
        KontaktTyp = Me.cboTypZakladni.SelectedItem.DataValue
      End If
      Select Case iIDTypKarty
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy 'kontakt ve firmě
          Dim sqlSelect As System.Data.SqlClient.SqlCommand
          ' The company branch sets KontaktID from iIDKarta, and the person branch sets OsobaID
          ' from iIDOsoba. Both store the trimmed text and also a normalized copy in
          ' ObsahKontaktu_Unicode.
          sqlSelect = New System.Data.SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_SeznamKontaktu  SET TypKontaktuID=" & KontaktTyp & ", " & _
                  "KontaktID=" & iIDKarta & ", " & _
                  "ObsahKontaktu='" & Database.CorrectSQLString(Trim(cboKontakt.Text), 255) & "', " & _
                  "Popis='" & Database.CorrectSQLString(Trim(TxtPoznamka.Text), 1500) & "', " & _
                  "Je_Hlavni=" & IIf(ChkHlavni.Checked, 1, 0) & ", " & _
                  "TypO=" & IIf(chkObchod.Checked, 1, 0) & ", " & _
                  "TypA=" & IIf(chkAdministrativa.Checked, 1, 0) & ", " & _
                  "TypT=" & IIf(chkTechnicky.Checked, 1, 0) & ", " & _
          "ObsahKontaktu_Unicode='" & Database.CorrectSQLString(Core.Utils.UtilsString.Normalize(Trim(cboKontakt.Text)), 255) & "' " & _
                  "where ID = " & ID, Database.Connection)

          sqlSelect.ExecuteNonQuery()
          Database.Close(sqlSelect)
        Case AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaOsoby 'kontakt u osoby
          Dim sqlSelect As System.Data.SqlClient.SqlCommand
          sqlSelect = New System.Data.SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Osoby_SeznamKontaktu  SET TypKontaktuID=" & KontaktTyp & ", " & _
                  "OsobaID=" & iIDOsoba & ", " & _
                  "ObsahKontaktu='" & Database.CorrectSQLString(Trim(cboKontakt.Text), 255) & "', " & _
                  "Popis='" & Database.CorrectSQLString(Trim(TxtPoznamka.Text), 1500) & "', " & _
                  "Je_Hlavni=" & ChkHlavni.CheckState & ", " & _
                  "TypO=" & IIf(chkObchod.Checked, 1, 0) & ", " & _
                  "TypA=" & IIf(chkAdministrativa.Checked, 1, 0) & ", " & _
                  "TypT=" & IIf(chkTechnicky.Checked, 1, 0) & ", " & _
          "ObsahKontaktu_Unicode='" & Database.CorrectSQLString(Core.Utils.UtilsString.Normalize(Trim(cboKontakt.Text)), 255) & "' " & _
                  "where ID = " & ID, Database.Connection)
          sqlSelect.ExecuteNonQuery()
          Database.Close(sqlSelect)
      End Select
      Return True
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
      Return False
    End Try

  End Function

  Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click

    ' Ulozit handles its own errors and does not rethrow; after a failed save the dialog stays
    ' open.
    If Not Ulozit() Then Exit Sub

    ' Setting OK before Close stops the FormClosing handler from deleting the newly added row.
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    ' Cancel makes the FormClosing handler delete the row in add-new mode.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub BtnCisTypKont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisTypKont.Click
    Try
      ' Opens codebook 31 with the current detailed type; with no selected item the exception is
      ' handled below.
      Dim ciselnikCntr As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(31, CboTypKontaktu.SelectedItem.DataValue, Me, "")
      ' A returned cn_ID of -1 leaves the list as it is; any other ID refills the list with that
      ' entry selected.
      If ciselnikCntr.cn_ID <> -1 Then Ciselnik.FillList(31, CboTypKontaktu, 1, ciselnikCntr.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.cnt_SortNone, Core.CoreOld.enums_CntrSortOrder.cnt_SortAscending)
    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    End Try
  End Sub

  Private Sub cboTypZakladni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypZakladni.ValueChanged
    ' Ignores changes raised while the constructor is still filling the controls.
    If Loaded = False Then Exit Sub

    SetButtonLayout()
  End Sub
End Class
