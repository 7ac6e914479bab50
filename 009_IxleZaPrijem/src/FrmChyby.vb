Imports Core.Globals

Public Class FrmChyby

    ''' <summary>
    ''' Passing -1 as the supplier loads the detailed list unfiltered. The grouped tab is loaded as
    ''' well.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Prijem_Chyby1.iIDDodavatel = -1
        Me.Prijem_Chyby1.Nacist()

        Me.Prijem_Chyby_Seskupeni1.Nacist()

    End Sub

    ''' <summary>
    ''' With a supplier given, only the detailed tab is loaded, and the grouped tab stays empty.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Prijem_Chyby1.iIDDodavatel = IDDodavatel
        Me.Prijem_Chyby1.Nacist()

    End Sub

    Private Sub FrmChyby_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
