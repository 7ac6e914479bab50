''' <summary>
''' A dialog that shows the Dodaky1 control for one document and opens it read-only while the
''' document holds the receipt-level lock. On closing, it returns OK only if the control raised
''' OdEdit; otherwise it returns Cancel.
''' </summary>
Public Class frmDodaciListy

    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Set by any OdEdit event and never reset; closing reads it to choose the result.
    ''' </summary>
    Private iChanged As Boolean = False

    Public Sub New(ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal IDMenaCizi As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iIDDoklad = IDDoklad

        'test uzamceni dokumentu
        If Core.NETCore.Doklady.LevelLock.LockState(Me.iIDDoklad, Core.NETCore.Doklady.LevelLock.LevelLockLevels.PRIJEM) = True Then
            Me.Dodaky1.iReadOnly = True
            Me.IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "INFOPANEL_LOCKEDDOCUMENT", "Doklad je uzamčen. Nelze provádět změny"))
        Else
            Me.Dodaky1.iReadOnly = False
            Me.IxlezaInfoPanel1.CloseInfoPanel()
        End If

        'Naplní kontrol daty
        Me.Dodaky1.Nacist(Me.iIDDoklad, IDDodavatel, IDMenaCizi)

        ' Cancel is the default, so closing without edits reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub Dodaky1_OdEdit() Handles Dodaky1.OdEdit
        Me.iChanged = True
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub frmDodaciListy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Changes the result to OK on every close path, including Storno, once any edit was
        ' reported.
        If Me.iChanged = True Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
