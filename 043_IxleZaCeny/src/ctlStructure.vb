' User control whose constructor loads CtlSuppliers1, while InitControl fills the price-area combo
' and stores the supplier ID before running the parameterless InitControl.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.Shared

Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements IFormControlInterface

    ''' <summary>
    ''' Stays -1 until InitControl(Integer) assigns it.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Dim Loaded As Boolean = False

    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem komponent.
        InitializeComponent()
        ' Zde přidejte jakýkoli inicializační kód.

        CtlSuppliers1.Nacist()
    End Sub

    Public Shadows Sub InitControl(ByVal IDDOdavatel As Integer)

        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionlaniCenik, -1)
        ' Assigned before Me.InitControl() so that call already sees the new ID.
        iIDDodavatel = IDDOdavatel
        Me.InitControl()
    End Sub

End Class
