' Opens the WinForms dialogs behind the issued-document interface: creating, opening and
' cancelling documents, plus the sales and invoicing overviews. Add asks frmAddDoklad for a kind
' and partner, creates the record with Doklad.Create, then chooses the editor form from the stored
' JePohledavkaZavazekMimoIS flag and the kind; Open makes the same choice for an existing ID. Both
' then show the editor inside the main window when the user setting asks for it, otherwise modally
' or as an owned window, depending on whether the active form is modal. Storno runs three blocking
' checks in order before showing Doklad_Storno.
Imports Core.CurrentConnection
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Ixleza.Controls
Imports Core.NETCore.Partneri
Imports Core.NETCore.Warehouse
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface


Public Class PCLDoklady
    Inherits Core.NETCore.Doklady.Vydane.IxlezaInterface_Doklady

    ''' <summary>
    ''' Each read builds a fresh PCLDoklady; no instance is cached.
    ''' </summary>
    Public Shared ReadOnly Property GetNew As PCLDoklady
        Get
            Return New PCLDoklady
        End Get
    End Property

    Public Overrides Function Add() As Integer
        ' Passes -1 as the partner preset to a new instance, so frmAddDoklad opens with no partner
        ' chosen.
        Return GetNew.Add(-1)
    End Function


    ''' <summary>
    ''' Returns the new record's ID, or -1 on cancel or error. The IDPartner argument only presets
    ''' the dialog and is replaced by the contact chosen in it.
    ''' </summary>
    Public Overrides Function Add(ByVal IDPartner As Integer) As Integer
        Dim frm As frmAddDoklad
        Dim DruhDokladu As Enums.Druhy
        Dim IDPricemce As Integer
        Dim OptionsCreate As Doklad.CreateOptions
        Dim NewDoklad As Object
        Dim ID As Integer
        Try
            ' Create has not run yet when the dialog is cancelled, so the cancel path passes this
            ' initial -1 to the delete.
            ID = -1
            frm = New frmAddDoklad(IDPartner)
            If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                DeleteOnCanceNew(ID)
                Return -1
            End If

            ' If no option is checked, DruhDokladu keeps the enum's zero default; unless zero is
            ' one of the listed kinds, the Select below reaches Case Else and opens
            ' Doklad_Faktura_Za_Body.
            If frm.Opt_Type_1.Checked = True Then
                DruhDokladu = Enums.Druhy.Faktura
            ElseIf frm.Opt_Type_2.Checked = True Then
                DruhDokladu = Enums.Druhy.FakturaZalohova
            ElseIf frm.Opt_Type_4.Checked = True Then
                DruhDokladu = Enums.Druhy.Paragon
            ElseIf frm.Opt_Type_5.Checked = True Then
                DruhDokladu = Enums.Druhy.Dobropis
            ElseIf frm.Opt_Type_6.Checked = True Then
                DruhDokladu = Enums.Druhy.Pohledavka_Mimo_IS
            End If

            IDPartner = frm.AX_Zakaznik1.IDKontakt
            IDPricemce = frm.AX_Zakaznik1.IDPrijemce

            OptionsCreate = New Doklad.CreateOptions
            With OptionsCreate
                .DruhDokladu = DruhDokladu
                .IDPartner = IDPartner
                .IDPrijemce = IDPricemce
                ' With the checkbox ticked, CisloDokladu is set to a single space before Create;
                ' otherwise it is left at its default.
                If frm.chkPohledavkaMimoIS.Checked = True Then
                    .CisloDokladu = " "
                End If
            End With

            ID = Doklad.Create(OptionsCreate)

            If frm.chkPohledavkaMimoIS.Checked = True Then
                ' The flag is written after Create, keyed by the new ID, so the read on the next
                ' line already sees it.
                Core.NETCore.Doklady.UniversalController.JePohledavkaZavazekMimoIS(ID) = True
            End If

            ' The flag is read back by ID rather than from the checkbox. In the True branch the
            ' checkbox chooses between the (ID, True) and (ID, False, True) constructors.
            Dim IdentifikacePokladny As Boolean = Core.NETCore.Doklady.UniversalController.JePohledavkaZavazekMimoIS(ID)
            Select Case IdentifikacePokladny
                Case False
                    Select Case DruhDokladu
                        Case Enums.Druhy.Faktura
                            NewDoklad = New Doklad_Faktura(ID, False)
                        Case Enums.Druhy.FakturaZalohova
                            NewDoklad = New Doklad_FakturaZalohova(ID, False)
                        Case Enums.Druhy.Paragon
                            NewDoklad = New Doklad_Paragon(ID, False)
                        Case Enums.Druhy.Dobropis
                            NewDoklad = New Doklad_Dobropis(ID, False)
                        Case Else ' Pokud neni typ doplnen, vložit ho!
                            NewDoklad = New Doklad_Faktura_Za_Body(ID, False) ' Otevříe formulář pro fakturování dokladů
                    End Select
                Case True
                    If frm.chkPohledavkaMimoIS.Checked Then
                        NewDoklad = New Doklad_PohledavkaMimoIS(ID, True)
                    Else
                        NewDoklad = New Doklad_PohledavkaMimoIS(ID, False, True)
                    End If
            End Select


            ' NewDoklad is typed Object, so Show and ShowDialog are late-bound. When the active
            ' form is modal, the editor is also shown modally so that it stays usable above that
            ' dialog.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(NewDoklad)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        NewDoklad.ShowDialog(Form.ActiveForm)
                    Else
                        NewDoklad.Show(Form.ActiveForm)
                    End If
                Else
                    NewDoklad.ShowDialog()
                End If
            End If

            ' Returns the ID even when the editor was shown non-modally and is still open.
            Return ID
        Catch ex As Exception
            ' Exceptions are reported through ErrorHandler and turned into -1. The Finally block
            ' disposes frm on every path, including the early cancel return.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            If frm IsNot Nothing Then frm.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Removes a DOKLADY row by a parameterised ID. Errors are reported, not rethrown, and
    ''' Close(cmd) is skipped when ExecuteNonQuery throws.
    ''' </summary>
    Private Sub DeleteOnCanceNew(ByVal ID As Integer)
        Dim cmd As SqlCommand
        Try
            cmd = New SqlCommand("DELETE DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the editor choice in Add for an existing ID, but always uses the (ID, False, True)
    ''' constructor for the flagged case. Returns True once the form is shown, or False on any
    ''' error.
    ''' </summary>
    Public Overrides Function Open(ByVal ID As Integer) As Boolean
        Dim IdentifikacePokladny As Boolean
        Dim NewDoklad As IForm = Nothing
        Try

            IdentifikacePokladny = (Core.NETCore.Doklady.UniversalController.JePohledavkaZavazekMimoIS(ID))
            Select Case IdentifikacePokladny
                Case False
                    Dim DruhDokladu As Int32
                    ' The kind is read as a plain Int32 and compared against the Enums.Druhy
                    ' values.
                    DruhDokladu = Core.NETCore.Doklady.UniversalController.Druh(ID)
                    Select Case DruhDokladu
                        Case Enums.Druhy.Faktura
                            NewDoklad = New Doklad_Faktura(ID, False)
                        Case Enums.Druhy.Paragon
                            NewDoklad = New Doklad_Paragon(ID, False)
                        Case Enums.Druhy.Dobropis
                            NewDoklad = New Doklad_Dobropis(ID, False)
                        Case Enums.Druhy.FakturaZalohova
                            NewDoklad = New Doklad_FakturaZalohova(ID, False)
                        Case Else ' Pokud neni typ doplnen, vložit ho!
                            NewDoklad = New Doklad_Faktura_Za_Body(ID, False) ' Otevříe formulář pro fakturování dokladů
                    End Select
                Case True
                    NewDoklad = New Doklad_PohledavkaMimoIS(ID, False, True)

            End Select



            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(NewDoklad)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        ' NewDoklad is typed IForm, so it is cast to Form to show it. A class that
                        ' is not a Form would throw here, and Open would return False.
                        CType(NewDoklad, Form).ShowDialog(Form.ActiveForm)
                    Else
                        CType(NewDoklad, Form).Show(Form.ActiveForm)
                    End If
                Else
                    CType(NewDoklad, Form).ShowDialog()
                End If
            End If

            Return True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the Doklad_Storno dialog closes with OK. Each blocking check shows
    ''' its numbered message and returns False before any dialog opens.
    ''' </summary>
    Public Overrides Function Storno(ByVal ID As Integer) As Boolean
        If Doklad.StornoDocumentSimple(ID) Then
            Ixleza.Controls.UI.MsgboxTranslated(755, MsgBoxStyle.Information, Nothing, base_translate_duplicity.DocumentInstornovan)
            Return False
        End If
        If Core.Periody.Overovani.Uzamceno(ID) Then
            Ixleza.Controls.UI.MsgboxTranslated(756, MsgBoxStyle.Information, Nothing, base_translate_duplicity.NeniLzeInstornovatDokladVTechto)
            Return False
        End If
        ' And does not short-circuit, so both Castka and Druh are queried. A Faktura with
        ' Castka_Uhrazeno of 100 is blocked, while a Paragon with the same amount passes.
        If Core.NETCore.Doklady.UniversalController.Castka(ID).Castka_Uhrazeno <> 0 And Core.NETCore.Doklady.UniversalController.Druh(ID) <> Enums.Druhy.Paragon Then
            Ixleza.Controls.UI.MsgboxTranslated(757, MsgBoxStyle.Information, Nothing, base_translate_duplicity.NeniLzeInstornovatDokladsUzH)
            Return False
        End If

        Dim Positions As Doklad_Storno
        Positions = New Doklad_Storno(ID, True)
        Try
            If Positions.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Return False
            Else
                Return True
            End If
        Finally
            ' The dialog is disposed on both the OK and the cancel return.
            Positions.Dispose()
        End Try
    End Function

    Public Overrides Sub ShowUISellItems(ByVal IDPartner As Integer)
        ' False opens the overview without selection mode. The form is shown through its own
        ' ChildManager and is not disposed here.
        Dim frm As New frmPrehledProdeje(IDPartner, False)
        frm.ChildManager.ShowFormInMDI(frm)
    End Sub

    Public Overrides Sub ShowUIMakeInvoices(ByVal IDPartner As Integer)
        Dim frm As FrmFakturace
        frm = New FrmFakturace(IDPartner)
        ' Me is handed to FormManager.Show together with the new form.
        FormManager.Show(frm, Me)
    End Sub

    Public Overrides Sub ShowUIMakeCreditNotes(ByVal IDPartner As Integer)
        Dim frm As frmFakturace_Dobropisy
        frm = New frmFakturace_Dobropisy(IDPartner)
        FormManager.Show(frm, Me)
    End Sub

    ''' <summary>
    ''' True opens the overview for selection. On OK the chosen item's ID is read before Using
    ''' disposes the form; any other result gives -1.
    ''' </summary>
    Public Overrides Function ShowUIGetSelltem(ByVal IDPartner As Integer) As Integer
        Using frm As New frmPrehledProdeje(IDPartner, True)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return CType(frm, frmPrehledProdeje).IDSelectedItem
            Else
                Return -1
            End If
        End Using
    End Function

    ''' <summary>
    ''' Same as the single-argument overload, but it also passes IDSkupina to the overview.
    ''' </summary>
    Public Overrides Function ShowUIGetSelltem(ByVal IDPartner As Integer, ByVal IDSkupina As Integer) As Integer
        Using frm As New frmPrehledProdeje(IDPartner, IDSkupina, True)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return CType(frm, frmPrehledProdeje).IDSelectedItem
            Else
                Return -1
            End If
        End Using
    End Function

    ''' <summary>
    ''' Also passes JenNevracene to the overview's constructor; the return is still IDSelectedItem
    ''' on OK, or -1 otherwise.
    ''' </summary>
    Public Overrides Function ShowUIGetSelltem(ByVal IDPartner As Integer, ByVal IDSkupina As Integer, ByVal JenNevracene As Boolean) As Integer
        Using frm As New frmPrehledProdeje(IDPartner, IDSkupina, True, JenNevracene)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return CType(frm, frmPrehledProdeje).IDSelectedItem
            Else
                Return -1
            End If
        End Using
    End Function

End Class
