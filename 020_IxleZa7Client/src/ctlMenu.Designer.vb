<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlMenu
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
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup28 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem82 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem83 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem84 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem85 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem86 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem87 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup29 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem88 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup30 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem92 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem93 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem94 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem95 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem96 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem97 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup31 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem98 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem99 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem100 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem101 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem102 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem103 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem104 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem105 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem106 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem107 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem108 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem109 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem110 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem123 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem124 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem125 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem126 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup32 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem141 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem142 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem143 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem144 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem145 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem146 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem147 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem148 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem149 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem150 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem151 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem152 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem153 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem154 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem155 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem156 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem157 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem158 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem159 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem160 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem161 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem162 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup33 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem166 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem167 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem168 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem169 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem170 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem171 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem172 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem173 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem174 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem175 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup34 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem178 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem179 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem180 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem181 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem182 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem183 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem184 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup35 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem187 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem188 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem189 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem190 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem191 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem192 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem193 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem194 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem195 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem196 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem197 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem198 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem199 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem200 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup36 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem202 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem203 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup37 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem205 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem206 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem207 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem208 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem209 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem210 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem211 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem212 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem213 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem214 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem216 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem217 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem218 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem220 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem221 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem222 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem223 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup38 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem224 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem225 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem226 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem227 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem228 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem229 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem230 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem231 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem232 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem233 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem234 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem235 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem236 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem237 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem238 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem239 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup40 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem241 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem242 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup41 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem244 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem245 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem246 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem247 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem248 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup42 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem250 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup43 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem251 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup44 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem253 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem254 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem255 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem256 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem257 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem258 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem259 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem260 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance1024 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Expand")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Collapse")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFav")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNabidka")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFav")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim Appearance1025 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraControlContainerEditor1 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.ebMenu = New Ixleza.Controls.IExplorerBar()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._ctlMenu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._ctlMenu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlMenu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlMenu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ebMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraControlContainerEditor1
        '
        Me.UltraControlContainerEditor1.ContainingControl = Me
        Me.UltraControlContainerEditor1.EnterEditModeMouseBehavior = CType(1, Infragistics.Win.UltraWinEditors.EnterEditModeMouseBehavior)
        Me.UltraControlContainerEditor1.Name = "UltraControlContainerEditor1"
        '
        'ebMenu
        '
        Me.ebMenu.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.AnimationSpeed = CType(2, Infragistics.Win.UltraWinExplorerBar.AnimationSpeed)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ebMenu.Appearance = Appearance1
        Me.ebMenu.AutoTranslate = True
        Me.ebMenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ebMenu.ColumnSpacing = 1
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.ebMenu, "mnNabidka")
        Me.ebMenu.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Expanded = False
        UltraExplorerBarItem1.Key = "MANAGER_1"
        UltraExplorerBarItem1.Tag = "<LS:140#>"
        UltraExplorerBarItem1.Text = "Kontaktní centrum (Manager)"
        UltraExplorerBarItem19.Key = "SPRAVCE_FAKTURACE"
        UltraExplorerBarItem19.Tag = "<LS:141#>"
        UltraExplorerBarItem19.Text = "Správce fakturace"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem19})
        UltraExplorerBarGroup1.Key = "G_MANAGER"
        UltraExplorerBarGroup1.Tag = "<LS:139#>"
        UltraExplorerBarGroup1.Text = "Manager"
        UltraExplorerBarItem82.Key = "CROSS_FIND"
        UltraExplorerBarItem82.Text = "Cross hledání"
        UltraExplorerBarItem83.Key = "CROSS_HLEDANIVLS"
        UltraExplorerBarItem83.Text = "Hledání podle vlastností"
        UltraExplorerBarItem84.Key = "CROSS_IMPORT"
        UltraExplorerBarItem84.Text = "Import dat"
        UltraExplorerBarItem85.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem85.Text = "New Item"
        UltraExplorerBarItem86.Key = "EditVyrobci"
        UltraExplorerBarItem86.Text = "Editor výrobců"
        UltraExplorerBarItem87.Key = "editorOE"
        UltraExplorerBarItem87.Text = "Editor OE čísel"
        UltraExplorerBarGroup28.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem82, UltraExplorerBarItem83, UltraExplorerBarItem84, UltraExplorerBarItem85, UltraExplorerBarItem86, UltraExplorerBarItem87})
        UltraExplorerBarGroup28.Key = "G_CROSS"
        UltraExplorerBarGroup28.Text = "Cross"
        UltraExplorerBarItem88.Key = "TACDOC_SEARCH"
        UltraExplorerBarItem88.Text = "TecDoc - hledání"
        UltraExplorerBarGroup29.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem88})
        UltraExplorerBarGroup29.Key = "G_TECDOC"
        UltraExplorerBarGroup29.Text = "TecDoc"
        UltraExplorerBarGroup30.Expanded = False
        UltraExplorerBarItem92.Key = "KONTAKTY_SEZNAM_ALL"
        UltraExplorerBarItem92.Text = "Adresář partnerů"
        UltraExplorerBarItem93.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem93.Text = "New Item"
        UltraExplorerBarItem94.Key = "PREHLED_BONUSY"
        UltraExplorerBarItem94.Text = "Přehled bonusů"
        UltraExplorerBarItem95.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem95.Text = "New Item"
        UltraExplorerBarItem96.Key = "KONTAKTY_CRM"
        UltraExplorerBarItem96.Text = "CRM - Jednání s partnery"
        UltraExplorerBarItem97.Key = "KONTAKTY_HOVORY"
        UltraExplorerBarItem97.Text = "CRM - Telefonní hovory"
        UltraExplorerBarGroup30.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem92, UltraExplorerBarItem93, UltraExplorerBarItem94, UltraExplorerBarItem95, UltraExplorerBarItem96, UltraExplorerBarItem97})
        UltraExplorerBarGroup30.Key = "G_ADRESAR"
        UltraExplorerBarGroup30.Text = "Adresář partnerů"
        UltraExplorerBarGroup31.Expanded = False
        UltraExplorerBarItem98.Key = "NAKUP_TITLE"
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem98.Settings.AppearancesSmall.Appearance = Appearance36
        UltraExplorerBarItem98.Settings.Indent = -8
        UltraExplorerBarItem98.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem98.Text = "Nákup"
        UltraExplorerBarItem99.Key = "PRIJATE_DOKL_SEZNAM"
        UltraExplorerBarItem99.Text = "Faktury"
        UltraExplorerBarItem100.Key = "PRIJ_DOD_LIST"
        UltraExplorerBarItem100.Text = "Dodací listy"
        UltraExplorerBarItem101.Key = "PRIJATE_ZALOHY_SEZNAM"
        UltraExplorerBarItem101.Text = "Zálohové faktury"
        UltraExplorerBarItem102.Key = "POPTAVKY_DODAVATEL"
        UltraExplorerBarItem102.Text = "Poptávky"
        UltraExplorerBarItem103.Key = "NABIDKY_DODAVATEL"
        UltraExplorerBarItem103.Text = "Nabídky"
        UltraExplorerBarItem104.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem104.Text = "New Item"
        UltraExplorerBarItem105.Key = "OBJED_DODAV"
        UltraExplorerBarItem105.Text = "Objednávky"
        UltraExplorerBarItem106.Key = "orderwizard"
        UltraExplorerBarItem106.Text = "Návrhář objednávek - sklad"
        UltraExplorerBarItem107.Key = "orderwizardcustomers"
        UltraExplorerBarItem107.Text = "Návrhář objednávek - zákazníci"
        UltraExplorerBarItem108.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem108.Text = "New Item"
        UltraExplorerBarItem109.Key = "REKLAM_DODAV"
        UltraExplorerBarItem109.Text = "Reklamace"
        UltraExplorerBarItem110.Key = "PRODEJ_TITLE"
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem110.Settings.AppearancesSmall.Appearance = Appearance37
        UltraExplorerBarItem110.Settings.Indent = -8
        UltraExplorerBarItem110.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem110.Text = "Prodej"
        UltraExplorerBarItem111.Key = "VYDANE_DOKL_SEZNAM"
        UltraExplorerBarItem111.Text = "Faktury"
        UltraExplorerBarItem112.Key = "POPTAVKY_ODBERATEL"
        UltraExplorerBarItem112.Text = "Poptávky"
        UltraExplorerBarItem113.Key = "NABIDKY_ODBERATEL"
        UltraExplorerBarItem113.Text = "Nabídky"
        UltraExplorerBarItem114.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem114.Text = "New Item"
        UltraExplorerBarItem115.Key = "OBJED_ODBER"
        UltraExplorerBarItem115.Text = "Objednávky"
        UltraExplorerBarItem116.Key = "OBJEDNAVKY_REALIZACE"
        UltraExplorerBarItem116.Text = "Realizace objednávek"
        UltraExplorerBarItem117.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem117.Text = "New Item"
        UltraExplorerBarItem118.Key = "NAKLISTY"
        UltraExplorerBarItem118.Text = "Nákladové listy"
        UltraExplorerBarItem119.Key = "VRACENKY"
        UltraExplorerBarItem119.Text = "Zpětné listy"
        UltraExplorerBarItem120.Key = "REKLAM_ODBER"
        UltraExplorerBarItem120.Text = "Reklamace"
        UltraExplorerBarItem121.Key = "PRIJATE_OBCHPRIPADY"
        UltraExplorerBarItem121.Text = "Obchodní případy"
        UltraExplorerBarItem121.Visible = False
        UltraExplorerBarItem122.Key = "OSTATNI_TITLE"
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem122.Settings.AppearancesSmall.Appearance = Appearance38
        UltraExplorerBarItem122.Settings.Indent = -8
        UltraExplorerBarItem122.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem122.Text = "Ostatní"
        UltraExplorerBarItem123.Key = "SMLOUVY_SEZNAM"
        UltraExplorerBarItem123.Text = "Smlouvy"
        UltraExplorerBarItem124.Key = "ZAPOC_SEZNAM"
        UltraExplorerBarItem124.Text = "Zápočty"
        UltraExplorerBarItem125.Key = "FACTOR_SEZNAM"
        UltraExplorerBarItem125.Text = "Factoring"
        UltraExplorerBarItem126.Key = "OST_DOKLADY"
        UltraExplorerBarItem126.Text = "Interní doklady"
        UltraExplorerBarGroup31.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem98, UltraExplorerBarItem99, UltraExplorerBarItem100, UltraExplorerBarItem101, UltraExplorerBarItem102, UltraExplorerBarItem103, UltraExplorerBarItem104, UltraExplorerBarItem105, UltraExplorerBarItem106, UltraExplorerBarItem107, UltraExplorerBarItem108, UltraExplorerBarItem109, UltraExplorerBarItem110, UltraExplorerBarItem111, UltraExplorerBarItem112, UltraExplorerBarItem113, UltraExplorerBarItem114, UltraExplorerBarItem115, UltraExplorerBarItem116, UltraExplorerBarItem117, UltraExplorerBarItem118, UltraExplorerBarItem119, UltraExplorerBarItem120, UltraExplorerBarItem121, UltraExplorerBarItem122, UltraExplorerBarItem123, UltraExplorerBarItem124, UltraExplorerBarItem125, UltraExplorerBarItem126})
        UltraExplorerBarGroup31.Key = "G_NAKUP_PRODEJ"
        UltraExplorerBarGroup31.Text = "Nákup & Prodej"
        UltraExplorerBarGroup32.Expanded = False
        UltraExplorerBarItem141.Key = "PRIJEM_VYDEJ_TITLE"
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem141.Settings.AppearancesSmall.Appearance = Appearance39
        UltraExplorerBarItem141.Settings.Indent = -8
        UltraExplorerBarItem141.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem141.Text = "Příjem & výdej"
        UltraExplorerBarItem142.Key = "VYDEJKY"
        UltraExplorerBarItem142.Text = "Výdejky"
        UltraExplorerBarItem143.Key = "PRIJEMKY"
        UltraExplorerBarItem143.Text = "Příjemky"
        UltraExplorerBarItem144.Key = "EXPEDICE"
        UltraExplorerBarItem144.Text = "Příprava expedice"
        UltraExplorerBarItem145.Key = "PREVODY_ZBOZI"
        UltraExplorerBarItem145.Text = "Převody"
        UltraExplorerBarItem146.Key = "SERCISLA_EVIDENCE"
        UltraExplorerBarItem146.Text = "Evidence seriových čísel"
        UltraExplorerBarItem147.Key = "PRODUKTY_SKLAD_TITLE"
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem147.Settings.AppearancesSmall.Appearance = Appearance40
        UltraExplorerBarItem147.Settings.Indent = -8
        UltraExplorerBarItem147.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem147.Text = "Produkty & sklad"
        UltraExplorerBarItem148.Key = "SKLAD_SEZNAM_CISEL"
        UltraExplorerBarItem148.Text = "Karty produktů (skupiny)"
        UltraExplorerBarItem149.Key = "SKLAD_SEZNAM_PODCISEL"
        UltraExplorerBarItem149.Text = "Karty produktů"
        UltraExplorerBarItem150.Key = "SKLAD_KARTY"
        UltraExplorerBarItem150.Text = "Skladové karty (skupiny)"
        UltraExplorerBarItem151.Key = "SKLAD_PODKARTY"
        UltraExplorerBarItem151.Text = "Skladové karty"
        UltraExplorerBarItem152.Key = "SKLAD_UMISTENI"
        UltraExplorerBarItem152.Text = "Správce umístění"
        UltraExplorerBarItem153.Key = "INVENTURA"
        UltraExplorerBarItem153.Tag = "<LS:136#>"
        UltraExplorerBarItem153.Text = "Inventura skladů"
        UltraExplorerBarItem154.Key = "NASTROJE_TITLE"
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem154.Settings.AppearancesSmall.Appearance = Appearance41
        UltraExplorerBarItem154.Settings.Indent = -8
        UltraExplorerBarItem154.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem154.Text = "Nástroje"
        UltraExplorerBarItem155.Key = "PriceMgm"
        UltraExplorerBarItem155.Text = "Správa cenové politiky"
        UltraExplorerBarItem156.Key = "cenpreh"
        UltraExplorerBarItem156.Text = "Cenové přehledy & sestavy"
        UltraExplorerBarItem157.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem157.Text = "New Item"
        UltraExplorerBarItem158.Key = "NAZVOSLOVI"
        UltraExplorerBarItem158.Text = "Editor názvosloví"
        UltraExplorerBarItem159.Key = "ADVCOMP"
        UltraExplorerBarItem159.Text = "Advanced comparator 1.0"
        UltraExplorerBarItem160.Key = "SKLAD_PRIORITA_DODAV"
        UltraExplorerBarItem160.Text = "Priorita dodavatelů"
        UltraExplorerBarItem161.Key = "CENOVE_AKCE"
        UltraExplorerBarItem161.Text = "Cenové akce"
        UltraExplorerBarItem162.Key = "SKLAD_HODNOTA"
        UltraExplorerBarItem162.Text = "Přehled skladů"
        UltraExplorerBarGroup32.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem141, UltraExplorerBarItem142, UltraExplorerBarItem143, UltraExplorerBarItem144, UltraExplorerBarItem145, UltraExplorerBarItem146, UltraExplorerBarItem147, UltraExplorerBarItem148, UltraExplorerBarItem149, UltraExplorerBarItem150, UltraExplorerBarItem151, UltraExplorerBarItem152, UltraExplorerBarItem153, UltraExplorerBarItem154, UltraExplorerBarItem155, UltraExplorerBarItem156, UltraExplorerBarItem157, UltraExplorerBarItem158, UltraExplorerBarItem159, UltraExplorerBarItem160, UltraExplorerBarItem161, UltraExplorerBarItem162})
        UltraExplorerBarGroup32.Key = "G_SKLAD"
        UltraExplorerBarGroup32.Tag = "<LS:135#>"
        UltraExplorerBarGroup32.Text = "Sklad"
        UltraExplorerBarGroup32.ToolTipText = "Sklad"
        UltraExplorerBarGroup33.Expanded = False
        UltraExplorerBarItem166.Key = "BANKA_TITLE"
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem166.Settings.AppearancesSmall.Appearance = Appearance42
        UltraExplorerBarItem166.Settings.Indent = -8
        UltraExplorerBarItem166.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem166.Text = "Banka"
        UltraExplorerBarItem167.Key = "BANK_VYPIS"
        UltraExplorerBarItem167.Text = "Bankovní doklady (výpisy)"
        UltraExplorerBarItem168.Key = "BANK_PRIKAZY"
        UltraExplorerBarItem168.Text = "Příkazy k úhradě"
        UltraExplorerBarItem169.Key = "POKLADNA_TITLE"
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem169.Settings.AppearancesSmall.Appearance = Appearance43
        UltraExplorerBarItem169.Settings.Indent = -8
        UltraExplorerBarItem169.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem169.Text = "Pokladna"
        UltraExplorerBarItem170.Key = "POKLADNY_KNIHA"
        UltraExplorerBarItem170.Text = "Pokladní kniha"
        UltraExplorerBarItem171.Key = "PRIJMOVE_DOKLADY"
        UltraExplorerBarItem171.Text = "Příjmové pokladní doklady"
        UltraExplorerBarItem172.Key = "VYDAJOVE_DOKLADY"
        UltraExplorerBarItem172.Text = "Výdajové pokladní doklady"
        UltraExplorerBarItem173.Key = "INFORMACE_TITLE"
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem173.Settings.AppearancesSmall.Appearance = Appearance44
        UltraExplorerBarItem173.Settings.Indent = -8
        UltraExplorerBarItem173.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem173.Text = "Informace"
        UltraExplorerBarItem174.Key = "UHRADY"
        UltraExplorerBarItem174.Text = "Seznam úhrad"
        UltraExplorerBarItem175.Key = "SKLAD_ZALOHY"
        UltraExplorerBarItem175.Text = "Zálohy na staré kusy"
        UltraExplorerBarGroup33.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem166, UltraExplorerBarItem167, UltraExplorerBarItem168, UltraExplorerBarItem169, UltraExplorerBarItem170, UltraExplorerBarItem171, UltraExplorerBarItem172, UltraExplorerBarItem173, UltraExplorerBarItem174, UltraExplorerBarItem175})
        UltraExplorerBarGroup33.Key = "G_BANKA_POKLADNA"
        UltraExplorerBarGroup33.Text = "Banka & pokladna"
        UltraExplorerBarGroup34.Expanded = False
        UltraExplorerBarItem178.Key = "ZAVAZKY_SEZNAM"
        UltraExplorerBarItem178.Text = "Závazky"
        UltraExplorerBarItem179.Key = "ZAVAZKY_SEZNAM_PLATIT"
        UltraExplorerBarItem179.Text = "Závazky k úhradě"
        UltraExplorerBarItem180.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem180.Text = "New Item"
        UltraExplorerBarItem181.Key = "POHLEDAVKY_SEZNAM"
        UltraExplorerBarItem181.Text = "Pohledávky"
        UltraExplorerBarItem182.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem182.Text = "New Item"
        UltraExplorerBarItem183.Key = "NEPLATIC_BALIKY"
        UltraExplorerBarItem183.Text = "Balíky pohledávek"
        UltraExplorerBarItem184.Key = "NEPLATICI"
        UltraExplorerBarItem184.Text = "Seznam neplatičů"
        UltraExplorerBarGroup34.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem178, UltraExplorerBarItem179, UltraExplorerBarItem180, UltraExplorerBarItem181, UltraExplorerBarItem182, UltraExplorerBarItem183, UltraExplorerBarItem184})
        UltraExplorerBarGroup34.Key = "G_ZAVAZKY_POHLEDAVKY"
        UltraExplorerBarGroup34.Text = "Závazky & Pohledávky"
        UltraExplorerBarGroup35.Expanded = False
        UltraExplorerBarItem187.Key = "BI_REPORT"
        UltraExplorerBarItem187.Text = "BI report"
        UltraExplorerBarItem188.Key = "OBECNE_TITLE"
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem188.Settings.AppearancesSmall.Appearance = Appearance45
        UltraExplorerBarItem188.Settings.Indent = -8
        UltraExplorerBarItem188.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem188.Text = "Obecné"
        UltraExplorerBarItem189.Key = "PREHLED_ZBOZI"
        UltraExplorerBarItem189.Text = "Statistiky"
        UltraExplorerBarItem190.Key = "ADVANCED_REP_PARTNERS_BRANDS"
        UltraExplorerBarItem190.Text = "SKL - Obrat po značkách za partnery"
        UltraExplorerBarItem191.Key = "ADVANCED_REP_BRANDSTOPARTNER"
        UltraExplorerBarItem191.Text = "SKL - Obrat partnera po značkách"
        UltraExplorerBarItem192.Key = "ADVANCED_REP_PARTNERS"
        UltraExplorerBarItem192.Text = "ADR - Vývoj obratů partnerů"
        UltraExplorerBarItem193.Key = "ESHOP_INFO"
        UltraExplorerBarItem193.Text = "ADR - Internetový obchod"
        UltraExplorerBarItem194.Checked = True
        UltraExplorerBarItem194.Key = "GRAFY_OBRATY"
        UltraExplorerBarItem194.Text = "ADR - Zákaznické přehledy"
        UltraExplorerBarItem195.Key = "SKLADOVE_STATISTIKI_TITLE"
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem195.Settings.AppearancesSmall.Appearance = Appearance46
        UltraExplorerBarItem195.Settings.Indent = -8
        UltraExplorerBarItem195.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem195.Text = "Skladové statistiky"
        UltraExplorerBarItem196.Key = "PREHLED_HOD_SKLADU"
        UltraExplorerBarItem196.Text = "Přehled skladů"
        UltraExplorerBarItem197.Key = "INVENTARIZACE"
        UltraExplorerBarItem197.Text = "Inventarizace zásob"
        UltraExplorerBarItem198.Key = "FINANCNI_TITLE"
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem198.Settings.AppearancesSmall.Appearance = Appearance47
        UltraExplorerBarItem198.Settings.Indent = -8
        UltraExplorerBarItem198.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem198.Text = "Finanční"
        UltraExplorerBarItem199.Key = "POKLADNY_PREHLED"
        UltraExplorerBarItem199.Text = "Přehled pokladen"
        UltraExplorerBarItem200.Key = "BANKA_SU"
        UltraExplorerBarItem200.Text = "Přehled bankovních účtů"
        UltraExplorerBarGroup35.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem187, UltraExplorerBarItem188, UltraExplorerBarItem189, UltraExplorerBarItem190, UltraExplorerBarItem191, UltraExplorerBarItem192, UltraExplorerBarItem193, UltraExplorerBarItem194, UltraExplorerBarItem195, UltraExplorerBarItem196, UltraExplorerBarItem197, UltraExplorerBarItem198, UltraExplorerBarItem199, UltraExplorerBarItem200})
        UltraExplorerBarGroup35.Key = "G_BI"
        UltraExplorerBarGroup35.Text = "BI - Statistiky & Přehledy"
        UltraExplorerBarGroup36.Expanded = False
        UltraExplorerBarItem202.Key = "ESHOP_NAVSTEVY"
        UltraExplorerBarItem202.Text = "Přehled návštěv"
        UltraExplorerBarItem203.Key = "ESHOP_NASTAVENI"
        UltraExplorerBarItem203.Text = "Nastavení TecDoc"
        UltraExplorerBarGroup36.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem202, UltraExplorerBarItem203})
        UltraExplorerBarGroup36.Key = "G_ESHOP"
        UltraExplorerBarGroup36.Text = "Internetový obchod"
        UltraExplorerBarGroup37.Expanded = False
        UltraExplorerBarItem205.Key = "ZAMESTNANCI_TITLE"
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem205.Settings.AppearancesSmall.Appearance = Appearance54
        UltraExplorerBarItem205.Settings.Indent = -8
        UltraExplorerBarItem205.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem205.Text = "Zaměstnanci"
        UltraExplorerBarItem206.Key = "ZAMESTNANCI"
        UltraExplorerBarItem206.Text = "Zaměstnanci"
        UltraExplorerBarItem207.Key = "ORGANIZ_SRUKTURA"
        UltraExplorerBarItem207.Text = "Organizační struktura"
        UltraExplorerBarItem208.Key = "ZAMESTNANCI_KONTAKTY"
        UltraExplorerBarItem208.Text = "Kontakty na zaměstnance"
        UltraExplorerBarItem209.Key = "HODNOCENI_ZAMESTNANCI_TITLE"
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem209.Settings.AppearancesSmall.Appearance = Appearance55
        UltraExplorerBarItem209.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem209.Text = "Hodnocení zaměstnanců"
        UltraExplorerBarItem210.Key = "MZDY_PLAN"
        UltraExplorerBarItem210.Text = "Obratový plán"
        UltraExplorerBarItem211.Key = "MZDY_NAVRH"
        UltraExplorerBarItem211.Text = "Návrhář mezd"
        UltraExplorerBarItem212.Key = "MZDY_ODMENYPOKUTY"
        UltraExplorerBarItem212.Text = "Návrhář mezd - odměny a pokuty"
        UltraExplorerBarItem213.Key = "MZDY_PRIPLATKYSRAZKY"
        UltraExplorerBarItem213.Text = "Návrhář mezd - příplatky a srážky"
        UltraExplorerBarItem214.Key = "MZDY_HODNOTY"
        UltraExplorerBarItem214.Text = "Návrhář mezd - hodnocení nadřízeným"
        UltraExplorerBarItem216.Key = "DOCHAZKA_TITLE"
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem216.Settings.AppearancesSmall.Appearance = Appearance56
        UltraExplorerBarItem216.Settings.Indent = -8
        UltraExplorerBarItem216.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem216.Text = "Docházka"
        UltraExplorerBarItem217.Key = "DOCHAZKA_PREHLED"
        UltraExplorerBarItem217.Text = "Docházka - dle zaměstnanců"
        UltraExplorerBarItem218.Key = "DOCHAZKA_PREHLEDHROMADNY"
        UltraExplorerBarItem218.Text = "Docházka - hromadný přehled"
        UltraExplorerBarItem220.Key = "UZIVATELE_TITLE"
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        UltraExplorerBarItem220.Settings.AppearancesSmall.Appearance = Appearance57
        UltraExplorerBarItem220.Settings.Indent = -8
        UltraExplorerBarItem220.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem220.Text = "Uživatelé"
        UltraExplorerBarItem221.Key = "USERS"
        Appearance58.Image = My.Resources.Resources.Options_16
        UltraExplorerBarItem221.Settings.AppearancesSmall.Appearance = Appearance58
        UltraExplorerBarItem221.Text = "Uživatelé"
        UltraExplorerBarItem222.Key = "USERS_GROUPS"
        Appearance59.Image = My.Resources.Resources.Options_16
        UltraExplorerBarItem222.Settings.AppearancesSmall.Appearance = Appearance59
        UltraExplorerBarItem222.Text = "Skupiny uživatelů"
        UltraExplorerBarItem223.Key = "UZIVATELE_PRISTUPY"
        Appearance60.Image = My.Resources.Resources.Find_16
        UltraExplorerBarItem223.Settings.AppearancesSmall.Appearance = Appearance60
        UltraExplorerBarItem223.Text = "Uživatelé - přehled přístupů"
        UltraExplorerBarGroup37.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem205, UltraExplorerBarItem206, UltraExplorerBarItem207, UltraExplorerBarItem208, UltraExplorerBarItem209, UltraExplorerBarItem210, UltraExplorerBarItem211, UltraExplorerBarItem212, UltraExplorerBarItem213, UltraExplorerBarItem214, UltraExplorerBarItem216, UltraExplorerBarItem217, UltraExplorerBarItem218, UltraExplorerBarItem220, UltraExplorerBarItem221, UltraExplorerBarItem222, UltraExplorerBarItem223})
        UltraExplorerBarGroup37.Key = "G_UZIVATELE"
        UltraExplorerBarGroup37.Text = "Uživatelé & zaměstnanci"
        UltraExplorerBarItem224.Key = "UCTO_HLAVNIKNIHA"
        UltraExplorerBarItem224.Text = "Hlavní účetní kniha"
        UltraExplorerBarItem225.Key = "UCTO_DENIK"
        UltraExplorerBarItem225.Text = "Účetní deník - podrobný"
        UltraExplorerBarItem226.Key = "UCTO_DENIK_SUMY"
        UltraExplorerBarItem226.Text = "Účetní deník - sumární"
        UltraExplorerBarItem227.Key = "UCTO_INVENTARIZACE"
        UltraExplorerBarItem227.Text = "Inventarizace účtů"
        UltraExplorerBarItem228.Key = "UCTO_VYKAZY"
        UltraExplorerBarItem228.Text = "Účetní výkazy"
        UltraExplorerBarItem229.Key = "UCTO_ZAVERKA"
        UltraExplorerBarItem229.Text = "Účetní závěrka"
        UltraExplorerBarItem230.Key = "UCTO_KONTROLADOKLADU"
        UltraExplorerBarItem230.Text = "Kontrola zaúčtování dokladů"
        UltraExplorerBarItem231.Key = "POCATECNI_STAVY"
        UltraExplorerBarItem231.Text = "Počáteční stavy účtů"
        UltraExplorerBarItem232.Key = "UCTO_NASTROJE"
        UltraExplorerBarItem232.Text = "Nástroje pro sledování a opravy"
        UltraExplorerBarItem233.Key = "DPH_PREHLED_PLNENI"
        UltraExplorerBarItem233.Text = "DPH - daň z přidané hodnoty"
        UltraExplorerBarItem234.Key = "UCTO_OSNOVA"
        UltraExplorerBarItem234.Text = "Účtová osnova"
        UltraExplorerBarItem235.Key = "KURZ_LISTEK"
        UltraExplorerBarItem235.Text = "Kurzovní lístek"
        UltraExplorerBarItem236.Key = "PRIRUSTKY_SKLAD"
        UltraExplorerBarItem236.Text = "Kniha příjmu zboží"
        UltraExplorerBarItem237.Key = "UBYTKY_SKLAD"
        UltraExplorerBarItem237.Text = "Kniha výdeje zboží"
        UltraExplorerBarItem238.Key = "ZAVAZKY_SEZNAM_UCETNI"
        UltraExplorerBarItem238.Text = "Závazky - Účetní"
        UltraExplorerBarItem239.Key = "POHLEDAVKY_SEZNAM_UCETNI"
        UltraExplorerBarItem239.Text = "Pohledávky - Účetní"
        UltraExplorerBarGroup38.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem224, UltraExplorerBarItem225, UltraExplorerBarItem226, UltraExplorerBarItem227, UltraExplorerBarItem228, UltraExplorerBarItem229, UltraExplorerBarItem230, UltraExplorerBarItem231, UltraExplorerBarItem232, UltraExplorerBarItem233, UltraExplorerBarItem234, UltraExplorerBarItem235, UltraExplorerBarItem236, UltraExplorerBarItem237, UltraExplorerBarItem238, UltraExplorerBarItem239})
        UltraExplorerBarGroup38.Key = "G_UCTO"
        UltraExplorerBarGroup38.Text = "Účetnictví"
        UltraExplorerBarGroup40.Expanded = False
        UltraExplorerBarItem241.Key = "EVIDENCE_MAJETEK"
        UltraExplorerBarItem241.Text = "Evidence majetku"
        UltraExplorerBarItem242.Key = "LIKVIDACE_MAJETEK"
        UltraExplorerBarItem242.Text = "Likvidace majetku"
        UltraExplorerBarGroup40.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem241, UltraExplorerBarItem242})
        UltraExplorerBarGroup40.Key = "G_MAJETEK"
        UltraExplorerBarGroup40.Text = "Majetek"
        UltraExplorerBarGroup41.Expanded = False
        UltraExplorerBarItem244.Key = "FSMERNICE_"
        UltraExplorerBarItem244.Text = "Firemní směrnice"
        UltraExplorerBarItem245.Key = "OBCHPODMINKY_"
        UltraExplorerBarItem245.Text = "Obchodní podmíky"
        UltraExplorerBarItem246.Key = "DODACIPODMINKY"
        UltraExplorerBarItem246.Text = "Dodací podmínky"
        UltraExplorerBarItem247.Key = "REKLAMACNIRAD"
        UltraExplorerBarItem247.Text = "Reklamační řád"
        UltraExplorerBarItem248.Key = "SMERNICE_S"
        UltraExplorerBarItem248.Text = "Nápověda"
        UltraExplorerBarGroup41.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem244, UltraExplorerBarItem245, UltraExplorerBarItem246, UltraExplorerBarItem247, UltraExplorerBarItem248})
        UltraExplorerBarGroup41.Key = "G_INFORMACE"
        UltraExplorerBarGroup41.Text = "Informace"
        UltraExplorerBarGroup42.Expanded = False
        UltraExplorerBarItem250.Key = "UKOLY_SEZNAM"
        UltraExplorerBarItem250.Text = "Správce úkolů"
        UltraExplorerBarGroup42.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem250})
        UltraExplorerBarGroup42.Key = "G_UKOLY"
        UltraExplorerBarGroup42.Text = "Správce úkolů"
        UltraExplorerBarItem251.Key = "FILES_MANAGER"
        UltraExplorerBarItem251.Text = "Správce souborů"
        UltraExplorerBarGroup43.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem251})
        UltraExplorerBarGroup43.Key = "G_DMS"
        UltraExplorerBarGroup43.Text = "DMS - Správce souborů"
        UltraExplorerBarGroup44.Expanded = False
        UltraExplorerBarItem253.Key = "SETING"
        UltraExplorerBarItem253.Text = "Globální nastavení"
        UltraExplorerBarItem254.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem254.Text = "New Item"
        UltraExplorerBarItem255.Key = "TASKS"
        UltraExplorerBarItem255.Text = "Naplánované úlohy"
        UltraExplorerBarItem256.Key = "ARCHIVACE"
        UltraExplorerBarItem256.Text = "Archivace dat"
        UltraExplorerBarItem256.Visible = False
        UltraExplorerBarItem257.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem257.Text = "New Item"
        UltraExplorerBarItem258.Key = "ExportToOtherIS"
        UltraExplorerBarItem258.Text = "Export dat do jiných IS"
        UltraExplorerBarItem259.Key = "ImportFromOtherIS"
        UltraExplorerBarItem259.Text = "Import dat z jiných IS"
        UltraExplorerBarItem260.Key = "IOS"
        UltraExplorerBarItem260.Text = "IOS"
        UltraExplorerBarGroup44.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem253, UltraExplorerBarItem254, UltraExplorerBarItem255, UltraExplorerBarItem256, UltraExplorerBarItem257, UltraExplorerBarItem258, UltraExplorerBarItem259, UltraExplorerBarItem260})
        UltraExplorerBarGroup44.Key = "G_SPRAVCE"
        UltraExplorerBarGroup44.Text = "Správce systému"
        Me.ebMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup28, UltraExplorerBarGroup29, UltraExplorerBarGroup30, UltraExplorerBarGroup31, UltraExplorerBarGroup32, UltraExplorerBarGroup33, UltraExplorerBarGroup34, UltraExplorerBarGroup35, UltraExplorerBarGroup36, UltraExplorerBarGroup37, UltraExplorerBarGroup38, UltraExplorerBarGroup40, UltraExplorerBarGroup41, UltraExplorerBarGroup42, UltraExplorerBarGroup43, UltraExplorerBarGroup44})
        Me.ebMenu.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.Image = My.Resources.Resources.Folder_32
        Me.ebMenu.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BorderColor = System.Drawing.Color.Gainsboro
        Me.ebMenu.GroupSettings.AppearancesLarge.NavigationPaneHeaderAppearance = Appearance51
        Appearance52.BorderColor = System.Drawing.Color.White
        Appearance52.BorderColor2 = System.Drawing.Color.White
        Appearance52.BorderColor3DBase = System.Drawing.Color.White
        Me.ebMenu.GroupSettings.AppearancesSmall.Appearance = Appearance52
        Appearance53.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance53.FontData.Name = "Tahoma"
        Appearance53.FontData.SizeInPoints = 8.0!
        Appearance53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ebMenu.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance53
        Appearance3.FontData.UnderlineAsString = "True"
        Me.ebMenu.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance3
        Me.ebMenu.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.ebMenu.GroupSettings.HeaderButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.ebMenu.GroupSettings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Left = 5
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Right = 5
        Me.ebMenu.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.ebMenu.GroupSettings.NavigationPaneCollapsedGroupAreaText = ""
        Me.ebMenu.GroupSettings.Style = CType(2, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.ebMenu.GroupSpacing = 0
        Appearance4.BorderColor = System.Drawing.Color.White
        Me.ebMenu.ItemSettings.AppearancesLarge.Appearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.White
        Appearance5.BorderColor2 = System.Drawing.Color.White
        Appearance5.BorderColor3DBase = System.Drawing.Color.White
        Appearance5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ebMenu.ItemSettings.AppearancesSmall.Appearance = Appearance5
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.FontData.UnderlineAsString = "True"
        Me.ebMenu.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance10
        Me.ebMenu.ItemSettings.Height = 18
        Me.ebMenu.ItemSettings.HotTrackBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ebMenu.ItemSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebMenu.ItemSettings.HotTrackStyle = CType(3, Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle)
        Me.ebMenu.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.ebMenu.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebMenu.Location = New System.Drawing.Point(0, 38)
        Me.ebMenu.Margins.Bottom = 0
        Me.ebMenu.Margins.Left = 0
        Me.ebMenu.Margins.Right = 0
        Me.ebMenu.Margins.Top = 0
        Me.ebMenu.Name = "ebMenu"
        Me.ebMenu.NavigationMaxGroupHeaders = 4
        Appearance8.BackColor = System.Drawing.Color.Gainsboro
        Appearance8.BackColor2 = System.Drawing.Color.LightGray
        Appearance8.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.LightGray
        Me.ebMenu.NavigationOverflowButtonAreaAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.Silver
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.ebMenu.NavigationSplitterAppearance = Appearance9
        ScrollBarLook1.ViewStyle = CType(6, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.ebMenu.ScrollBarLook = ScrollBarLook1
        Me.ebMenu.ShowDefaultContextMenu = False
        Me.ebMenu.Size = New System.Drawing.Size(342, 528)
        Me.ebMenu.Style = CType(4, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.ebMenu.TabIndex = 410
        Me.ebMenu.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSearch
        '
        Appearance19.BorderColor = System.Drawing.Color.Gainsboro
        Me.txtSearch.Appearance = Appearance19
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.FontData.Name = "Webdings"
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance20
        EditorButton1.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "find"
        EditorButton1.Text = "a"
        EditorButton1.Visible = False
        Appearance1024.BackColor = System.Drawing.Color.White
        Appearance1024.FontData.Name = "Webdings"
        Appearance1024.Image = My.Resources.Resources.ClearInputButton
        Appearance1024.TextHAlignAsString = "Center"
        Appearance1024.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance1024
        EditorButton2.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton2.Key = "clear"
        EditorButton2.Text = ""
        EditorButton2.Visible = False
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.Image = My.Resources.Resources.expand_16
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance6
        EditorButton3.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton3.Key = "Expand"
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.Image = My.Resources.Resources.collapse_16
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        EditorButton4.Appearance = Appearance7
        EditorButton4.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton4.Key = "Collapse"
        Me.txtSearch.ButtonsRight.Add(EditorButton1)
        Me.txtSearch.ButtonsRight.Add(EditorButton2)
        Me.txtSearch.ButtonsRight.Add(EditorButton3)
        Me.txtSearch.ButtonsRight.Add(EditorButton4)
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(5, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance12.ForeColor = System.Drawing.Color.DarkGray
        Appearance12.Image = My.Resources.Resources.serach_field_16c
        Me.txtSearch.NullTextAppearance = Appearance12
        Me.txtSearch.Size = New System.Drawing.Size(332, 23)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 5, 5, 10)
        Me.Panel1.Size = New System.Drawing.Size(342, 38)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 412
        '
        '_ctlMenu_Toolbars_Dock_Area_Left
        '
        Me._ctlMenu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Transparent
        Me._ctlMenu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlMenu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Left.Name = "_ctlMenu_Toolbars_Dock_Area_Left"
        Me._ctlMenu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 566)
        Me._ctlMenu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        ButtonTool1.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool4.SharedPropsInternal.Caption = "Otevřít (nové okno)"
        Appearance11.Image = My.Resources.Resources.Favorites
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool5.SharedPropsInternal.Caption = "Přidat k oblíbeným"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnNabidka"
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool2, ButtonTool3})
        Appearance13.Image = My.Resources.Resources.expand_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool9.SharedPropsInternal.Caption = "Rozbalit vše"
        Appearance1025.Image = My.Resources.Resources.collapse_16
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1025
        ButtonTool10.SharedPropsInternal.Caption = "Sbalit vše"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool4, ButtonTool5, PopupMenuTool1, ButtonTool9, ButtonTool10})
        '
        '_ctlMenu_Toolbars_Dock_Area_Right
        '
        Me._ctlMenu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Transparent
        Me._ctlMenu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlMenu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(342, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Right.Name = "_ctlMenu_Toolbars_Dock_Area_Right"
        Me._ctlMenu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 566)
        Me._ctlMenu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlMenu_Toolbars_Dock_Area_Top
        '
        Me._ctlMenu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Transparent
        Me._ctlMenu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlMenu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Top.Name = "_ctlMenu_Toolbars_Dock_Area_Top"
        Me._ctlMenu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(342, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlMenu_Toolbars_Dock_Area_Bottom
        '
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 566)
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Name = "_ctlMenu_Toolbars_Dock_Area_Bottom"
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(342, 0)
        Me._ctlMenu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.ebMenu)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlMenu_Toolbars_Dock_Area_Top)
        Me.Name = "ctlMenu"
        Me.Size = New System.Drawing.Size(342, 566)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ebMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ebMenu As Ixleza.Controls.IExplorerBar
    Friend WithEvents UltraControlContainerEditor1 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlMenu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
End Class
