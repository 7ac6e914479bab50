''' <summary>
''' Panel area that carries Boolean flags choosing which standard buttons a form's button bar should
''' offer, with OK and Cancel on by default. The constructor calls CreateControls, which reads the
''' flags while the property defaults are still in place. Flags that callers set after construction
''' are not seen by that call.
''' </summary>
Public Class IFormButtonBar
    Inherits IPanelArea


    Public Property StandardOK As Boolean = True
    Public Property StandardCancel As Boolean = True
    Public Property StandardPrint As Boolean = False
    Public Property StandardExport As Boolean = False

    Public Property StandardPayments As Boolean = False
    Public Property StandardAccounting As Boolean = False

    Public Property StandardApproving As Boolean = False
    Public Property StandardArchivation As Boolean = False
    Public Property StnadardFiles As Boolean = False


    Public Sub New()
        CreateControls()
    End Sub


    Private Sub CreateControls()

        ' Starts from the current width and reserves 80 pixels for OK; with the default StandardOK
        ' = True, w becomes Me.Width + 80.
        Dim w As Integer = Me.Width

        If StandardOK = True Then
            w += 80

        End If


    End Sub


End Class
