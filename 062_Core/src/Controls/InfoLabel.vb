' A colored notice bar that a form docks above its content. SetInfoText fills the label, shows the
' bar and can grow the parent form once by the bar's own height, keeping that amount in
' FormGrownBy. ResetInfoText clears the text, hides the bar and shrinks the form by the same
' amount, so the two calls are meant to alternate. InfoType picks one of three color schemes
' through ApplyType, and clicks on the text or the unlock button go out as InfoClick and OnUlock.
Imports System.ComponentModel

''' <summary>
''' Informační pruh nad obsahem okna (např. doklad jen pro čtení). SetInfoText jej ukáže s textem,
''' ResetInfoText skryje. Klepnutí na text vyvolá InfoClick s klíčem InfoKey, tlačítko Odemknout
''' (UnlockButton) vyvolá OnUlock.
''' </summary>
Public Class InfoLabel
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only three values exist; every other name is an alias of one of them, so ApplyType colors,
    ''' for example, Locked, Chyba and Validation exactly like Warning.
    ''' </summary>
    Public Enum InfoLabelType
        Info = 0
        Warning = 1
        Help = 2
        Alert = Warning
        atInfo = Info
        Blank = Info
        BLUEMESSAGE = Info
        Bookmarks = Help
        Chyba = Warning
        Common = Info
        CriticalNoUnlock = Warning
        Danger = Warning
        [Default] = Info
        Disketa = Info
        Done = Info
        EditData = Info
        [Error] = Warning
        FilterType = Info
        Form = Info
        FormTitle = Info
        Glowing = Info
        GREENMESSAGE = Info
        Info_Polozka_Zbozi = Info
        infoConfirmation = Info
        infoReadOnlyMode = Warning
        Informace = Info
        Information = Info
        InfoText = Info
        Lock = Warning
        Locked = Warning
        Message = Info
        Modul = Info
        NO_ITEMS_SELECTED = Warning
        OknoDetail = Info
        Prijem = Info
        Prominent = Info
        [ReadOnly] = Warning
        REDWARNING = Warning
        Report = Info
        Standard = Info
        StandardniInfo = Info
        SystemOnly = Info
        ToBeContinued = Info
        Toolbar = Info
        Upozorneni = Warning
        Validation = Warning
        Varovani = Warning
        Vsechny = Info
        WarningInfoImage = Warning
    End Enum

    Public Event InfoClick(ByVal Key As String)
    Public Event OnUlock()

    Private WithEvents LblText As New Ixleza.Controls.ILabel
    Private WithEvents BtnUnlock As New Ixleza.Controls.IStandardButton
    ''' <summary>O kolik SetInfoText zvětšil okno; ResetInfoText jej o tolik zmenší.</summary>
    Private FormGrownBy As Integer = 0

    ''' <summary>
    ''' The label fills the bar and the unlock button takes 90 pixels at the right edge, hidden
    ''' until UnlockButton is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        LblText.Dock = DockStyle.Fill
        LblText.Name = "LblText"
        BtnUnlock.Dock = DockStyle.Right
        BtnUnlock.Width = 90
        BtnUnlock.Text = "Odemknout"
        BtnUnlock.Visible = False
        Me.Controls.Add(LblText)
        Me.Controls.Add(BtnUnlock)
        Me.Size = New Size(400, 22)
        ' Applies the default Info colors at once, so a bar whose InfoType is never set still has
        ' a background.
        ApplyType()
    End Sub

    Private iInfoType As InfoLabelType = InfoLabelType.Info
    Public Property InfoType As InfoLabelType
        Get
            Return iInfoType
        End Get
        Set(ByVal value As InfoLabelType)
            iInfoType = value
            ApplyType()
        End Set
    End Property

    ''' <summary>
    ''' Anything that is neither Warning nor Help (after alias resolution) falls to the pale yellow
    ''' Info scheme with black text.
    ''' </summary>
    Private Sub ApplyType()
        Select Case iInfoType
            Case InfoLabelType.Warning
                Me.BackColor = Color.FromArgb(255, 235, 156)
                LblText.ForeColor = Color.DarkRed
            Case InfoLabelType.Help
                Me.BackColor = Color.FromArgb(225, 240, 255)
                LblText.ForeColor = Color.Navy
            Case Else
                Me.BackColor = Color.FromArgb(255, 255, 225)
                LblText.ForeColor = Color.Black
        End Select
    End Sub

    ''' <summary>Klíč předávaný v InfoClick.</summary>
    Public Property InfoKey As String = ""

    ''' <summary>
    ''' The setter only toggles the button; it does not change the text or the bar's visibility.
    ''' </summary>
    Public Property UnlockButton As Boolean
        Get
            Return iUnlockButton
        End Get
        Set(ByVal value As Boolean)
            iUnlockButton = value
            BtnUnlock.Visible = value
        End Set
    End Property
    Private iUnlockButton As Boolean = False

    <Browsable(False)> _
    Public ReadOnly Property InfoText As String
        Get
            Return LblText.Text
        End Get
    End Property

    ''' <summary>
    ''' Ukáže pruh s textem. Je-li dána výška okna, okno se o výšku pruhu zvětší, aby se obsah
    ''' nezmenšil.
    ''' </summary>
    Public Sub SetInfoText(ByVal Text As String, Optional ByVal FormHeight As Integer = 0)
        LblText.Text = Text
        ' The form grows only while FormGrownBy is 0, so repeated calls without ResetInfoText grow
        ' it once. Example: FormHeight 500 and a bar 22 high give a form height of 522 and
        ' FormGrownBy 22.
        If FormHeight > 0 AndAlso FormGrownBy = 0 AndAlso Me.FindForm IsNot Nothing Then
            FormGrownBy = Me.Height
            Me.FindForm.Height = FormHeight + FormGrownBy
        End If
        Me.Visible = True
    End Sub

    ''' <summary>Skryje pruh, smaže text a vrátí okno na původní výšku.</summary>
    Public Sub ResetInfoText()
        ' The text is cleared before hiding, so InfoText reads "" afterwards.
        LblText.Text = ""
        Me.Visible = False
        ' Subtracts exactly what SetInfoText added; with no form found the height is left alone
        ' but the counter is still cleared.
        If FormGrownBy > 0 AndAlso Me.FindForm IsNot Nothing Then
            Me.FindForm.Height -= FormGrownBy
        End If
        FormGrownBy = 0
    End Sub

    ''' <summary>
    ''' The key comes from InfoKey at click time, so callers can change it between SetInfoText
    ''' calls.
    ''' </summary>
    Private Sub LblText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblText.Click
        RaiseEvent InfoClick(InfoKey)
    End Sub

    Private Sub BtnUnlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUnlock.Click
        RaiseEvent OnUlock()
    End Sub
End Class
