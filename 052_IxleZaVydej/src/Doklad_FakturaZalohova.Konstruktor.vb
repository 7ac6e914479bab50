' Builds the advance-invoice form for one document and decides whether it may be edited. The
' constructor adds a drop-down menu to the main bar, stores the document ID, add mode and contact,
' and loads data through Nacist. It then tests the document's state in a fixed order to set the
' info label, the IsReadOnly flag and whether an unlock button is offered. SetControls applies
' IsReadOnly to the editors, and the unlock handler clears the flag and calls it again, so
' IsReadOnly is the state both paths share.
Imports Ixleza.Controls
Imports Core.Ciselniky
Imports Core.CurrentConnection
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Doklad_FakturaZalohova
    Inherits Ixleza.Controls.IForm

    Private iID As Integer = -1
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private IsReadOnly As Boolean = False
    ''' <summary>
    ''' The -1 default matches the default of the optional IDKontakt constructor argument.
    ''' </summary>
    Private iIDKontakt As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean, Optional ByVal IDKontakt As Integer = -1)

        ' Provede volání nutné pro Návrháře Windows Forms.
        InitializeComponent()

        Try
            ' Přidá veškeré inicializace do oblasti InitializeComponent().

            Dim menu As Ixleza.Controls.IFormMainBarCustomMenu
            menu = New Ixleza.Controls.IFormMainBarCustomMenu
            menu.IsDropDown = True
            menu.Key = "DocNumber"
            menu.DropDownMenuKey = "pmTools"
            menu.Text = ""
            Me.IFormMainBar1.CustomMenus.Add(menu)

            ' These fields are set before Nacist runs, so Nacist sees the passed ID, mode and
            ' contact.
            Me.iID = ID
            Me.AddNewMode = AddNewMode
            Me.iIDKontakt = IDKontakt

            Nacist()

            ' Only the first matching branch applies, so a cancelled document gets the warning
            ' even if it was also printed, e-mailed or in a locked period.
            If Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(iID) Then
                Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1093), Me.Height)
                Me.InfoLabel1.InfoKey = "Storno_Detail"
                Me.IsReadOnly = True

                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Me.InfoLabel1.UnlockButton = True
                End If

            ElseIf Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iID) Then
                Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Lock

                ' Only the message text depends on e-mail here; the lock and unlock rules are the
                ' same either way.
                If Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) Then
                    Me.InfoLabel1.SetInfoText("Doklad byl vytisknut a odeslán e-mailem. Nelze provádět změny.", Me.Height)
                Else
                    Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1094), Me.Height)
                End If

                Me.IsReadOnly = True

                ' Unlike the cancelled and locked-period cases, a printed document can also be
                ' unlocked by a non-supervisor who passes the check for access right 373.
                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Or Core.NETCore.Users.AccessRightManager.OveritOpravneni(373, False) Then
                    Me.InfoLabel1.UnlockButton = True
                End If
            ElseIf Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) AndAlso Not Core.Periody.Overovani.Uzamceno(iID) Then
                Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Information
                Me.InfoLabel1.SetInfoText("Doklad byl odeslán e-mailem.", Me.Height)

                Me.IsReadOnly = False
                Me.InfoLabel1.UnlockButton = False

            ElseIf Core.Periody.Overovani.Uzamceno(iID) Then
                Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Lock
                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1095), Me.Height)

                Me.IsReadOnly = True

                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Me.InfoLabel1.UnlockButton = True
                End If
            Else
                Me.InfoLabel1.ResetInfoText()
                Me.IsReadOnly = False
            End If

            ' This runs after every branch, so the editors always match the final flag.
            Me.SetControls()

            ' This is the constructor's last step, so Loaded stays False if loading or any state
            ' check throws.
            Loaded = True

        Catch ex As Exception
            ' A failure only shows the error text, and the form is still constructed.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only the flag and the info text change here. The controls are then refreshed by
    ''' SetControls to follow the new flag.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.InfoLabel1.ResetInfoText()
        IsReadOnly = False
        Me.SetControls()
    End Sub

    Public Sub SetControls()
        ' The composite controls take the read-only flag directly, while the plain inputs take its
        ' inverse through Enabled.
        Dim IsEdditable As Boolean = Not (Me.IsReadOnly)

        Me.CtlOdberatel1.IsReadOnly = IsReadOnly
        Me.CtlPrijemce1.IsReadOnly = IsReadOnly
        Me.Polozky.isReadOnly = Me.IsReadOnly

        Me.DT_Vystaveni.Enabled = IsEdditable
        Me.DT_Splatnost.Enabled = IsEdditable
        Me.CboMesic.Enabled = IsEdditable
        Me.nm_Rok.Enabled = IsEdditable
        Me.CboFormaUhrady.Enabled = IsEdditable
        Me.TxtPoznamka.Enabled = IsEdditable
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer creates components only when needed, so it can be Nothing here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
