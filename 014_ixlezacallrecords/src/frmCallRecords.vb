''' <summary>
''' Form presenting the lists of the recorded telephone calls
''' </summary>
Public Class frmCallRecords


    ''' <summary>
    ''' Both tabs load their lists here, before the form is first shown.
    ''' </summary>
    Public Sub New()

        ' Ce constructeur est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        SeznamDatum1.Nacist()
        SeznamZákazník1.Nacist(-1)

    End Sub


End Class
