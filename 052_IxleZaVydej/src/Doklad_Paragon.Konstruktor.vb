' Opens a document detail form, loads its data and decides from the document's stored status
' whether it may be edited. The constructor adds a "DocNumber" drop-down menu to the main bar and
' stores the ID and mode. It then calls InitForm, which loads the data, picks a status message and
' sets the shared IsReadOnly flag. SetControls applies that flag to the child controls. The unlock
' handler clears the flag and applies it again.
Partial Public Class Doklad_Paragon
    Inherits Ixleza.Controls.IForm

#Region "Variables"
    ''' <summary>
    ''' Stays -1 until the constructor assigns it; every status check in InitForm reads it.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDDopravaPoddoprava As Integer = -1
    Dim AddNewMode As Boolean = False
    Dim IsReadOnly As Boolean = False
    Dim Loaded As Boolean = False
#End Region

#Region "Constructors"
    Public Sub New(ID As Integer, AddNewMode As Boolean)
        InitializeComponent()
        Dim nCustomMenu As New Ixleza.Controls.IFormMainBarCustomMenu
        nCustomMenu.IsDropDown = True
        nCustomMenu.Key = "DocNumber"
        nCustomMenu.DropDownMenuKey = "pmTools"
        nCustomMenu.Text = ""
        IFormMainBar1.CustomMenus.Add(nCustomMenu)
        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        ' Me is needed because the parameter of the same name hides this field.
        Me.AddNewMode = AddNewMode
        ' Must run after iID is assigned, because InitForm queries the document's status by that
        ' ID.
        InitForm()
    End Sub
#End Region

#Region "Methods"
    Private Sub InitForm()
        ' Loads the data before the status checks, so the controls are filled even when they end
        ' up locked.
        Nacist()
        ' The branches are tested in order and the first match wins: storno, printed, printed
        ' through the fiscal module, emailed, locked period. For example, a storno document that
        ' was also printed shows only the red storno warning.
        If Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(iID) = True Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.REDWARNING
            InfoLabel1.SetInfoText(Translator.LocalizedString(1093), Me.Height)
            InfoLabel1.InfoKey = "Storno_Detail"
            IsReadOnly = True
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Then
                InfoLabel1.UnlockButton = True
            End If
        ElseIf Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iID) = True Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.BLUEMESSAGE
            If Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) = True Then
                InfoLabel1.SetInfoText("Doklad byl vytisknut a odeslán e-mailem. Nelze provádět změny.", Me.Height)
            Else
                InfoLabel1.SetInfoText(Translator.LocalizedString(1094), Me.Height)
            End If
            IsReadOnly = True
            ' Printed documents can also be unlocked by a user without supervisor status if
            ' OveritOpravneni(373) returns True.
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Or Core.NETCore.Users.AccessRightManager.OveritOpravneni(373) Then
                InfoLabel1.UnlockButton = True
            End If
        ElseIf Core.NETCore.Doklady.Vydane.Doklad.TisknutoFM(iID) = True Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.BLUEMESSAGE
            If Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) = True Then
                InfoLabel1.SetInfoText("Doklad byl tisknut přes fiskální modul a odeslán e-mailem. Nelze provádět změny", Me.Height)
            Else
                InfoLabel1.SetInfoText(Translator.LocalizedString(1142), Me.Height)
            End If
            IsReadOnly = True
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Then
                InfoLabel1.UnlockButton = True
            End If
        ElseIf Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) = True AndAlso Not Core.Periody.Overovani.Uzamceno(iID) Then
            'doklad odeslan emailem
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.GREENMESSAGE
            InfoLabel1.SetInfoText("Doklad byl odeslán e-mailem.", Me.Height)
            IsReadOnly = False
            InfoLabel1.UnlockButton = False
        ElseIf Core.Periody.Overovani.Uzamceno(iID) = True Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.BLUEMESSAGE
            InfoLabel1.SetInfoText(Translator.LocalizedString(1095), Me.Height)
            IsReadOnly = True
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Then
                InfoLabel1.UnlockButton = True
            End If
        Else
            ' No status matched, so any message is cleared and the form is editable.
            InfoLabel1.ResetInfoText()
            IsReadOnly = False
        End If
        SetControls()
        ' Set only after SetControls, at the end of initialization.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Unlocking makes the form editable without reloading the data.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        InfoLabel1.ResetInfoText()
        IsReadOnly = False
        SetControls()
    End Sub

    Public Sub SetControls()
        ' Despite its name, this holds the inverse of IsReadOnly. The custom controls take
        ' IsReadOnly directly, while the standard controls take Enabled = Not IsReadOnly.
        Dim tempReadOnly As Boolean = Not IsReadOnly
        CtlOdberatel1.IsReadOnly = IsReadOnly
        CtlPrijemce1.IsReadOnly = IsReadOnly
        CtlPolozkyDokladu1.isReadOnly = IsReadOnly
        CboMesic.Enabled = tempReadOnly
        nm_Rok.Enabled = tempReadOnly
        CboDoprava.Enabled = tempReadOnly
        cboDopravaPoddoprava.Enabled = tempReadOnly
        CboFormaUhrady.Enabled = tempReadOnly
        Rozpis_DPH1.Enabled = tempReadOnly
        TxtPoznamka.Enabled = tempReadOnly
        chkUseBonusSystem.Enabled = tempReadOnly
    End Sub

    ''' <summary>
    ''' Uvolnění uživatelských prostředků.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit dispose, and only if it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Component Variables"
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents LblMena_Cizi As Ixleza.Controls.ILabel
    Public WithEvents Cbo_Mena As Infragistics.Win.UltraWinEditors.UltraComboEditor
#End Region

End Class
