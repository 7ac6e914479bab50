''' <summary>
''' A print dialog for two collections of cash documents, one of income documents and one of expense
''' documents. The constructor stores both collections and fills the document-type combos and the
''' printer combo. It also enables each document-type combo only when its collection has items. The
''' print button prints every item of both collections with the chosen settings and then closes the
''' form with OK.
''' </summary>
Public Class frmTiskPokladnichDokladu

    ''' <summary>
    ''' Set only in the constructor and read by BtnTisk_Click, which turns each item into a string
    ''' identifier with CStr.
    ''' </summary>
    Private iList_Prijmove, iList_Vydajove As Collection

    Public Sub New(ByVal ListOf_PrijmoveDoklady As Collection, ByVal ListOf_VydajoveDoklady As Collection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iList_Prijmove = ListOf_PrijmoveDoklady
        iList_Vydajove = ListOf_VydajoveDoklady

        ' Dostupne doklady
        Call Core.Printing.UI.GetList_AvailableDocs(Core.Enums.TypCiselniku.Prijemka, Me.cboPrijmovyDoklad, 0, False, True)
        Call Core.Printing.UI.GetList_AvailableDocs(Core.Enums.TypCiselniku.VydejkaZbozi, Me.cboVydajovyDoklad, 0, False, True)
        ' Pocet polozek
        If iList_Vydajove.Count > 0 Then
            ' The label shows the item count in bold: three items give "Celkem: 3".
            Me.cboVydajovyDoklad.Enabled = True
            Me.lblVydajove.Text = "Celkem: " & iList_Vydajove.Count
            Me.lblVydajove.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            ' With an empty collection the combo is disabled and the print loop never reads its
            ' selection.
            Me.cboVydajovyDoklad.Enabled = False
            Me.lblVydajove.Text = "nejsou"
            Me.lblVydajove.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If
        If iList_Prijmove.Count > 0 Then
            Me.cboPrijmovyDoklad.Enabled = True
            Me.lblPrijmove.Text = "Celkem: " & iList_Prijmove.Count
            Me.lblPrijmove.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            Me.cboPrijmovyDoklad.Enabled = False
            Me.lblPrijmove.Text = "nejsou"
            Me.lblPrijmove.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If

        ' Plni comboboxy tiskarnami
        Try
            ' The Catch repeats the same call with the same arguments, so a second failure leaves
            ' the constructor.
            Call Core.Printing.UI.GetList_Printers(Me.cboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
        Catch
            Call Core.Printing.UI.GetList_Printers(Me.cboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
        End Try

    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click

        ' prijmove doklady
        For i = 1 To iList_Prijmove.Count
            ' Collection is 1-based, so the loop runs from 1 to Count, and it runs zero times when
            ' Count is 0. Each document is printed separately, with the chosen document type,
            ' printer and copy count.
            Call Core.Printing.Print.Print(CInt(Me.cboPrijmovyDoklad.SelectedItem.DataValue), _
                    "Příjmový doklad ", CStr(iList_Prijmove.Item(i)), "", "", "", "", _
                    Core.CurrentConnection.mdCurrent.User.UserName, _
                    CStr(Me.cboTiskarna.SelectedItem.DataValue), CStr(Me.nm_KopieProUcetnictvi.Value), "", "", _
                    Core.Enums.PrinterUseTCPServer.Default)
        Next
        ' vydajove doklady
        For i = 1 To iList_Vydajove.Count
            ' Expense documents print only after every income document has been sent.
            Call Core.Printing.Print.Print(CInt(Me.cboVydajovyDoklad.SelectedItem.DataValue), _
                    "Výdajový doklad ", CStr(iList_Vydajove.Item(i)), "", "", "", "", _
                    Core.CurrentConnection.mdCurrent.User.UserName, _
                    CStr(Me.cboTiskarna.SelectedItem.DataValue), CStr(Me.nm_KopieProUcetnictvi.Value), "", "", _
                    Core.Enums.PrinterUseTCPServer.Default)

        Next

        ' If any Print call throws an exception, this line is never reached and the form stays
        ' open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmTiskPokladnichDokladu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
