' Loads one row of IOS_PravidlaVyrobcu into a form so it can be edited, then writes it back. The
' constructor stores the rule and IDDodavatel ids and calls Nacist. Nacist first fills the
' cboVyrobce list from Tecdoc_Brands and the fixed rule-type list, then reads the row and selects
' the matching entries. The selected rule type decides which inputs are enabled. Base-form events
' save the edits with an UPDATE, delete the row when a new record is cancelled, and always report
' the form as valid.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.IOS
Public Class FDPravidloVyrobce
    ''' <summary>
    ''' Stays -1 until the constructor assigns it; it is written into ID_Kontakt on save.
    ''' </summary>
    Dim IDDodavatel As Integer = -1
    ''' <summary>
    ''' Key of the IOS_PravidlaVyrobcu row that this form loads, updates and may delete; -1 until
    ''' the constructor sets it.
    ''' </summary>
    Dim IDPravidla As Integer = -1

    Public Sub New(ByVal IDPravidla As Integer, ByVal IDDodavatel As Integer, ByVal Mode As Enums.OpenModeList)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()
        ' Both ids must be assigned before Nacist runs, because its query and the later save and
        ' delete all use IDPravidla.
        Me.IDPravidla = IDPravidla
        Me.IDDodavatel = IDDodavatel
        Me.OpenMode = Mode
        Nacist()

        ' Přidat libovolný inicializační kód po volání InitializeComponent().

    End Sub


    ''' <summary>
    ''' Both combos are filled before the row is read, so the values read from the row have items to
    ''' match. If no row matches, TypPravid stays -1 and the "&lt;not set&gt;" item (-1) is
    ''' selected, while the type stays on the first item.
    ''' </summary>
    Private Sub Nacist()

        Dim com As SqlCommand
        com = New SqlCommand
        com.Connection = Database.Connection
        Dim rd As SqlDataReader
        Dim TypPravid As Integer = -1
        Dim Typ As String = ""

        Try
            FillVyrobci()
            FillPravidla()
            com.CommandText = "select * from IOS_PravidlaVyrobcu where ID = " & IDPravidla
            rd = com.ExecuteReader()
            While rd.Read
                txtPrefix.Text = Trim(rd("Prefix") & "")
                txtZnacka.Text = Trim(rd("Znacka") & "")
                txtOdrezatPred.Text = Trim(rd("Odrezat") & "")
                txtOdrezatZa.Text = Trim(rd("OdrezatZa") & "")
                txtObjednaciKod.Text = Trim(rd("Cizi_Kod") & "")
                txtPoznamka.Text = Trim(rd("Poznamka") & "")
                ' The stored number is cast straight to CheckState, mirroring the save, which
                ' writes the state's numeric value.
                chkZalozitAutomatickyNovyProdukt.CheckState = CType(rd("ZalozitAutomatickyNovyProdukt"), CheckState)
                'zjisteni typu pravidla
                TypPravid = Val(rd("ID_Vyrobce") & "")
                Typ = Trim(rd("Typ") & "")
            End While
            For i As Integer = 0 To Me.cboVyrobce.Items.Count - 1
                If cboVyrobce.Items(i).DataValue = TypPravid Then
                    cboVyrobce.SelectedIndex = i
                End If
            Next
            Dim ind As Integer = -1
            ' Turns the stored letter into the same 1–5 numbering used by the selection handler's
            ' cases. An unknown or empty letter leaves ind at -1, so nothing matches and
            ' FillPravidla's first item stays selected.
            Select Case Typ
                Case "p"
                    ind = 1
                Case "i"
                    ind = 2
                Case "v"
                    ind = 3
                Case "w"
                    ind = 4
                Case "z"
                    ind = 5
            End Select
            For i As Integer = 0 To Me.cboPravidlaVyrobcu.Items.Count - 1
                If cboPravidlaVyrobcu.Items(i).DataValue = ind Then
                    ' Index ind - 1 relies on FillPravidla adding the items in the order p, i, v,
                    ' w, z, so "v" (ind 3) lands on position 2.
                    cboPravidlaVyrobcu.SelectedIndex = ind - 1
                End If
            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(com)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the fixed list of rule types. Selecting index 0 gives a default before Nacist
    ''' applies the stored type.
    ''' </summary>
    Private Sub FillPravidla()
        cboPravidlaVyrobcu.Items.Clear()
        cboPravidlaVyrobcu.Items.Add(IOS.PravidlaVyrobcu.p, "P - objednaci kod začíná")
        cboPravidlaVyrobcu.Items.Add(IOS.PravidlaVyrobcu.i, "I - individualni")
        cboPravidlaVyrobcu.Items.Add(IOS.PravidlaVyrobcu.v, "V - hledej ve sloupečku značka")
        cboPravidlaVyrobcu.Items.Add(IOS.PravidlaVyrobcu.w, "W - hledej ve sloupečku prefix")
        cboPravidlaVyrobcu.Items.Add(IOS.PravidlaVyrobcu.z, "Z - koncový výrobce (není určen jiný)")
        cboPravidlaVyrobcu.SelectedIndex = 0
    End Sub

    Private Sub FillVyrobci()
        Dim com As New SqlCommand
        Dim rd As SqlDataReader = Nothing
        com.Connection = Database.Connection

        Try
            cboVyrobce.Items.Clear()
            ' -1 serves as the "no manufacturer" value. An empty row leaves TypPravid at -1, which
            ' selects this item.
            cboVyrobce.Items.Add(-1, "<not set>")
            com.CommandText = "select TecDoc_Id as ID_Vyrobce, Name as Nazev from Tecdoc_Brands order by Nazev"
            rd = com.ExecuteReader()
            While rd.Read
                ' The item's value is the Tecdoc id, and its text shows the id and the name, e.g.
                ' "12 - name".
                cboVyrobce.Items.Add(rd("ID_Vyrobce"), rd("ID_Vyrobce") & " - " & rd("Nazev"))
            End While
            cboVyrobce.SelectedIndex = 0
        Catch ex As Exception
            ' On failure the error text is shown and the list keeps whatever was added before the
            ' error. Finally still closes the reader and the command.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod().ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            Return
        Finally
            Database.Close(rd, com)
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of the letter mapping in Nacist: it gives the single letter stored in the Typ column
    ''' on save. Any other value gives "".
    ''' </summary>
    Public Function GetTyp(ByVal pravidlo As IOS.PravidlaVyrobcu) As String
        Select Case pravidlo
            Case IOS.PravidlaVyrobcu.p
                Return "p"
            Case IOS.PravidlaVyrobcu.v
                Return "v"
            Case IOS.PravidlaVyrobcu.i
                Return "i"
            Case IOS.PravidlaVyrobcu.w
                Return "w"
            Case IOS.PravidlaVyrobcu.z
                Return "z"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Enables only the inputs the chosen rule uses; Poznamka stays enabled for every type. It also
    ''' runs when Nacist or FillPravidla change the selection, so the fields follow the loaded type.
    ''' </summary>
    Private Sub cboPravidlaVyrobcu_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPravidlaVyrobcu.SelectionChanged
        Dim ind As Integer = cboPravidlaVyrobcu.SelectedItem.DataValue
        Select Case ind
            Case 1 'p - objednaci kod základ
                lbPrefix.Enabled = True
                txtPrefix.Enabled = True
                lblZnacka.Enabled = False
                txtZnacka.Enabled = False
                lblObjednaciKod.Enabled = False
                txtObjednaciKod.Enabled = False
                txtPoznamka.Enabled = True
            Case 2 'i
                ' For type i, frmIOS.PouzivatPrefix is checked first and wins over
                ' PouzivatVyrobce. When neither is set, prefix, znacka and objednaci kod are all
                ' enabled.
                If frmIOS.PouzivatPrefix = True Then
                    lbPrefix.Enabled = True
                    txtPrefix.Enabled = True
                    lblZnacka.Enabled = False
                    txtZnacka.Enabled = False
                    lblObjednaciKod.Enabled = True
                    txtObjednaciKod.Enabled = True
                    txtPoznamka.Enabled = True
                ElseIf frmIOS.PouzivatVyrobce Then
                    lbPrefix.Enabled = False
                    txtPrefix.Enabled = False
                    lblZnacka.Enabled = True
                    txtZnacka.Enabled = True
                    lblObjednaciKod.Enabled = True
                    txtObjednaciKod.Enabled = True
                    txtPoznamka.Enabled = True
                Else
                    lbPrefix.Enabled = True
                    txtPrefix.Enabled = True
                    lblZnacka.Enabled = True
                    txtZnacka.Enabled = True
                    lblObjednaciKod.Enabled = True
                    txtObjednaciKod.Enabled = True
                    txtPoznamka.Enabled = True
                End If
            Case 3 'v
                lbPrefix.Enabled = False
                txtPrefix.Enabled = False
                lblZnacka.Enabled = True
                txtZnacka.Enabled = True
                lblObjednaciKod.Enabled = False
                txtObjednaciKod.Enabled = False
                txtPoznamka.Enabled = True
            Case 4 'W
                lbPrefix.Enabled = True
                txtPrefix.Enabled = True
                lblZnacka.Enabled = False
                txtZnacka.Enabled = False
                lblObjednaciKod.Enabled = False
                txtObjednaciKod.Enabled = False
                txtPoznamka.Enabled = True
            Case 5 'z
                lbPrefix.Enabled = False
                txtPrefix.Enabled = False
                lblZnacka.Enabled = False
                txtZnacka.Enabled = False
                lblObjednaciKod.Enabled = False
                txtObjednaciKod.Enabled = False
                txtPoznamka.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Saving only updates an existing row, so the row with IDPravidla exists before the form
    ''' opens. Cancelling a new record removes it here.
    ''' </summary>
    Private Sub FDPravidloVyrobce_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim com As New SqlCommand
        com.Connection = Database.Connection
        Try
            com.CommandText = "DELETE IOS_PravidlaVyrobcu  WHERE	ID=" & IDPravidla
            com.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return
        Finally
            Database.Close(com)
        End Try
    End Sub

    Private Sub FDPravidloVyrobce_OnSaveForm() Handles Me.OnSaveForm
        Dim com As New SqlCommand
        com.Connection = Database.Connection
        Try
            ' The type letter, IDDodavatel, the manufacturer id and the checkbox state are joined
            ' into the SQL text. The trimmed text fields go in as parameters below. Converting the
            ' CheckState to String gives its number, e.g. Checked becomes
            ' "ZalozitAutomatickyNovyProdukt = 1".
            com.CommandText = "UPDATE		IOS_PravidlaVyrobcu SET		" & _
                              "Typ='" & GetTyp(cboPravidlaVyrobcu.SelectedItem.DataValue) & "'," & _
                              "            ID_Kontakt = " & IDDodavatel & "," & _
                              "            Prefix = @Prefix," & _
                              "            Znacka = @Znacka," & _
                              "            Cizi_Kod = @Cizi_Kod," & _
                              "            Odrezat = @Odrezat," & _
                              "            OdrezatZa = @OdrezatZa," & _
                              "            Poznamka = @Poznamka," & _
                              "            ID_Vyrobce = " & Trim(cboVyrobce.SelectedItem.DataValue) & "," & _
                              "            ZalozitAutomatickyNovyProdukt = " & Trim(CType(chkZalozitAutomatickyNovyProdukt.CheckState, String)) & _
                              " WHERE		ID=" & IDPravidla
            com.Parameters.AddWithValue("@Prefix", Trim(txtPrefix.Text))
            com.Parameters.AddWithValue("@Znacka", Trim(txtZnacka.Text))
            com.Parameters.AddWithValue("@Cizi_Kod", Trim(txtObjednaciKod.Text))
            com.Parameters.AddWithValue("@Odrezat", Trim(txtOdrezatPred.Text))
            com.Parameters.AddWithValue("@OdrezatZa", Trim(txtOdrezatZa.Text))
            com.Parameters.AddWithValue("@Poznamka", Trim(txtPoznamka.Text))
            com.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return
        Finally
            Database.Close(com)
        End Try
    End Sub

    ''' <summary>
    ''' No checks are made; saving always goes ahead.
    ''' </summary>
    Private Sub FDPravidloVyrobce_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        Valid = True
    End Sub

End Class
