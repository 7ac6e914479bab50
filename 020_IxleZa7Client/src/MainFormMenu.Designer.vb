<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFormMenu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFav")
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNabidka")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFav")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup23 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup24 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup25 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup26 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup27 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup28 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup29 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup30 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup31 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup32 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup33 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup34 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup35 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup36 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup37 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup38 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup39 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup40 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup41 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup42 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem32 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem33 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem34 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem35 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem36 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem37 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem38 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem39 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem40 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem41 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem42 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem43 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem44 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem45 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem46 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem47 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem48 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem49 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem50 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem51 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem52 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem53 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem54 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem55 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem56 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem67 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem81 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem82 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem83 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem84 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem85 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem86 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem87 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem88 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem89 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem90 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem91 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem92 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem93 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem94 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem95 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem96 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem97 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem98 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem99 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem100 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem104 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem105 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem106 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem107 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem108 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem109 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem110 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem111 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem112 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem113 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem114 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem115 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem116 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem117 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem118 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem119 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem120 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem121 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem122 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem123 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem124 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem125 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem126 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem127 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem128 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem129 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem130 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem131 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem132 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem133 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem134 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem135 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem136 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem137 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem138 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem139 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem140 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem141 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem142 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem143 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem144 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem145 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem146 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem147 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem148 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem149 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem150 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem151 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem152 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem153 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem154 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem155 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem156 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem157 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem158 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem159 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem160 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem161 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem162 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem163 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem164 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem165 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem166 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem167 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem168 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem169 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem170 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem171 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem172 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem173 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem174 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem175 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem176 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem177 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem178 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem179 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem180 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem181 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem182 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem183 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem184 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem185 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem186 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem187 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem188 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem189 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem190 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem191 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem192 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem193 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem194 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem195 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem196 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem197 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem198 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem199 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem200 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem201 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem202 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem203 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem204 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem205 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem206 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem207 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem208 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem209 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem210 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem211 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem212 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem213 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem214 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem215 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem216 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem217 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem218 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem219 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem220 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem221 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem222 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem223 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem224 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem225 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem226 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem227 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem228 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lblDate = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.lblTime = New Ixleza.Controls.ILabel()
        Me.pnMenuBorder = New System.Windows.Forms.Panel()
        Me.ebMenu = New Ixleza.Controls.IExplorerBar()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.btnCloseMenu = New Ixleza.Controls.IStandardButton()
        Me._ctlMenu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlMenu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlMenu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlMenu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ebMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ebMenu.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.lblDate)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.MenuSplitterV1)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.lblTime)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(378, 60)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        Me.UltraExplorerBarContainerControl1.Visible = False
        '
        'lblDate
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDate.Appearance = Appearance1
        Me.lblDate.AutoTranslate = False
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Location = New System.Drawing.Point(131, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New System.Drawing.Size(6, 2)
        Me.lblDate.Size = New System.Drawing.Size(247, 60)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "Pátek 08.02.2012 000 00 000 00"
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV1.Location = New System.Drawing.Point(129, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.MenuSplitterV1.PaddingBottom = 10
        Me.MenuSplitterV1.PaddingTop = 10
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 60)
        Me.MenuSplitterV1.TabIndex = 3
        '
        'lblTime
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 32.0!
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTime.Appearance = Appearance2
        Me.lblTime.AutoSize = True
        Me.lblTime.AutoTranslate = True
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTime.Location = New System.Drawing.Point(0, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Padding = New System.Drawing.Size(2, 2)
        Me.lblTime.Size = New System.Drawing.Size(129, 60)
        Me.lblTime.TabIndex = 0
        Me.lblTime.Text = "88:88"
        '
        'pnMenuBorder
        '
        Me.pnMenuBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.pnMenuBorder.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnMenuBorder.Location = New System.Drawing.Point(394, 0)
        Me.pnMenuBorder.Name = "pnMenuBorder"
        Me.pnMenuBorder.Size = New System.Drawing.Size(1, 587)
        Me.pnMenuBorder.TabIndex = 421
        '
        'ebMenu
        '
        Me.ebMenu.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.AnimationEnabled = False
        Me.ebMenu.AnimationSpeed = CType(2, Infragistics.Win.UltraWinExplorerBar.AnimationSpeed)
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Appearance3.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.ebMenu.Appearance = Appearance3
        Me.ebMenu.AutoTranslate = True
        Me.ebMenu.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.ebMenu.ColumnSpacing = 1
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.ebMenu, "mnNabidka")
        Me.ebMenu.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.ebMenu.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup22.Expanded = False
        UltraExplorerBarItem32.Key = "MANAGER_1"
        UltraExplorerBarItem32.Tag = "<LS:140#>"
        UltraExplorerBarItem32.Text = "Kontaktní centrum (Manager)"
        UltraExplorerBarItem33.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem33.Text = "New Item"
        UltraExplorerBarItem34.Key = "UNIPARTS"
        UltraExplorerBarItem34.Text = "Univerzální díly"
        UltraExplorerBarItem35.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem35.Text = "New Item"
        UltraExplorerBarItem36.Key = "SPRAVCE_FAKTURACE"
        UltraExplorerBarItem36.Tag = "<LS:141#>"
        UltraExplorerBarItem36.Text = "Správce fakturace"
        UltraExplorerBarGroup22.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem32, UltraExplorerBarItem33, UltraExplorerBarItem34, UltraExplorerBarItem35, UltraExplorerBarItem36})
        UltraExplorerBarGroup22.Key = "G_MANAGER_KATS"
        Appearance4.Image = Global.IxleZa._7.Client.My.Resources.Resources.comp
        UltraExplorerBarGroup22.Settings.AppearancesSmall.HeaderAppearance = Appearance4
        UltraExplorerBarGroup22.Text = "Manager & katalogy"
        UltraExplorerBarGroup23.Expanded = False
        UltraExplorerBarItem37.Key = "CROSS_FIND"
        UltraExplorerBarItem37.Text = "Cross hledání"
        UltraExplorerBarItem38.Key = "CROSS_HLEDANIVLS"
        UltraExplorerBarItem38.Text = "Hledání podle vlastností"
        UltraExplorerBarItem39.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem39.Text = "New Item"
        UltraExplorerBarItem40.Key = "EditVyrobci"
        UltraExplorerBarItem40.Text = "Editor výrobců"
        UltraExplorerBarItem41.Key = "editorOE"
        UltraExplorerBarItem41.Text = "Editor OE čísel"
        UltraExplorerBarGroup23.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem37, UltraExplorerBarItem38, UltraExplorerBarItem39, UltraExplorerBarItem40, UltraExplorerBarItem41})
        UltraExplorerBarGroup23.Key = "G_CROSS"
        Appearance5.Image = Global.IxleZa._7.Client.My.Resources.Resources.zoom
        UltraExplorerBarGroup23.Settings.AppearancesSmall.HeaderAppearance = Appearance5
        UltraExplorerBarGroup23.Text = "Cross"
        UltraExplorerBarGroup24.Expanded = False
        UltraExplorerBarItem42.Key = "TACDOC_SEARCH"
        UltraExplorerBarItem42.Text = "TecDoc - hledání"
        UltraExplorerBarGroup24.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem42})
        UltraExplorerBarGroup24.Key = "G_TECDOC"
        Appearance6.Image = Global.IxleZa._7.Client.My.Resources.Resources.zoom
        UltraExplorerBarGroup24.Settings.AppearancesSmall.HeaderAppearance = Appearance6
        UltraExplorerBarGroup24.Text = "TecDoc"
        UltraExplorerBarGroup25.Expanded = False
        UltraExplorerBarItem43.Key = "KONTAKTY_SEZNAM_ALL"
        UltraExplorerBarItem43.Text = "Adresář partnerů"
        UltraExplorerBarItem44.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem44.Text = "New Item"
        UltraExplorerBarItem45.Key = "PREHLED_BONUSY"
        UltraExplorerBarItem45.Text = "Přehled bonusů"
        UltraExplorerBarItem46.Key = "KONTAKTY_LICENCE"
        Appearance7.Image = Global.IxleZa._7.Client.My.Resources.Resources.Licence_16
        UltraExplorerBarItem46.Settings.AppearancesSmall.Appearance = Appearance7
        UltraExplorerBarItem46.Text = "Správce licencí"
        UltraExplorerBarItem47.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem47.Text = "New Item"
        UltraExplorerBarItem48.Key = "KONTAKTY_CRM"
        UltraExplorerBarItem48.Text = "CRM - Jednání s partnery"
        UltraExplorerBarItem49.Key = "KONTAKTY_HOVORY"
        UltraExplorerBarItem49.Text = "CRM - Telefonní hovory"
        UltraExplorerBarGroup25.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem43, UltraExplorerBarItem44, UltraExplorerBarItem45, UltraExplorerBarItem46, UltraExplorerBarItem47, UltraExplorerBarItem48, UltraExplorerBarItem49})
        UltraExplorerBarGroup25.Key = "G_ADRESAR"
        Appearance8.Image = Global.IxleZa._7.Client.My.Resources.Resources.contact_card
        UltraExplorerBarGroup25.Settings.AppearancesSmall.HeaderAppearance = Appearance8
        UltraExplorerBarGroup25.Text = "Adresář"
        UltraExplorerBarGroup26.Expanded = False
        UltraExplorerBarItem50.Key = "NAKUP_TITLE"
        Appearance9.FontData.BoldAsString = "True"
        UltraExplorerBarItem50.Settings.AppearancesSmall.Appearance = Appearance9
        UltraExplorerBarItem50.Settings.Indent = -8
        UltraExplorerBarItem50.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem50.Text = "Nákup"
        UltraExplorerBarItem51.Key = "PRIJATE_DOKL_SEZNAM"
        UltraExplorerBarItem51.Text = "Faktury"
        UltraExplorerBarItem52.Key = "PRIJ_DOD_LIST"
        UltraExplorerBarItem52.Text = "Dodací listy"
        UltraExplorerBarItem53.Key = "PRIJATE_ZALOHY_SEZNAM"
        UltraExplorerBarItem53.Text = "Zálohové faktury"
        UltraExplorerBarItem67.Key = "POPTAVKY_DODAVATEL"
        UltraExplorerBarItem67.Text = "Poptávky"
        UltraExplorerBarItem67.Visible = False
        UltraExplorerBarItem81.Key = "NABIDKY_DODAVATEL"
        UltraExplorerBarItem81.Text = "Nabídky"
        UltraExplorerBarItem81.Visible = False
        UltraExplorerBarItem82.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem82.Text = "New Item"
        UltraExplorerBarItem83.Key = "OBJED_DODAV"
        UltraExplorerBarItem83.Text = "Objednávky"
        UltraExplorerBarItem84.Key = "orderwizard"
        UltraExplorerBarItem84.Text = "Návrhář objednávek - sklad"
        UltraExplorerBarItem85.Key = "orderwizardcustomers"
        UltraExplorerBarItem85.Text = "Návrhář objednávek - zákazníci"
        UltraExplorerBarItem86.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem86.Text = "New Item"
        UltraExplorerBarItem86.Visible = False
        UltraExplorerBarItem87.Key = "REKLAM_DODAV"
        UltraExplorerBarItem87.Text = "Reklamace"
        UltraExplorerBarItem87.Visible = False
        UltraExplorerBarItem88.Key = "PRODEJ_TITLE"
        Appearance10.FontData.BoldAsString = "True"
        UltraExplorerBarItem88.Settings.AppearancesSmall.Appearance = Appearance10
        UltraExplorerBarItem88.Settings.Indent = -8
        UltraExplorerBarItem88.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem88.Text = "Prodej"
        UltraExplorerBarItem89.Key = "VYDANE_DOKL_SEZNAM"
        UltraExplorerBarItem89.Text = "Faktury"
        UltraExplorerBarItem90.Key = "POPTAVKY_ODBERATEL"
        UltraExplorerBarItem90.Text = "Poptávky"
        UltraExplorerBarItem91.Key = "NABIDKY_ODBERATEL"
        UltraExplorerBarItem91.Text = "Nabídky"
        UltraExplorerBarItem92.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem92.Text = "New Item"
        UltraExplorerBarItem93.Key = "OBJED_ODBER"
        UltraExplorerBarItem93.Text = "Objednávky"
        UltraExplorerBarItem94.Key = "OBJEDNAVKY_REALIZACE"
        UltraExplorerBarItem94.Text = "Realizace objednávek"
        UltraExplorerBarItem95.Key = "OBJEDNAVKY_REALIZACE_ZAKAZNICI"
        UltraExplorerBarItem95.Text = "Realizace objednávek (zákazník)"
        UltraExplorerBarItem96.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem96.Text = "New Item"
        UltraExplorerBarItem97.Key = "NAKLISTY"
        UltraExplorerBarItem97.Text = "Nákladové listy"
        UltraExplorerBarItem98.Key = "VRACENKY"
        UltraExplorerBarItem98.Text = "Zpětné listy"
        UltraExplorerBarItem99.Key = "REKLAM_ODBER"
        UltraExplorerBarItem99.Text = "Reklamace"
        UltraExplorerBarItem100.Key = "PRIJATE_OBCHPRIPADY"
        UltraExplorerBarItem100.Text = "Obchodní případy"
        UltraExplorerBarItem100.Visible = False
        UltraExplorerBarItem104.Key = "OSTATNI_TITLE"
        Appearance11.FontData.BoldAsString = "True"
        UltraExplorerBarItem104.Settings.AppearancesSmall.Appearance = Appearance11
        UltraExplorerBarItem104.Settings.Indent = -8
        UltraExplorerBarItem104.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem104.Text = "Ostatní"
        UltraExplorerBarItem105.Key = "SMLOUVY_SEZNAM"
        UltraExplorerBarItem105.Text = "Smlouvy"
        UltraExplorerBarItem106.Key = "ZAPOC_SEZNAM"
        UltraExplorerBarItem106.Text = "Zápočty"
        UltraExplorerBarItem107.Key = "FACTOR_SEZNAM"
        UltraExplorerBarItem107.Text = "Factoring"
        UltraExplorerBarItem108.Key = "OST_DOKLADY"
        UltraExplorerBarItem108.Text = "Interní doklady"
        UltraExplorerBarGroup26.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem50, UltraExplorerBarItem51, UltraExplorerBarItem52, UltraExplorerBarItem53, UltraExplorerBarItem67, UltraExplorerBarItem81, UltraExplorerBarItem82, UltraExplorerBarItem83, UltraExplorerBarItem84, UltraExplorerBarItem85, UltraExplorerBarItem86, UltraExplorerBarItem87, UltraExplorerBarItem88, UltraExplorerBarItem89, UltraExplorerBarItem90, UltraExplorerBarItem91, UltraExplorerBarItem92, UltraExplorerBarItem93, UltraExplorerBarItem94, UltraExplorerBarItem95, UltraExplorerBarItem96, UltraExplorerBarItem97, UltraExplorerBarItem98, UltraExplorerBarItem99, UltraExplorerBarItem100, UltraExplorerBarItem104, UltraExplorerBarItem105, UltraExplorerBarItem106, UltraExplorerBarItem107, UltraExplorerBarItem108})
        UltraExplorerBarGroup26.Key = "G_NAKUP_PRODEJ"
        Appearance12.Image = Global.IxleZa._7.Client.My.Resources.Resources.layers_1
        UltraExplorerBarGroup26.Settings.AppearancesSmall.HeaderAppearance = Appearance12
        UltraExplorerBarGroup26.Text = "Nákup & Prodej"
        UltraExplorerBarGroup27.Expanded = False
        UltraExplorerBarItem109.Key = "PRIJEM_VYDEJ_TITLE"
        Appearance13.FontData.BoldAsString = "True"
        UltraExplorerBarItem109.Settings.AppearancesSmall.Appearance = Appearance13
        UltraExplorerBarItem109.Settings.Indent = -8
        UltraExplorerBarItem109.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem109.Text = "Příjem & výdej"
        UltraExplorerBarItem110.Key = "VYDEJKY"
        UltraExplorerBarItem110.Text = "Výdejky"
        UltraExplorerBarItem111.Key = "PRIJEMKY"
        UltraExplorerBarItem111.Text = "Příjemky"
        UltraExplorerBarItem112.Key = "EXPEDICE"
        UltraExplorerBarItem112.Text = "Příprava expedice"
        UltraExplorerBarItem113.Key = "PREVODY_ZBOZI"
        UltraExplorerBarItem113.Text = "Převody"
        UltraExplorerBarItem114.Key = "PRODUKTY_SKLAD_TITLE"
        Appearance14.FontData.BoldAsString = "True"
        UltraExplorerBarItem114.Settings.AppearancesSmall.Appearance = Appearance14
        UltraExplorerBarItem114.Settings.Indent = -8
        UltraExplorerBarItem114.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem114.Text = "Produkty & sklad"
        UltraExplorerBarItem115.Key = "SKLAD_SEZNAM_CISEL"
        UltraExplorerBarItem115.Text = "Karty produktů (skupiny)"
        UltraExplorerBarItem116.Key = "SKLAD_SEZNAM_PODCISEL"
        UltraExplorerBarItem116.Text = "Karty produktů"
        UltraExplorerBarItem117.Key = "SKLAD_STRUKTURA"
        UltraExplorerBarItem117.Text = "Struktura katalogu"
        UltraExplorerBarItem118.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem118.Text = "New Item"
        UltraExplorerBarItem119.Key = "SKLAD_KARTY"
        UltraExplorerBarItem119.Text = "Skladové karty (skupiny)"
        UltraExplorerBarItem120.Key = "SKLAD_PODKARTY"
        UltraExplorerBarItem120.Text = "Skladové karty"
        UltraExplorerBarItem121.Key = "WHSSTUDIO"
        UltraExplorerBarItem121.Text = "WHS Studio (návrh skladových zásob)"
        UltraExplorerBarItem122.Key = "SKLAD_UMISTENI"
        UltraExplorerBarItem122.Text = "Správce umístění"
        UltraExplorerBarItem123.Key = "INVENTURA"
        UltraExplorerBarItem123.Tag = "<LS:136#>"
        UltraExplorerBarItem123.Text = "Inventura skladů"
        UltraExplorerBarItem124.Key = "NASTROJE_TITLE"
        Appearance15.FontData.BoldAsString = "True"
        UltraExplorerBarItem124.Settings.AppearancesSmall.Appearance = Appearance15
        UltraExplorerBarItem124.Settings.Indent = -8
        UltraExplorerBarItem124.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem124.Text = "Nástroje"
        UltraExplorerBarItem125.Key = "PriceMgm"
        UltraExplorerBarItem125.Text = "Správa cenové politiky"
        UltraExplorerBarItem126.Key = "cenpreh"
        UltraExplorerBarItem126.Text = "Cenové přehledy & sestavy"
        UltraExplorerBarItem127.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem127.Text = "New Item"
        UltraExplorerBarItem128.Key = "NAZVOSLOVI"
        UltraExplorerBarItem128.Text = "Editor názvosloví"
        UltraExplorerBarItem129.Key = "ADVCOMP"
        UltraExplorerBarItem129.Text = "Advanced comparator 1.0"
        UltraExplorerBarItem130.Key = "SKLAD_PRIORITA_DODAV"
        UltraExplorerBarItem130.Text = "Priorita dodavatelů"
        UltraExplorerBarItem131.Key = "CENOVE_AKCE"
        UltraExplorerBarItem131.Text = "Cenové akce"
        UltraExplorerBarItem132.Key = "SKLAD_HODNOTA"
        UltraExplorerBarItem132.Text = "Přehled skladů"
        UltraExplorerBarGroup27.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem109, UltraExplorerBarItem110, UltraExplorerBarItem111, UltraExplorerBarItem112, UltraExplorerBarItem113, UltraExplorerBarItem114, UltraExplorerBarItem115, UltraExplorerBarItem116, UltraExplorerBarItem117, UltraExplorerBarItem118, UltraExplorerBarItem119, UltraExplorerBarItem120, UltraExplorerBarItem121, UltraExplorerBarItem122, UltraExplorerBarItem123, UltraExplorerBarItem124, UltraExplorerBarItem125, UltraExplorerBarItem126, UltraExplorerBarItem127, UltraExplorerBarItem128, UltraExplorerBarItem129, UltraExplorerBarItem130, UltraExplorerBarItem131, UltraExplorerBarItem132})
        UltraExplorerBarGroup27.Key = "G_SKLAD"
        Appearance16.Image = Global.IxleZa._7.Client.My.Resources.Resources.cube
        UltraExplorerBarGroup27.Settings.AppearancesSmall.HeaderAppearance = Appearance16
        UltraExplorerBarGroup27.Tag = "<LS:135#>"
        UltraExplorerBarGroup27.Text = "Sklad & produkty - PIM"
        UltraExplorerBarGroup27.ToolTipText = "Sklad"
        UltraExplorerBarGroup28.Expanded = False
        UltraExplorerBarItem133.Key = "LOGIS_RouteLoad"
        UltraExplorerBarItem133.Text = "Vytížení tras"
        UltraExplorerBarItem134.Key = "LOGIS_RoutePlan"
        UltraExplorerBarItem134.Text = "Plánování tras"
        UltraExplorerBarGroup28.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem133, UltraExplorerBarItem134})
        UltraExplorerBarGroup28.Key = "Logistika"
        Appearance17.Image = Global.IxleZa._7.Client.My.Resources.Resources.target
        UltraExplorerBarGroup28.Settings.AppearancesSmall.HeaderAppearance = Appearance17
        UltraExplorerBarGroup28.Text = "Logistika"
        UltraExplorerBarGroup29.Expanded = False
        UltraExplorerBarItem135.Key = "PREHLED_VYROBY"
        UltraExplorerBarItem135.Text = "Výrobní příkazy"
        UltraExplorerBarGroup29.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem135})
        UltraExplorerBarGroup29.Key = "VYROBA"
        Appearance18.Image = Global.IxleZa._7.Client.My.Resources.Resources.share
        UltraExplorerBarGroup29.Settings.AppearancesSmall.HeaderAppearance = Appearance18
        UltraExplorerBarGroup29.Text = "Výroba"
        UltraExplorerBarGroup30.Expanded = False
        UltraExplorerBarItem136.Key = "BANKA_TITLE"
        Appearance19.FontData.BoldAsString = "True"
        UltraExplorerBarItem136.Settings.AppearancesSmall.Appearance = Appearance19
        UltraExplorerBarItem136.Settings.Indent = -8
        UltraExplorerBarItem136.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem136.Text = "Banka"
        UltraExplorerBarItem137.Key = "BANK_VYPIS"
        UltraExplorerBarItem137.Text = "Bankovní doklady (výpisy)"
        UltraExplorerBarItem138.Key = "BANK_PRIKAZY"
        UltraExplorerBarItem138.Text = "Příkazy k úhradě"
        UltraExplorerBarItem139.Key = "POKLADNA_TITLE"
        Appearance20.FontData.BoldAsString = "True"
        UltraExplorerBarItem139.Settings.AppearancesSmall.Appearance = Appearance20
        UltraExplorerBarItem139.Settings.Indent = -8
        UltraExplorerBarItem139.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem139.Text = "Pokladna"
        UltraExplorerBarItem140.Key = "POKLADNY_KNIHA"
        UltraExplorerBarItem140.Text = "Pokladní kniha"
        UltraExplorerBarItem141.Key = "PRIJMOVE_DOKLADY"
        UltraExplorerBarItem141.Text = "Příjmové pokladní doklady"
        UltraExplorerBarItem142.Key = "VYDAJOVE_DOKLADY"
        UltraExplorerBarItem142.Text = "Výdajové pokladní doklady"
        UltraExplorerBarItem143.Key = "INFORMACE_TITLE"
        Appearance21.FontData.BoldAsString = "True"
        UltraExplorerBarItem143.Settings.AppearancesSmall.Appearance = Appearance21
        UltraExplorerBarItem143.Settings.Indent = -8
        UltraExplorerBarItem143.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem143.Text = "Informace"
        UltraExplorerBarItem144.Key = "UHRADY"
        UltraExplorerBarItem144.Text = "Seznam úhrad"
        UltraExplorerBarItem145.Key = "SKLAD_ZALOHY"
        UltraExplorerBarItem145.Text = "Zálohy na staré kusy"
        UltraExplorerBarGroup30.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem136, UltraExplorerBarItem137, UltraExplorerBarItem138, UltraExplorerBarItem139, UltraExplorerBarItem140, UltraExplorerBarItem141, UltraExplorerBarItem142, UltraExplorerBarItem143, UltraExplorerBarItem144, UltraExplorerBarItem145})
        UltraExplorerBarGroup30.Key = "G_BANKA_POKLADNA"
        Appearance22.Image = Global.IxleZa._7.Client.My.Resources.Resources.cur_euro
        UltraExplorerBarGroup30.Settings.AppearancesSmall.HeaderAppearance = Appearance22
        UltraExplorerBarGroup30.Text = "Banka & pokladna"
        UltraExplorerBarGroup31.Expanded = False
        UltraExplorerBarItem146.Key = "ZAVAZKY_SEZNAM"
        UltraExplorerBarItem146.Text = "Závazky"
        UltraExplorerBarItem147.Key = "ZAVAZKY_SEZNAM_PLATIT"
        UltraExplorerBarItem147.Text = "Závazky k úhradě"
        UltraExplorerBarItem148.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem148.Text = "New Item"
        UltraExplorerBarItem149.Key = "POHLEDAVKY_SEZNAM"
        UltraExplorerBarItem149.Text = "Pohledávky"
        UltraExplorerBarItem150.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem150.Text = "New Item"
        UltraExplorerBarItem151.Key = "NEPLATIC_BALIKY"
        UltraExplorerBarItem151.Text = "Balíky pohledávek"
        UltraExplorerBarItem152.Key = "NEPLATICI"
        UltraExplorerBarItem152.Text = "Seznam neplatičů"
        UltraExplorerBarGroup31.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem146, UltraExplorerBarItem147, UltraExplorerBarItem148, UltraExplorerBarItem149, UltraExplorerBarItem150, UltraExplorerBarItem151, UltraExplorerBarItem152})
        UltraExplorerBarGroup31.Key = "G_ZAVAZKY_POHLEDAVKY"
        Appearance23.Image = Global.IxleZa._7.Client.My.Resources.Resources.calc
        UltraExplorerBarGroup31.Settings.AppearancesSmall.HeaderAppearance = Appearance23
        UltraExplorerBarGroup31.Text = "Závazky & Pohledávky"
        UltraExplorerBarGroup32.Expanded = False
        UltraExplorerBarItem54.Key = "BI_REPORT"
        UltraExplorerBarItem54.Text = "BI report"
        UltraExplorerBarItem55.Key = "OBECNE_TITLE"
        Appearance24.FontData.BoldAsString = "True"
        UltraExplorerBarItem55.Settings.AppearancesSmall.Appearance = Appearance24
        UltraExplorerBarItem55.Settings.Indent = -8
        UltraExplorerBarItem55.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem55.Text = "Obecné"
        UltraExplorerBarItem153.Key = "PREHLED_ZBOZI"
        UltraExplorerBarItem153.Text = "Statistiky"
        UltraExplorerBarItem154.Key = "ADVANCED_REP_PARTNERS_BRANDS"
        UltraExplorerBarItem154.Text = "SKL - Obrat po značkách za partnery"
        UltraExplorerBarItem155.Key = "ADVANCED_REP_BRANDSTOPARTNER"
        UltraExplorerBarItem155.Text = "SKL - Obrat partnera po značkách"
        UltraExplorerBarItem156.Key = "ADVANCED_REP_PARTNERS"
        UltraExplorerBarItem156.Text = "ADR - Vývoj obratů partnerů"
        UltraExplorerBarItem157.Key = "ESHOP_INFO"
        UltraExplorerBarItem157.Text = "ADR - Internetový obchod"
        UltraExplorerBarItem158.Checked = True
        UltraExplorerBarItem158.Key = "GRAFY_OBRATY"
        UltraExplorerBarItem158.Text = "ADR - Zákaznické přehledy"
        UltraExplorerBarItem159.Key = "SKLADOVE_STATISTIKI_TITLE"
        Appearance25.FontData.BoldAsString = "True"
        UltraExplorerBarItem159.Settings.AppearancesSmall.Appearance = Appearance25
        UltraExplorerBarItem159.Settings.Indent = -8
        UltraExplorerBarItem159.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem159.Text = "Skladové statistiky"
        UltraExplorerBarItem160.Key = "PREHLED_HOD_SKLADU"
        UltraExplorerBarItem160.Text = "Přehled skladů"
        UltraExplorerBarItem161.Key = "INVENTARIZACE"
        UltraExplorerBarItem161.Text = "Inventarizace zásob"
        UltraExplorerBarItem162.Key = "FINANCNI_TITLE"
        Appearance26.FontData.BoldAsString = "True"
        UltraExplorerBarItem162.Settings.AppearancesSmall.Appearance = Appearance26
        UltraExplorerBarItem162.Settings.Indent = -8
        UltraExplorerBarItem162.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem162.Text = "Finanční"
        UltraExplorerBarItem163.Key = "POKLADNY_PREHLED"
        UltraExplorerBarItem163.Text = "Přehled pokladen"
        UltraExplorerBarItem164.Key = "BANKA_SU"
        UltraExplorerBarItem164.Text = "Přehled bankovních účtů"
        UltraExplorerBarGroup32.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem54, UltraExplorerBarItem55, UltraExplorerBarItem153, UltraExplorerBarItem154, UltraExplorerBarItem155, UltraExplorerBarItem156, UltraExplorerBarItem157, UltraExplorerBarItem158, UltraExplorerBarItem159, UltraExplorerBarItem160, UltraExplorerBarItem161, UltraExplorerBarItem162, UltraExplorerBarItem163, UltraExplorerBarItem164})
        UltraExplorerBarGroup32.Key = "G_BI"
        Appearance27.Image = Global.IxleZa._7.Client.My.Resources.Resources.chart_bar
        UltraExplorerBarGroup32.Settings.AppearancesSmall.HeaderAppearance = Appearance27
        UltraExplorerBarGroup32.Text = "BI - Statistiky & Přehledy"
        UltraExplorerBarGroup33.Expanded = False
        UltraExplorerBarItem165.Key = "ESHOP_NAVSTEVY"
        UltraExplorerBarItem165.Text = "Přehled návštěv"
        UltraExplorerBarItem166.Key = "ESHOP_NASTAVENI"
        UltraExplorerBarItem166.Text = "Nastavení TecDoc"
        UltraExplorerBarItem167.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem167.Text = "New Item"
        UltraExplorerBarItem168.Key = "ESHOP_PageEdit"
        UltraExplorerBarItem168.Text = "Editor stránek"
        UltraExplorerBarItem169.Key = "ESHOP_CUSTOMLINKS"
        UltraExplorerBarItem169.Text = "Zajímavé odkazy"
        UltraExplorerBarItem170.Key = "ESHOP_DOWNLOADS"
        UltraExplorerBarItem170.Text = "Ke stažení"
        UltraExplorerBarGroup33.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem165, UltraExplorerBarItem166, UltraExplorerBarItem167, UltraExplorerBarItem168, UltraExplorerBarItem169, UltraExplorerBarItem170})
        UltraExplorerBarGroup33.Key = "G_ESHOP"
        Appearance28.Image = Global.IxleZa._7.Client.My.Resources.Resources.globe_1
        UltraExplorerBarGroup33.Settings.AppearancesSmall.HeaderAppearance = Appearance28
        UltraExplorerBarGroup33.Text = "Internetový obchod"
        UltraExplorerBarGroup34.Expanded = False
        UltraExplorerBarItem171.Key = "ZAMESTNANCI_TITLE"
        Appearance29.FontData.BoldAsString = "True"
        UltraExplorerBarItem171.Settings.AppearancesSmall.Appearance = Appearance29
        UltraExplorerBarItem171.Settings.Indent = -8
        UltraExplorerBarItem171.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem171.Text = "Zaměstnanci"
        UltraExplorerBarItem172.Key = "ZAMESTNANCI"
        UltraExplorerBarItem172.Text = "Zaměstnanci"
        UltraExplorerBarItem173.Key = "ORGANIZ_SRUKTURA"
        UltraExplorerBarItem173.Text = "Organizační struktura"
        UltraExplorerBarItem174.Key = "ZAMESTNANCI_KONTAKTY"
        UltraExplorerBarItem174.Text = "Kontakty na zaměstnance"
        UltraExplorerBarItem175.Key = "HODNOCENI_ZAMESTNANCI_TITLE"
        Appearance30.FontData.BoldAsString = "True"
        UltraExplorerBarItem175.Settings.AppearancesSmall.Appearance = Appearance30
        UltraExplorerBarItem175.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem175.Text = "Hodnocení zaměstnanců"
        UltraExplorerBarItem176.Key = "MZDY_PLAN"
        UltraExplorerBarItem176.Text = "Obratový plán"
        UltraExplorerBarItem177.Key = "MZDY_NAVRH"
        UltraExplorerBarItem177.Text = "Návrhář mezd"
        UltraExplorerBarItem178.Key = "MZDY_ODMENYPOKUTY"
        UltraExplorerBarItem178.Text = "Návrhář mezd - odměny a pokuty"
        UltraExplorerBarItem179.Key = "MZDY_PRIPLATKYSRAZKY"
        UltraExplorerBarItem179.Text = "Návrhář mezd - příplatky a srážky"
        UltraExplorerBarItem180.Key = "MZDY_HODNOTY"
        UltraExplorerBarItem180.Text = "Návrhář mezd - hodnocení nadřízeným"
        UltraExplorerBarItem181.Key = "DOCHAZKA_TITLE"
        Appearance31.FontData.BoldAsString = "True"
        UltraExplorerBarItem181.Settings.AppearancesSmall.Appearance = Appearance31
        UltraExplorerBarItem181.Settings.Indent = -8
        UltraExplorerBarItem181.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem181.Text = "Docházka"
        UltraExplorerBarItem182.Key = "DOCHAZKA_PREHLED"
        UltraExplorerBarItem182.Text = "Docházka - dle zaměstnanců"
        UltraExplorerBarItem183.Key = "DOCHAZKA_PREHLEDHROMADNY"
        UltraExplorerBarItem183.Text = "Docházka - hromadný přehled"
        UltraExplorerBarItem184.Key = "UZIVATELE_TITLE"
        Appearance32.FontData.BoldAsString = "True"
        UltraExplorerBarItem184.Settings.AppearancesSmall.Appearance = Appearance32
        UltraExplorerBarItem184.Settings.Indent = -8
        UltraExplorerBarItem184.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Title
        UltraExplorerBarItem184.Text = "Uživatelé"
        UltraExplorerBarItem185.Key = "USERS"
        UltraExplorerBarItem185.Text = "Uživatelé"
        UltraExplorerBarItem186.Key = "USERS_GROUPS"
        UltraExplorerBarItem186.Text = "Skupiny uživatelů"
        UltraExplorerBarItem187.Key = "USER_ROLE"
        Appearance33.Image = Global.IxleZa._7.Client.My.Resources.Resources.admin_key_16
        UltraExplorerBarItem187.Settings.AppearancesSmall.Appearance = Appearance33
        UltraExplorerBarItem187.Text = "Role uživatelů"
        UltraExplorerBarItem188.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem188.Text = "New Item"
        UltraExplorerBarItem189.Key = "UZIVATELE_PRISTUPY"
        UltraExplorerBarItem189.Text = "Uživatelé - přehled přístupů"
        UltraExplorerBarGroup34.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem171, UltraExplorerBarItem172, UltraExplorerBarItem173, UltraExplorerBarItem174, UltraExplorerBarItem175, UltraExplorerBarItem176, UltraExplorerBarItem177, UltraExplorerBarItem178, UltraExplorerBarItem179, UltraExplorerBarItem180, UltraExplorerBarItem181, UltraExplorerBarItem182, UltraExplorerBarItem183, UltraExplorerBarItem184, UltraExplorerBarItem185, UltraExplorerBarItem186, UltraExplorerBarItem187, UltraExplorerBarItem188, UltraExplorerBarItem189})
        UltraExplorerBarGroup34.Key = "G_UZIVATELE"
        Appearance34.Image = Global.IxleZa._7.Client.My.Resources.Resources.user
        UltraExplorerBarGroup34.Settings.AppearancesSmall.HeaderAppearance = Appearance34
        UltraExplorerBarGroup34.Text = "Uživatelé & zaměstnanci"
        UltraExplorerBarItem190.Key = "UCTO_HLAVNIKNIHA"
        UltraExplorerBarItem190.Text = "Hlavní účetní kniha"
        UltraExplorerBarItem191.Key = "UCTO_DENIK"
        UltraExplorerBarItem191.Text = "Účetní deník (podrobný)"
        UltraExplorerBarItem192.Key = "UCTO_DENIK_SUMY"
        UltraExplorerBarItem192.Text = "Účetní deník (sumární)"
        UltraExplorerBarItem193.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem193.Text = "New Item"
        UltraExplorerBarItem194.Key = "Intrastat"
        UltraExplorerBarItem194.Text = "Intrastat"
        UltraExplorerBarItem195.Key = "PRIRUSTKY_SKLAD"
        UltraExplorerBarItem195.Text = "Kniha příjmu zboží"
        UltraExplorerBarItem196.Key = "UBYTKY_SKLAD"
        UltraExplorerBarItem196.Text = "Kniha výdeje zboží"
        UltraExplorerBarItem197.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem197.Text = "New Item"
        UltraExplorerBarItem198.Key = "UCTO_INVENTARIZACE"
        UltraExplorerBarItem198.Text = "Inventarizace účtů"
        UltraExplorerBarItem199.Key = "UCTO_VYKAZY"
        UltraExplorerBarItem199.Text = "Účetní výkazy"
        UltraExplorerBarItem200.Key = "UCTO_KONTROLADOKLADU"
        UltraExplorerBarItem200.Text = "Kontrola zaúčtování dokladů"
        UltraExplorerBarItem201.Key = "UCTO_NASTROJE"
        UltraExplorerBarItem201.Text = "Nástroje pro sledování a opravy"
        UltraExplorerBarItem202.Key = "DPH_PREHLED_PLNENI"
        UltraExplorerBarItem202.Text = "DPH - daň z přidané hodnoty"
        UltraExplorerBarItem203.Key = "ZAVAZKY_SEZNAM_UCETNI"
        UltraExplorerBarItem203.Text = "Závazky - Účetní"
        UltraExplorerBarItem204.Key = "POHLEDAVKY_SEZNAM_UCETNI"
        UltraExplorerBarItem204.Text = "Pohledávky - Účetní"
        UltraExplorerBarItem205.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem205.Text = "New Item"
        UltraExplorerBarItem206.Key = "UCTO_OSNOVA"
        UltraExplorerBarItem206.Text = "Účtová osnova"
        UltraExplorerBarItem207.Key = "KURZ_LISTEK"
        UltraExplorerBarItem207.Text = "Kurzovní lístek"
        UltraExplorerBarItem208.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem208.Text = "New Item"
        UltraExplorerBarItem209.Key = "KONTROLNI_HLASENI"
        UltraExplorerBarItem209.Text = "Kontrolní hlášení"
        UltraExplorerBarGroup35.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem190, UltraExplorerBarItem191, UltraExplorerBarItem192, UltraExplorerBarItem193, UltraExplorerBarItem194, UltraExplorerBarItem195, UltraExplorerBarItem196, UltraExplorerBarItem197, UltraExplorerBarItem198, UltraExplorerBarItem199, UltraExplorerBarItem200, UltraExplorerBarItem201, UltraExplorerBarItem202, UltraExplorerBarItem203, UltraExplorerBarItem204, UltraExplorerBarItem205, UltraExplorerBarItem206, UltraExplorerBarItem207, UltraExplorerBarItem208, UltraExplorerBarItem209})
        UltraExplorerBarGroup35.Key = "G_UCTO"
        Appearance35.Image = Global.IxleZa._7.Client.My.Resources.Resources.notepad
        UltraExplorerBarGroup35.Settings.AppearancesSmall.HeaderAppearance = Appearance35
        UltraExplorerBarGroup35.Text = "Účetnictví"
        UltraExplorerBarGroup36.Expanded = False
        UltraExplorerBarItem210.Key = "EVIDENCE_MAJETEK"
        UltraExplorerBarItem210.Text = "Evidence majetku"
        UltraExplorerBarItem211.Key = "LIKVIDACE_MAJETEK"
        UltraExplorerBarItem211.Text = "Likvidace majetku"
        UltraExplorerBarGroup36.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem210, UltraExplorerBarItem211})
        UltraExplorerBarGroup36.Key = "G_MAJETEK"
        Appearance36.Image = Global.IxleZa._7.Client.My.Resources.Resources.notepad_2
        UltraExplorerBarGroup36.Settings.AppearancesSmall.HeaderAppearance = Appearance36
        UltraExplorerBarGroup36.Text = "Majetek"
        UltraExplorerBarGroup37.Expanded = False
        UltraExplorerBarItem212.Key = "FSMERNICE_"
        UltraExplorerBarItem212.Text = "Firemní směrnice"
        UltraExplorerBarItem213.Key = "OBCHPODMINKY_"
        UltraExplorerBarItem213.Text = "Obchodní podmíky"
        UltraExplorerBarItem214.Key = "DODACIPODMINKY"
        UltraExplorerBarItem214.Text = "Dodací podmínky"
        UltraExplorerBarItem215.Key = "REKLAMACNIRAD"
        UltraExplorerBarItem215.Text = "Reklamační řád"
        UltraExplorerBarItem216.Key = "SMERNICE_S"
        UltraExplorerBarItem216.Text = "Nápověda"
        UltraExplorerBarGroup37.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem212, UltraExplorerBarItem213, UltraExplorerBarItem214, UltraExplorerBarItem215, UltraExplorerBarItem216})
        UltraExplorerBarGroup37.Key = "G_INFORMACE"
        Appearance37.Image = Global.IxleZa._7.Client.My.Resources.Resources.info
        UltraExplorerBarGroup37.Settings.AppearancesSmall.HeaderAppearance = Appearance37
        UltraExplorerBarGroup37.Text = "Informace"
        UltraExplorerBarGroup38.Expanded = False
        UltraExplorerBarItem217.Key = "UKOLY_SEZNAM"
        UltraExplorerBarItem217.Text = "Přehled úkolů"
        UltraExplorerBarItem218.Key = "UKOLY_KALENDAR"
        UltraExplorerBarItem218.Text = "Kalendář"
        UltraExplorerBarGroup38.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem217, UltraExplorerBarItem218})
        UltraExplorerBarGroup38.Key = "G_UKOLY"
        Appearance38.Image = Global.IxleZa._7.Client.My.Resources.Resources.checkbox_checked
        UltraExplorerBarGroup38.Settings.AppearancesSmall.HeaderAppearance = Appearance38
        UltraExplorerBarGroup38.Text = "Kalendář & úkoly"
        UltraExplorerBarGroup39.Expanded = False
        UltraExplorerBarItem219.Key = "FILES_MANAGER"
        UltraExplorerBarItem219.Text = "Správce souborů"
        UltraExplorerBarGroup39.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem219})
        UltraExplorerBarGroup39.Key = "G_DMS"
        Appearance39.Image = Global.IxleZa._7.Client.My.Resources.Resources.folder
        UltraExplorerBarGroup39.Settings.AppearancesSmall.HeaderAppearance = Appearance39
        UltraExplorerBarGroup39.Text = "DMS - Správce souborů"
        UltraExplorerBarGroup40.Expanded = False
        UltraExplorerBarItem220.Key = "IOS_MGM"
        UltraExplorerBarItem220.Text = "IOS"
        UltraExplorerBarGroup40.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem220})
        Appearance40.Image = Global.IxleZa._7.Client.My.Resources.Resources.database__1_
        UltraExplorerBarGroup40.Settings.AppearancesSmall.HeaderAppearance = Appearance40
        UltraExplorerBarGroup40.Text = "IOS"
        UltraExplorerBarGroup41.Expanded = False
        UltraExplorerBarItem221.Key = "SETING"
        UltraExplorerBarItem221.Text = "Globální nastavení"
        UltraExplorerBarItem222.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem222.Text = "New Item"
        UltraExplorerBarItem223.Key = "TASKS"
        UltraExplorerBarItem223.Text = "Naplánované úlohy"
        UltraExplorerBarItem224.Key = "ARCHIVACE"
        UltraExplorerBarItem224.Text = "Archivace dat"
        UltraExplorerBarItem224.Visible = False
        UltraExplorerBarItem225.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem225.Text = "New Item"
        UltraExplorerBarItem226.Key = "ExportToOtherIS"
        UltraExplorerBarItem226.Text = "Export dat do jiných IS"
        UltraExplorerBarItem227.Key = "ImportFromOtherIS"
        UltraExplorerBarItem227.Text = "Import dat z jiných IS"
        UltraExplorerBarItem228.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Header
        UltraExplorerBarItem228.Text = "New Item"
        UltraExplorerBarItem56.Key = "ChangeLog"
        Appearance41.Image = Global.IxleZa._7.Client.My.Resources.Resources.Pen_16
        UltraExplorerBarItem56.Settings.AppearancesSmall.Appearance = Appearance41
        UltraExplorerBarItem56.Text = "Sledování změn"
        UltraExplorerBarGroup41.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem221, UltraExplorerBarItem222, UltraExplorerBarItem223, UltraExplorerBarItem224, UltraExplorerBarItem225, UltraExplorerBarItem226, UltraExplorerBarItem227, UltraExplorerBarItem228, UltraExplorerBarItem56})
        UltraExplorerBarGroup41.Key = "G_SPRAVCE"
        Appearance42.Image = Global.IxleZa._7.Client.My.Resources.Resources.config
        UltraExplorerBarGroup41.Settings.AppearancesSmall.HeaderAppearance = Appearance42
        UltraExplorerBarGroup41.Text = "Správce systému"
        UltraExplorerBarGroup42.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup42.ItemSettings.Height = 50
        UltraExplorerBarGroup42.Key = "SystemPanel"
        UltraExplorerBarGroup42.Settings.ContainerHeight = 60
        UltraExplorerBarGroup42.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup42.Settings.HotTracking = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup42.Settings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        UltraExplorerBarGroup42.Text = "SystemPanel"
        Me.ebMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup22, UltraExplorerBarGroup23, UltraExplorerBarGroup24, UltraExplorerBarGroup25, UltraExplorerBarGroup26, UltraExplorerBarGroup27, UltraExplorerBarGroup28, UltraExplorerBarGroup29, UltraExplorerBarGroup30, UltraExplorerBarGroup31, UltraExplorerBarGroup32, UltraExplorerBarGroup33, UltraExplorerBarGroup34, UltraExplorerBarGroup35, UltraExplorerBarGroup36, UltraExplorerBarGroup37, UltraExplorerBarGroup38, UltraExplorerBarGroup39, UltraExplorerBarGroup40, UltraExplorerBarGroup41, UltraExplorerBarGroup42})
        Me.ebMenu.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.ForeColor = System.Drawing.Color.White
        Me.ebMenu.GroupSettings.AppearancesLarge.Appearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.ebMenu.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BorderColor = System.Drawing.Color.Gainsboro
        Me.ebMenu.GroupSettings.AppearancesLarge.NavigationPaneHeaderAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Appearance46.BorderColor = System.Drawing.Color.White
        Appearance46.BorderColor2 = System.Drawing.Color.White
        Appearance46.BorderColor3DBase = System.Drawing.Color.White
        Appearance46.ForeColor = System.Drawing.Color.White
        Me.ebMenu.GroupSettings.AppearancesSmall.Appearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(57, Byte), Integer))
        Appearance47.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance47.BorderColor = System.Drawing.Color.Transparent
        Appearance47.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Appearance47.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance47.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance47.FontData.SizeInPoints = 10.0!
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ebMenu.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance47
        Appearance52.FontData.UnderlineAsString = "True"
        Me.ebMenu.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ebMenu.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance53
        Me.ebMenu.GroupSettings.BorderStyleItemArea = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.ebMenu.GroupSettings.HeaderButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ebMenu.GroupSettings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.ebMenu.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.ebMenu.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.ebMenu.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Bottom = 5
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Top = 5
        Me.ebMenu.GroupSettings.NavigationPaneCollapsedGroupAreaText = ""
        Me.ebMenu.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.GroupSettings.Style = CType(2, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.ebMenu.GroupSpacing = 0
        Appearance48.BorderColor = System.Drawing.Color.White
        Me.ebMenu.ItemSettings.AppearancesLarge.Appearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.BorderColor = System.Drawing.Color.Transparent
        Appearance49.BorderColor2 = System.Drawing.Color.Transparent
        Appearance49.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance49.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance49.FontData.BoldAsString = "False"
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.FontData.SizeInPoints = 10.0!
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.ebMenu.ItemSettings.AppearancesSmall.Appearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.Gainsboro
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Appearance50.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.FontData.UnderlineAsString = "False"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Me.ebMenu.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance50
        Me.ebMenu.ItemSettings.Height = 22
        Me.ebMenu.ItemSettings.HotTrackBorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.ebMenu.ItemSettings.HotTrackStyle = CType(3, Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle)
        Me.ebMenu.ItemSettings.Indent = 0
        Me.ebMenu.ItemSettings.MaxLines = 1
        Me.ebMenu.ItemSettings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.ItemSettings.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.ItemStyle)
        Me.ebMenu.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.Location = New System.Drawing.Point(0, 34)
        Me.ebMenu.Margins.Bottom = 0
        Me.ebMenu.Margins.Left = 0
        Me.ebMenu.Margins.Right = 0
        Me.ebMenu.Margins.Top = 0
        Me.ebMenu.Name = "ebMenu"
        Me.ebMenu.NavigationMaxGroupHeaders = 4
        Appearance51.BackColor = System.Drawing.Color.Gainsboro
        Appearance51.BackColor2 = System.Drawing.Color.LightGray
        Appearance51.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance51.BorderColor = System.Drawing.Color.LightGray
        Me.ebMenu.NavigationOverflowButtonAreaAppearance = Appearance51
        Appearance55.BackColor = System.Drawing.Color.Silver
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Appearance55.ForeColor = System.Drawing.Color.White
        Me.ebMenu.NavigationSplitterAppearance = Appearance55
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance74.BorderColor = System.Drawing.Color.DarkGray
        Appearance74.BorderColor2 = System.Drawing.Color.Gray
        ScrollBarLook1.Appearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Appearance75.BackColor2 = System.Drawing.Color.Transparent
        Appearance75.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance75.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance75.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance75.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance75.BorderColor = System.Drawing.Color.Transparent
        Appearance75.BorderColor2 = System.Drawing.Color.Transparent
        Appearance75.ForeColor = System.Drawing.Color.White
        ScrollBarLook1.ButtonAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.Color.Gray
        ScrollBarLook1.ButtonAppearanceHorizontal = Appearance76
        Appearance77.BackColor = System.Drawing.Color.Gray
        Appearance77.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        ScrollBarLook1.ButtonAppearanceVertical = Appearance77
        ScrollBarLook1.ScrollBarArrowStyle = CType(5, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Appearance78.BackColor = System.Drawing.Color.Gray
        Appearance78.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance78.BorderColor = System.Drawing.Color.DimGray
        ScrollBarLook1.ThumbAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.Color.DarkGray
        Appearance79.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance79.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        ScrollBarLook1.TrackAppearance = Appearance79
        ScrollBarLook1.ViewStyle = CType(5, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.ebMenu.ScrollBarLook = ScrollBarLook1
        Me.ebMenu.ShowDefaultContextMenu = False
        Me.ebMenu.Size = New System.Drawing.Size(394, 553)
        Me.ebMenu.TabIndex = 412
        Me.ebMenu.UseAppStyling = False
        Me.ebMenu.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.ViewStyle = CType(2, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel9.Controls.Add(Me.txtSearch)
        Me.Panel9.Controls.Add(Me.btnCloseMenu)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel9.Size = New System.Drawing.Size(394, 33)
        Me.Panel9.TabIndex = 0
        '
        'txtSearch
        '
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance83.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Appearance83.ForeColor = System.Drawing.Color.White
        Appearance83.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.txtSearch.Appearance = Appearance83
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSearch.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Appearance122.BackColor = System.Drawing.Color.Transparent
        Appearance122.FontData.Name = "Webdings"
        Appearance122.Image = Global.IxleZa._7.Client.My.Resources.Resources.zoom
        Appearance122.TextHAlignAsString = "Center"
        Appearance122.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance122
        EditorButton2.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton2.Key = "find"
        EditorButton2.Text = ""
        EditorButton2.Width = 25
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Appearance123.FontData.Name = "Webdings"
        Appearance123.Image = Global.IxleZa._7.Client.My.Resources.Resources.clear_search_16
        Appearance123.TextHAlignAsString = "Center"
        Appearance123.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance123
        EditorButton3.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton3.Key = "clear"
        EditorButton3.Text = ""
        EditorButton3.Visible = False
        EditorButton3.Width = 25
        Me.txtSearch.ButtonsRight.Add(EditorButton2)
        Me.txtSearch.ButtonsRight.Add(EditorButton3)
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(4, 4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance124.ForeColor = System.Drawing.Color.Silver
        Me.txtSearch.NullTextAppearance = Appearance124
        Me.txtSearch.Size = New System.Drawing.Size(364, 25)
        Me.txtSearch.TabIndex = 1
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCloseMenu
        '
        Appearance125.BackColor = System.Drawing.Color.Transparent
        Appearance125.ForeColor = System.Drawing.Color.White
        Appearance125.Image = Global.IxleZa._7.Client.My.Resources.Resources.rnd_br_prev
        Appearance125.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance125.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance125.TextHAlignAsString = "Center"
        Appearance125.TextVAlignAsString = "Middle"
        Me.btnCloseMenu.Appearance = Appearance125
        Me.btnCloseMenu.AutoSize = True
        Me.btnCloseMenu.AutoTranslate = True
        Me.btnCloseMenu.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.btnCloseMenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCloseMenu.Location = New System.Drawing.Point(368, 4)
        Me.btnCloseMenu.Name = "btnCloseMenu"
        Me.btnCloseMenu.Padding = New System.Drawing.Size(2, 0)
        Me.btnCloseMenu.ShowFocusRect = False
        Me.btnCloseMenu.ShowOutline = False
        Me.btnCloseMenu.Size = New System.Drawing.Size(22, 25)
        Me.btnCloseMenu.TabIndex = 421
        Me.btnCloseMenu.UseAppStyling = False
        Me.btnCloseMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ctlMenu_Toolbars_Dock_Area_Top
        '
        Me._ctlMenu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlMenu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlMenu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Top.Name = "_ctlMenu_Toolbars_Dock_Area_Top"
        Me._ctlMenu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(395, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlMenu_Toolbars_Dock_Area_Bottom
        '
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 587)
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Name = "_ctlMenu_Toolbars_Dock_Area_Bottom"
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(395, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlMenu_Toolbars_Dock_Area_Left
        '
        Me._ctlMenu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlMenu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlMenu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Left.Name = "_ctlMenu_Toolbars_Dock_Area_Left"
        Me._ctlMenu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 587)
        Me._ctlMenu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlMenu_Toolbars_Dock_Area_Right
        '
        Me._ctlMenu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlMenu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlMenu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(395, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Right.Name = "_ctlMenu_Toolbars_Dock_Area_Right"
        Me._ctlMenu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 587)
        Me._ctlMenu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Timer1
        '
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 33)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(394, 1)
        Me.Panel8.TabIndex = 429
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        ButtonTool1.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool2.SharedPropsInternal.Caption = "Otevřít (nové okno)"
        Appearance126.Image = Global.IxleZa._7.Client.My.Resources.Resources.Favorites
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance126
        ButtonTool3.SharedPropsInternal.Caption = "Přidat k oblíbeným"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnNabidka"
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        Appearance128.Image = Global.IxleZa._7.Client.My.Resources.Resources.expand_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance128
        ButtonTool9.SharedPropsInternal.Caption = "Rozbalit vše"
        Appearance129.Image = Global.IxleZa._7.Client.My.Resources.Resources.collapse_16
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance129
        ButtonTool10.SharedPropsInternal.Caption = "Sbalit vše"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool1, ButtonTool9, ButtonTool10})
        '
        'MainFormMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ebMenu)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.pnMenuBorder)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Top)
        Me.Name = "MainFormMenu"
        Me.Size = New System.Drawing.Size(395, 587)
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl1.PerformLayout()
        CType(Me.ebMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ebMenu.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnMenuBorder As System.Windows.Forms.Panel
    Friend WithEvents ebMenu As Ixleza.Controls.IExplorerBar
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents btnCloseMenu As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents lblDate As Ixleza.Controls.ILabel
    Friend WithEvents lblTime As Ixleza.Controls.ILabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents Panel8 As System.Windows.Forms.Panel

End Class
