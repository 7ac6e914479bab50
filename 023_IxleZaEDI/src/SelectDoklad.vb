''' <summary>
''' Shows the documents from a passed collection in a list and lets the user pick one. The
''' constructor stores the collection, sets the caption and item prefix by document kind, then fills
''' the list through Nacist. Import stores the chosen item's zero-based position in DokladID and
''' closes with OK, while Storno closes with Cancel.
''' </summary>
Public Class SelectDoklad
    Inherits Ixleza.Controls.IForm

    Public Enum TypDokladu
        Faktura = 1
        DodaciList = 2
    End Enum
    ''' <summary>
    ''' Stays -1 unless something sets it, such as an import.
    ''' </summary>
    Private iDokladID As Integer = -1
    Public Property DokladID() As Integer
        Get
            Return iDokladID
        End Get
        Set(ByVal value As Integer)
            iDokladID = value
        End Set
    End Property
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' With nothing selected the click is ignored and the form stays open.
        If lv_Faktury.SelectedItems.Count = 0 Then Exit Sub
        ' The key is a zero-based position, so the third item gives 2.
        DokladID = CInt(lv_Faktury.SelectedItems(0).Key)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private iDokladyCol As Collection
    Private iTextPred As String
    Public Sub New(Doklady As Collection, TypDokladu As TypDokladu)
        MyBase.New()
        InitializeComponent()
        iDokladyCol = Doklady
        ' Any other value leaves the caption and iTextPred unset.
        Select Case TypDokladu
            Case SelectDoklad.TypDokladu.DodaciList
                Me.Text = "Vyberte dodací list pro import. Nalezeno : " & iDokladyCol.Count
                iTextPred = "DL č."
            Case SelectDoklad.TypDokladu.Faktura
                Me.Text = "Vyberte fakturu pro import. Nalezeno : " & iDokladyCol.Count
                iTextPred = "FA č."
        End Select
        Me.Nacist()
    End Sub
    Public Sub Nacist()
        ' Collection is indexed from 1, so item i gets key i-1.
        For i = 1 To iDokladyCol.Count
            lv_Faktury.Items.Add(CStr(i - 1), iTextPred & " " & iDokladyCol(i).ToString)
        Next
    End Sub
End Class
