' Provides the entry points behind IxlezaInterface_Doklady: creating a document through a modal
' frmAddDoklad dialog, opening an existing document in the form that matches its kind, and a
' shared entry to frmVyhodnoceniDodavek. The Add overloads funnel into the three-argument version,
' with defaults bezneUhrazena and partner -1. Open(ID) funnels into Open(ID, OpenType). Open and
' ShowComparator place their form by the same rule, which uses a per-user setting and the
' currently active form. Exceptions go to ErrorHandler.HandleErr instead of propagating, and Add
' then returns -1.
Imports Core
Imports Core.NETCore.Doklady
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.Settings

Public Class PCLDoklady
    Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady

#Region "Constructors"

    Public Sub New()
        ' no-op
    End Sub

    Public Shared ReadOnly Property GetNew() As PCLDoklady
        Get
            Return New PCLDoklady
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Parameterless overload that defaults the type to bezneUhrazena and leaves the partner choice
    ''' to the three-argument overload.
    ''' </summary>
    Public Function Add() As Integer Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady.Add
        Return Add(Vydane.Enums.TypyPrijatychFaktur.bezneUhrazena)
    End Function

    Public Function Add(ByVal Typ As Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur) As Integer Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady.Add
        ' -1 is below 1, so the full overload takes the partner ID from Partner.List.
        Return Add(Typ, -1)
    End Function

    Public Function Add(ByVal Typ As Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur, ByVal IDPartner As Integer) As Integer Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady.Add
        ' Declared outside Try so the Finally block can dispose it whether the dialog returned,
        ' threw or was never created.
        Dim frm As frmAddDoklad = Nothing
        Try
            ' A partner ID under 1 is replaced by the result of Partner.List, called with an empty
            ' search text, active cards and all legal forms. If that result is 0 or less, the call
            ' ends with -1 and no dialog is shown.
            If IDPartner < 1 Then IDPartner = Core.NETCore.Partneri.Partner.GetNew.List("", Core.NETCore.Partneri.Enums.StavKarty.Aktivni, Core.NETCore.Partneri.Enums.PravniForma.Vse, Core.Enums.MetodaHledani.Obsahuje, Core.NETCore.Partneri.Enums.RozsahHledani.Vse, False)
            If IDPartner > 0 Then
                frm = New frmAddDoklad(Typ, IDPartner)
                If frm.ShowDialog = DialogResult.OK Then
                    ' frm.ID is evaluated before Finally disposes the form, so the returned ID is
                    ' intact. Any dialog result other than OK yields -1.
                    Return frm.ID
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            If frm IsNot Nothing Then frm.Dispose()
        End Try
    End Function

    Public Sub Open(ByVal ID As Integer) Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady.Open
        ' -1 matches none of the OpenType import cases below, so the form opens without starting
        ' an import.
        Open(ID, -1)
    End Sub

    Public Sub Open(ByVal ID As Integer, ByVal OpenType As Core.NETCore.Doklady.Prijate.Enums.OpenType) Implements Core.NETCore.Doklady.Prijate.IxlezaInterface_Doklady.Open
        Dim frm As Controls.IForm
        Try

            ' The kind looked up from the ID selects the form. An unrecognised kind shows a
            ' translated warning and returns without displaying anything.
            Select Case UniversalController.Druh(ID)
                Case Vydane.Enums.Druhy.dokladDodaciList
                    frm = New DodaciList(ID)
                    ' The requested import is started on the form's item control before the form
                    ' is displayed.
                    Select Case OpenType
                        Case Prijate.Enums.OpenType.BeginImport_Objednavky
                            CType(frm, DodaciList).AX_Prijem_Polozky1.BeginImport_Objednavky()
                        Case Prijate.Enums.OpenType.BeginImport_XML
                            CType(frm, DodaciList).AX_Prijem_Polozky1.BeginImport_Soubor()
                        Case Prijate.Enums.OpenType.BeginImport_CarKod
                            CType(frm, DodaciList).AX_Prijem_Polozky1.BeginImport_CarKod()
                    End Select
                Case Vydane.Enums.Druhy.FakturaZalohova, Core.Shared.Doklady.Enums.Druhy.Faktura_Zalohova
                    frm = New Doklad_Zaloha(ID)
                Case Vydane.Enums.Druhy.FakturaBezneUhrazena, _
                     Vydane.Enums.Druhy.FakturaDobropis, Vydane.Enums.Druhy.FakturaBezneXDenSplatnost
                    ' These invoice kinds open as Doklad with the optional import. When
                    ' JePohledavkaZavazekMimoIS returns True, they open as ZavazekMimoIS instead,
                    ' which never starts an import.
                    Dim tmp As Boolean = UniversalController.JePohledavkaZavazekMimoIS(ID)
                    If Not tmp Then
                        frm = New Doklad(ID)
                        Select Case OpenType
                            Case Prijate.Enums.OpenType.BeginImport_Objednavky
                                CType(frm, Doklad).AX_Prijem_Polozky1.BeginImport_Objednavky()
                            Case Prijate.Enums.OpenType.BeginImport_XML
                                CType(frm, Doklad).AX_Prijem_Polozky1.BeginImport_Soubor()
                            Case Prijate.Enums.OpenType.BeginImport_CarKod
                                CType(frm, Doklad).AX_Prijem_Polozky1.BeginImport_CarKod()
                        End Select
                    ElseIf tmp = True Then
                        frm = New ZavazekMimoIS(ID)
                    End If
                Case Else
                    Controls.UI.MsgboxTranslated(Translator.LocalizedString(846), MsgBoxStyle.Exclamation, Nothing, "")
                    Exit Sub
            End Select

            ' When the user's setting is on, the form is added to the main window. Otherwise it is
            ' owned by the active form: shown modally if that form is modal, modelessly if not,
            ' and modally with no owner when no form is active.
            If User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(frm)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If (Form.ActiveForm.Modal) Then
                        CType(frm, Form).ShowDialog(Form.ActiveForm)
                    Else
                        CType(frm, Form).Show(Form.ActiveForm)
                    End If
                Else
                    CType(frm, Form).ShowDialog()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so callers need no instance. It places frmVyhodnoceniDodavek by the same rule as
    ''' Open, and any exception is handed to ErrorHandler.
    ''' </summary>
    Public Shared Sub ShowComparator(ByVal IDDodavatel As Integer, ByVal IDSelectedInvoice As Integer, ByVal IDSelectedOrder As Integer)
        Try
            Dim frm As New frmVyhodnoceniDodavek(IDDodavatel, IDSelectedInvoice, IDSelectedOrder)
            If User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(frm)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If (Form.ActiveForm.Modal) Then
                        frm.ShowDialog(Form.ActiveForm)
                    Else
                        frm.Show(Form.ActiveForm)
                    End If
                Else
                    frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
