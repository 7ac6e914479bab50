Imports Ixleza.Controls
Public Class frmPohledavky
    ''' <summary>
    ''' With a partner given, the list loads every type, not just receivables, the same as
    ''' frmZavazky's partner view.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.Vse, IDPartner)
    End Sub
    ''' <summary>
    ''' Nacist must follow InitializeComponent, which creates Zavazky1.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.Pohledavky)
    End Sub
End Class
Public Class frmZavazky

    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.Vse, IDPartner)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.Zavazky)
    End Sub
End Class
Public Class frmZavazkyPlatit
    ''' <summary>
    ''' Unlike the other two forms, the partner view here keeps the due-for-payment filter.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.ZavazkykUhrade, IDPartner)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zavazky1.Nacist(Zavazky.TypSeznamu.ZavazkykUhrade)
    End Sub
End Class
