' A form that edits one row of DOKLADY_Zapocty, which links a document (doklad) to an offset and
' records the amount used from it. Each constructor fills the offset, type and row fields, then
' calls Nacist, which takes the currency and rate from the offset and loads the saved amount,
' document and note. Choosing a document checks that its currency matches the offset and prefills
' the remaining amount, signed by type. Validation and saving run through the form's
' OnValidateForm and OnSaveForm events, and saving only updates the existing row.
Imports System.Reflection

Public Class AddPolozkaZapocet
#Region "Deklarace"
    ''' <summary>
    ''' Primary key of the DOKLADY_Zapocty row being edited; every load, update and delete targets
    ''' this ID.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDZapocet As Integer = -1
    ''' <summary>
    ''' When true and no document is linked yet, Nacist opens the document picker. Saving sets it
    ''' back to False.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private iTypZobrazeni As Core.NETCore.Doklady.Ostatni.Enums.TypDkl
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Chosen from the RateDivide setting; it decides whether OnSaveForm divides or multiplies by
    ''' iKurz.
    ''' </summary>
    Private Divide As Boolean = False
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Both values come from the offset in Nacist, so the item's amount is always in the offset's
    ''' currency. iKurz stays 1 until then.
    ''' </summary>
    Private iIDMenaCizi As Integer = -1
    Private iKurz As Double = 1
#End Region
#Region "Fce"

    ''' <summary>
    ''' Used when the caller already knows the offset, the type and the contact that filters the
    ''' document picker.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal Typ As Core.NETCore.Doklady.Ostatni.Enums.TypDkl, ByVal IDZapocet As Integer, IDKontakt As Integer, Optional ByVal AddNewMode As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Divide = Core.Setting.SettingForMenaKurz.RateDivide
        Me.iID = ID
        Me.iIDZapocet = IDZapocet
        Me.AddNewMode = AddNewMode
        Me.OpenMode = IIf(AddNewMode, Ixleza.Controls.Enums.OpenModeList.Add, Ixleza.Controls.Enums.OpenModeList.CheckAccess)
        Me.iIDKontakt = IDKontakt
        Me.iTypZobrazeni = Typ
        ' Both types show only unpaid documents in the picker; any other type keeps the picker's
        ' default state.
        Select Case Typ
            Case Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Pohledavky
                Me.AX_Doklad1.ViewStavUhrady = Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Neuhrazeny
            Case Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Obligace
                Me.AX_Doklad1.ViewStavUhrady = Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Neuhrazeny
        End Select
        ' Nacist reads iIDZapocet and iIDKontakt, so it has to run after they are assigned.
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' This constructor reads the offset and type from the saved row and leaves the contact at
    ''' its default (-1).
    ''' </summary>
    Public Sub New(ByVal ID As Integer, AddNewMode As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.OpenMode = IIf(AddNewMode, Ixleza.Controls.Enums.OpenModeList.Add, Ixleza.Controls.Enums.OpenModeList.CheckAccess)
        Me.AddNewMode = AddNewMode
        Me.iID = ID
        Divide = Core.Setting.SettingForMenaKurz.RateDivide
        ' The offset ID must be read before Nacist runs. If no row matches, the type and offset
        ' keep their defaults.
        Dim cmdRow As New SqlClient.SqlCommand("SELECT ID_Typ, ID_Zapocet from DOKLADY_Zapocty where ID=@ID", Core.NETCore.Database.Connection)
        cmdRow.Parameters.AddWithValue("@ID", ID)
        Dim sdrRow As SqlClient.SqlDataReader = cmdRow.ExecuteReader
        If sdrRow.Read Then
            ' Appending an empty string and calling Val turns a DBNull column into 0 instead of
            ' throwing.
            Me.iTypZobrazeni = CInt(Val(sdrRow("ID_Typ") & ""))
            Me.iIDZapocet = CInt(Val(sdrRow("ID_Zapocet") & ""))
        End If
        Core.NETCore.Database.Close(sdrRow, cmdRow)
        Nacist()
        Loaded = True
    End Sub

    Private Sub Nacist()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim sdr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            Me.iIDMenaCizi = Core.NETCore.Doklady.UniversalController.IDMenaCizi(iIDZapocet)
            ' The rate is the offset's rate, not the document's. OnSaveForm uses it to convert the
            ' foreign amount.
            Me.iKurz = Core.NETCore.Doklady.UniversalController.Castka(iIDZapocet).Kurz
            Me.LblMenaNase.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Me.iIDMenaCizi, 2)
            Me.AX_Doklad1.IDKontakt = Me.iIDKontakt


            cmd.CommandText = "SELECT * from DOKLADY_Zapocty where ID=" & Me.iID
            sdr = cmd.ExecuteReader
            If sdr.Read Then

                ' The stored foreign amount is shown with three decimals.
                Me.nm_CastkaCizi.Text = Format(Core.NETCore.Database.cSysnum(sdr("Castka_Pouzita_Cizi") & ""), "# ### ##0.000")
                Me.AX_Doklad1.IDDoklad = Val(sdr("ID_Doklad") & "")
                Me.TxtPoznamka.Text = Trim(sdr("Poznamka") & "")

            End If
            sdr.Close()

            ' In add mode an empty link opens the document chooser at once.
            If Me.AddNewMode And Me.AX_Doklad1.IDDoklad < 1 Then
                Me.AX_Doklad1.GetDoklad()
            End If
        Catch ex As Exception
            ' Errors are reported and not rethrown. Finally releases the reader and the command
            ' even after a failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sdr, cmd)
        End Try
    End Sub

    Private Sub AX_Doklad1_SelectDoklad(ByVal ID As Integer) Handles AX_Doklad1.SelectDoklad
        ' On a currency mismatch, setting IDDoklad to -1 clears the selection and leaves the
        ' amount untouched.
        If Core.NETCore.Doklady.UniversalController.IDMenaCizi(Me.AX_Doklad1.IDDoklad) <> Core.NETCore.Doklady.UniversalController.IDMenaCizi(iIDZapocet) Then
            Ixleza.Controls.UI.MsgboxTranslated("Všechny doklady v tomto zápočtu musejí být v měně " & Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Doklady.UniversalController.IDMenaCizi(iIDZapocet)).Zkratka & ".",
            MsgBoxStyle.Information, Nothing, "")
            Me.AX_Doklad1.IDDoklad = -1
            Exit Sub
        End If
        ' The remaining amount is signed by type. A remaining amount of -250 gives 250 for
        ' Pohledavky and -250 for Obligace.
        If Me.iTypZobrazeni = Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Pohledavky Then
            Me.nm_CastkaCizi.Value = Format(Math.Abs(Core.NETCore.Doklady.UniversalController.Castka(ID).Castka_ZbyvaUhradit_Cizi), "# ### ##0.000")
        ElseIf Me.iTypZobrazeni = Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Obligace Then
            Me.nm_CastkaCizi.Value = Format(Math.Abs(Core.NETCore.Doklady.UniversalController.Castka(ID).Castka_ZbyvaUhradit_Cizi) * -1, "# ### ##0.000")
        End If
    End Sub

    Private Sub chkVsichniOdberatele_CheckedChanged(sender As Object, e As EventArgs) Handles chkVsichniOdberatele.CheckedChanged
        If Me.chkVsichniOdberatele.Checked Then
            ' Setting -1 lets the picker offer documents of any partner. Unchecking the box
            ' restores the form's contact.
            Me.AX_Doklad1.IDKontakt = -1 ' bez partnera
        Else
            Me.AX_Doklad1.IDKontakt = Me.iIDKontakt
        End If
    End Sub

    Private Sub AddPolozkaZapocet_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        ' Saving only updates, so in add mode the row already exists. Cancelling a new item
        ' deletes it here.
        Core.NETCore.Database.DeleteRecord("DOKLADY_Zapocty", iID, False, "")
    End Sub

    Private Sub AddPolozkaZapocet_OnSaveForm() Handles Me.OnSaveForm
        Dim _Castka As Double = 0
        ' With an amount of 100 and a rate of 25, multiplying gives 2500 and dividing gives 4. The
        ' result is stored as Castka_Pouzita in the main trading currency.
        If Not Divide Then
            _Castka = Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Text) * iKurz
        Else
            _Castka = Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Text) / iKurz
        End If

        ' Numbers are formatted for SQL by cSQLnum, and only the note is passed as a parameter.
        Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY_Zapocty SET ID_Typ=" & Me.iTypZobrazeni & ", ID_Zapocet=" & Me.iIDZapocet &
                                            ", ID_Doklad=" & Me.AX_Doklad1.IDDoklad & ", ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", ID_Mena_Cizi=" & Me.iIDMenaCizi &
                                            ", Castka_Pouzita=" & Core.NETCore.Database.cSQLnum(_Castka) & ", Castka_Pouzita_Cizi=" & Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Text)) &
                                            ", Kurz=" & Core.NETCore.Database.cSQLnum(Me.iKurz) & ", Poznamka=@Poznamka where ID=" & iID, Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))

        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        Me.AddNewMode = False
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first failure sets Valid to False and exits, so the user
    ''' sees one message at a time.
    ''' </summary>
    Private Sub AddPolozkaZapocet_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Value) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            Me.nm_CastkaCizi.Focus()
            Me.nm_CastkaCizi.SelectAll()
            Valid = False
            Exit Sub
        End If

        If Me.AX_Doklad1.IDDoklad < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Vazba na doklad je povinná.", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If

        ' Repeats the currency check from SelectDoklad, since the document can also be set through
        ' Nacist.
        If Core.NETCore.Doklady.UniversalController.IDMenaCizi(Me.AX_Doklad1.IDDoklad) <> Core.NETCore.Doklady.UniversalController.IDMenaCizi(iIDZapocet) Then
            Ixleza.Controls.UI.MsgboxTranslated("Všechny doklady v tomto zápočtu musejí být v měně " & Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Doklady.UniversalController.IDMenaCizi(iIDZapocet)).Zkratka & ".", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If

        Select Case Me.iTypZobrazeni

            Case Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Pohledavky
                ' Zero was already rejected above, so a Pohledavky amount must be strictly
                ' positive here, and an Obligace amount strictly negative.
                If Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Value) < 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("U pohledávky musí být částka vždy kladné číslo.", MsgBoxStyle.Information, Nothing, "")
                    Me.nm_CastkaCizi.Focus()
                    Me.nm_CastkaCizi.SelectAll()
                    Valid = False
                    Exit Sub
                End If
            Case Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Obligace
                If Core.NETCore.Database.cSysnum(Me.nm_CastkaCizi.Value) > 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("U závazku musí být částka vždy záporné číslo.", MsgBoxStyle.Information, Nothing, "")
                    Me.nm_CastkaCizi.Focus()
                    Me.nm_CastkaCizi.SelectAll()
                    Valid = False
                    Exit Sub
                End If
        End Select

    End Sub

#End Region

End Class
