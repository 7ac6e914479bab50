''' <summary>
''' Panel s nadpisem a popisem stavu dokladu (uzamčeno, archivováno...). InitInfoPanel jej naplní
''' a ukáže, CloseInfoPanel skryje. Tlačítko Odemknout vyvolá OnUnlockClick, klepnutí na popis
''' (LinkButtonEnabled) OnDescClick.
''' </summary>
Public Class IxlezaInfoPanel
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only five distinct values exist (0 to 4), and every other member is an alias of one of them.
    ''' SetType therefore colours an alias exactly like its base, e.g. Uzamceno equals Warning and
    ''' gets the yellow background.
    ''' </summary>
    Public Enum LabelTypes
        Information = 0
        Success = 1
        Warning = 2
        Hidden = 3
        [Error] = 4
        Alert = [Error]
        Chyba = [Error]
        elt_Warning = Warning
        Exclamation = [Error]
        Hint = Information
        IconLabel = Information
        Import = Success
        INFO = Information
        kPLStop = [Error]
        Label_Warning = Warning
        LabelBlue = Information
        Locked = Warning
        ltInformation = Information
        ltWarning = Warning
        Note = Information
        nTypeError = [Error]
        Storno = [Error]
        Succes = Success
        Uzamceno = Warning
        WARN = Warning
        WarningLabel = Warning
    End Enum

    Public Event OnUnlockClick()
    Public Event OnDescClick()

    Private LblCaption As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Left, .Width = 160, .Font = New Font("Tahoma", 9.0!, FontStyle.Bold)}
    ''' <summary>
    ''' Declared WithEvents so its Click can raise OnDescClick.
    ''' </summary>
    Private WithEvents LblDescription As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Unlock stays hidden until InitInfoPanel is called with UnlockButton True; close stays hidden
    ''' until CloseButton is set.
    ''' </summary>
    Private WithEvents BtnUnlock As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 90, .Text = "Odemknout", .Visible = False}
    Private WithEvents BtnClose As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 26, .Text = "X", .Visible = False}

    Public Sub New()
        MyBase.New()
        ' Docking runs from the last added control backwards. The close button therefore takes the
        ' far right, unlock sits left of it, the caption takes the left and the description fills
        ' the rest.
        Me.Controls.Add(LblDescription)
        Me.Controls.Add(LblCaption)
        Me.Controls.Add(BtnUnlock)
        Me.Controls.Add(BtnClose)
        Me.Size = New Size(600, 30)
        ' Applies the Information colour so a new panel is light blue before any InitInfoPanel
        ' call.
        SetType(LabelTypes.Information)
    End Sub

    Public Property Key As String = ""

    Public Property CloseButton As Boolean
        Get
            Return iCloseButton
        End Get
        Set(ByVal value As Boolean)
            iCloseButton = value
            BtnClose.Visible = value
        End Set
    End Property
    Private iCloseButton As Boolean = False

    ''' <summary>Popis se chová jako odkaz a klepnutí na něj vyvolá OnDescClick.</summary>
    Public Property LinkButtonEnabled As Boolean
        Get
            Return iLinkButtonEnabled
        End Get
        Set(ByVal value As Boolean)
            iLinkButtonEnabled = value
            ' The hand cursor only signals the link. Whether a click raises OnDescClick is decided
            ' from the field in LblDescription_Click.
            LblDescription.Cursor = IIf(value, Cursors.Hand, Cursors.Default)
        End Set
    End Property
    Private iLinkButtonEnabled As Boolean = False

    ''' <summary>Typ (barva) panelu z posledního InitInfoPanel.</summary>
    Public ReadOnly Property LabelType As LabelTypes
        Get
            Return iLabelType
        End Get
    End Property
    Private iLabelType As LabelTypes = LabelTypes.Information

    ''' <summary>Naplní a ukáže panel; UnlockButton ukáže tlačítko Odemknout.</summary>
    Public Sub InitInfoPanel(ByVal Caption As String, ByVal Description As String, Optional ByVal Type As LabelTypes = LabelTypes.Information, Optional ByVal UnlockButton As Boolean = False)
        LblCaption.Text = Caption
        LblDescription.Text = Description
        BtnUnlock.Visible = UnlockButton
        SetType(Type)
        ' Hidden still stores the texts and the type but leaves the panel invisible; every other
        ' type shows it.
        Me.Visible = (Type <> LabelTypes.Hidden)
    End Sub

    Private Sub SetType(ByVal Type As LabelTypes)
        iLabelType = Type
        ' Case Else catches Information and Hidden, so a Hidden panel keeps the light blue
        ' background.
        Select Case Type
            Case LabelTypes.Error
                Me.BackColor = Color.FromArgb(255, 205, 205)
            Case LabelTypes.Warning
                Me.BackColor = Color.FromArgb(255, 235, 156)
            Case LabelTypes.Success
                Me.BackColor = Color.FromArgb(210, 245, 210)
            Case Else
                Me.BackColor = Color.FromArgb(225, 240, 255)
        End Select
    End Sub

    Public Sub CloseInfoPanel()
        ' Only hides the panel; the texts and LabelType keep their last values until the next
        ' InitInfoPanel.
        Me.Visible = False
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        CloseInfoPanel()
    End Sub

    Private Sub BtnUnlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUnlock.Click
        RaiseEvent OnUnlockClick()
    End Sub

    Private Sub LblDescription_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblDescription.Click
        ' Clicks on the description are ignored unless LinkButtonEnabled is on.
        If iLinkButtonEnabled Then RaiseEvent OnDescClick()
    End Sub
End Class
