Option Strict On
Option Explicit On

''' <summary>
''' Dialog pro zobrazení úběhu kalkulace
''' Tento dialog se zobrazuje pokud jsou v objednávce
''' položky nahrazované z náhradových dílů. Je to z 
''' důvodu odečtení množství položky při vyskladnění takového
''' materiálu. Protože se dělá kalkulace i na vyskladnění
''' položky nahradu, je zapotřebí udělat souběh
''' </summary>
''' <remarks></remarks>
Public Class UIReplacingCalculate
    ''' <summary>
    ''' Zobrazení informace o prubehu klalkulace
    ''' </summary>
    ''' <param name="Percent">Jake je aktualni procento</param>
    ''' <param name="Text">Text, ktery se ma zobrazit</param>
    ''' <remarks></remarks>
    Public Sub ShowInfo(ByVal Percent As Integer, ByVal Text As String)
        lblNahrady.Text = Text
        Me.UltraProgressBar1.Maximum = 100
        ' Values above 100 are capped, so a Percent of 130 shows as a full bar. Maximum is reset
        ' on every call, so Percent always maps straight onto the bar.
        If Percent <= 100 Then
            UltraProgressBar1.Value = Percent
        Else
            UltraProgressBar1.Value = 100
        End If
    End Sub

    ''' <summary>
    ''' Reakce na kliknutí na storno
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
        ' Cancel does not close the dialog. It only sets the flag that callers read through
        ' Canceled.
        Me.Canceled = True
    End Sub

    ''' <summary>
    ''' Privatni atribut uzivatelske akce Storno
    ''' </summary>
    ''' <remarks></remarks>
    Private _Canceled As Boolean = False

    ''' <summary>
    ''' Uzivatelska akce Storno
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Canceled() As Boolean
        Get
            Return _Canceled
        End Get
        Set(ByVal value As Boolean)
            _Canceled = value
        End Set
    End Property

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.UltraProgressBar1.Value = 0
        ' Clears the designer placeholder text so the label stays empty until the first ShowInfo
        ' call.
        Me.lblNahrady.Text = ""
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
