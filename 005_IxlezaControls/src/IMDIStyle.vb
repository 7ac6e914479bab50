''' <summary>
''' Holds one process-wide colour style and maps it to themed bitmaps for the MDI interface. Writing
''' ColorStyle stores the value and then fires StyleChanged through the shared StyleControlEvents
''' object. Subscribers react by reading the read-only image properties again, and each of those
''' properties selects its bitmap from the current style on every read. Because all of this state is
''' Shared, a change made from any form affects every control that reads these properties.
''' </summary>
Public Class IMDIStyle
    Public Enum MDIColorStyle
        Orange = 0
        Blue = 1
        ''' <summary>
        ''' No member has the value 2. If an integer 2 is cast to MDIColorStyle and assigned, every
        ''' image property falls through to Case Else and returns Nothing.
        ''' </summary>
        Green = 3
        Yelow = 4
        Red = 5
        Pink = 6
        Navy = 7
        Aquamarine = 8
        ' Jmena stylu podle barevneho schematu strediska (020 MainFormV9.StrediskaSklady), na barvy vyse.
        Office2010Black = Aquamarine
        ''' <summary>
        ''' Each alias is the same number as the colour it names, so Select Case cannot tell them
        ''' apart. For example, assigning VistaBlue stores 3, and ImageBackground then returns
        ''' bg_green.
        ''' </summary>
        Office2010Blue = Blue
        Office2007Black = Navy
        VistaBlue = Green
        Primary = Red
        Office2010Silver = Pink
        Office2007Silver = Orange
    End Enum

    ''' <summary>
    ''' Outside code subscribes with AddHandler IMDIStyle.StyleControlEvents.StyleChanged. The field
    ''' is not ReadOnly, so assigning a new StyleControl drops every handler attached to the old
    ''' one. Handlers also keep their targets reachable until they are removed.
    ''' </summary>
    Public Shared StyleControlEvents As New StyleControl
    ''' <summary>
    ''' Until ColorStyle is first assigned, the style is Red (5), so the red bitmaps are returned.
    ''' </summary>
    Private Shared iColorStyle As MDIColorStyle = MDIColorStyle.Red
    Public Shared Property ColorStyle() As MDIColorStyle
        Get
            Return iColorStyle
        End Get
        Set(ByVal value As MDIColorStyle)
            ' The value is stored before the event is raised, so handlers that read the image
            ' properties already see the new style.
            iColorStyle = value
            ' The event fires on every assignment, even when the value has not changed. Handlers
            ' run synchronously on the caller's thread before the setter returns.
            StyleControlEvents.RaiseStyleChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backdrop bitmap for the current style. This and each image property below follow the same
    ''' pattern: one Select Case over the stored value, one resource per colour, and Nothing for any
    ''' value without a Case. Callers must therefore handle Nothing.
    ''' </summary>
    Public Shared ReadOnly Property ImageBackground() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.bg_orange
                Case MDIColorStyle.Blue
                    Return My.Resources.bg_blue
                Case MDIColorStyle.Green
                    Return My.Resources.bg_green
                Case MDIColorStyle.Yelow
                    Return My.Resources.bg_yellow
                Case MDIColorStyle.Red
                    Return My.Resources.bg_red
                Case MDIColorStyle.Pink
                    Return My.Resources.bg_pink
                Case MDIColorStyle.Navy
                    Return My.Resources.navy_bg
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.aquamarine_bg
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Highlight strip for an active main button in the small size. ImageMainButtonActiveStripLarge
    ''' supplies the matching large variant.
    ''' </summary>
    Public Shared ReadOnly Property ImageMainButtonActiveStrip() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.orange_selected_small
                Case MDIColorStyle.Blue
                    Return My.Resources.blue_selected_small
                Case MDIColorStyle.Green
                    Return My.Resources.green_selected_small
                Case MDIColorStyle.Yelow
                    Return My.Resources.yellow_selected_small
                Case MDIColorStyle.Red
                    Return My.Resources.red_selectedsmall
                Case MDIColorStyle.Pink
                    Return My.Resources.pink_selected_small
                Case MDIColorStyle.Navy
                    Return My.Resources.navyblue_selected_small
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.aquamarine_selected_small
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Public Shared ReadOnly Property ImageMainButtonActiveStripLarge() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.orange_selected_big
                Case MDIColorStyle.Blue
                    Return My.Resources.blue_selected_big
                Case MDIColorStyle.Green
                    Return My.Resources.green_selected_big
                Case MDIColorStyle.Yelow
                    Return My.Resources.yellow_selected_big
                Case MDIColorStyle.Red
                    Return My.Resources.red_selected_big
                Case MDIColorStyle.Pink
                    Return My.Resources.pink_selected_big
                Case MDIColorStyle.Navy
                    Return My.Resources.navyblue_selected_big
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.aquamarine_selected_big
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Right-hand corner image for a subcontroller. For Orange this is the unprefixed corner
    ''' resource, while the other colours use a colour-prefixed name.
    ''' </summary>
    Public Shared ReadOnly Property ImageSubcontrolerRightCorn() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.corner
                Case MDIColorStyle.Blue
                    Return My.Resources.blue_corner
                Case MDIColorStyle.Green
                    Return My.Resources.green_corner
                Case MDIColorStyle.Yelow
                    Return My.Resources.yellow_corner
                Case MDIColorStyle.Red
                    Return My.Resources.red_corner
                Case MDIColorStyle.Pink
                    Return My.Resources.pink_corner
                Case MDIColorStyle.Navy
                    Return My.Resources.navyblue_corner
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.aquamarine_corner
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Left-hand counterpart of ImageSubcontrolerRightCorn. It picks the resources ending in 2 in
    ''' the same colour order.
    ''' </summary>
    Public Shared ReadOnly Property ImageSubcontrolerLeftCorn() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.corner2
                Case MDIColorStyle.Blue
                    Return My.Resources.blue_corner2
                Case MDIColorStyle.Green
                    Return My.Resources.green_corner2
                Case MDIColorStyle.Yelow
                    Return My.Resources.yellow_corner2
                Case MDIColorStyle.Red
                    Return My.Resources.red_corner2
                Case MDIColorStyle.Pink
                    Return My.Resources.pink_corner2
                Case MDIColorStyle.Navy
                    Return My.Resources.navyblue_corner2
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.aquamarine_corner2
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Top half of a main tab image. It is paired with ImageMaintabBottom, which returns the bottom
    ''' half for the same style.
    ''' </summary>
    Public Shared ReadOnly Property ImageMaintabTop() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.M_zalozka_orange_top
                Case MDIColorStyle.Blue
                    Return My.Resources.M_zalozka_blue_top
                Case MDIColorStyle.Green
                    Return My.Resources.M_zalozka_green_top
                Case MDIColorStyle.Yelow
                    Return My.Resources.M_zalozka_yellow_top
                Case MDIColorStyle.Red
                    Return My.Resources.M_zalozka_red_top
                Case MDIColorStyle.Pink
                    Return My.Resources.M_zalozka_pink_top
                Case MDIColorStyle.Navy
                    Return My.Resources.M_zalozka_navyblue_top
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.M_zalozka_aquamarine_top
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Public Shared ReadOnly Property ImageMaintabBottom() As Bitmap
        Get
            Select Case ColorStyle
                Case MDIColorStyle.Orange
                    Return My.Resources.M_zalozka_orange_bottom
                Case MDIColorStyle.Blue
                    Return My.Resources.M_zalozka_blue_bottom
                Case MDIColorStyle.Green
                    Return My.Resources.M_zalozka_green_bottom
                Case MDIColorStyle.Yelow
                    Return My.Resources.M_zalozka_yellow_bottom
                Case MDIColorStyle.Red
                    Return My.Resources.M_zalozka_red_bottom
                Case MDIColorStyle.Pink
                    Return My.Resources.M_zalozka_pink_bottom
                Case MDIColorStyle.Navy
                    Return My.Resources.M_zalozka_navyblue_bottom
                Case MDIColorStyle.Aquamarine
                    Return My.Resources.M_zalozka_aquamarine_bottom
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' A class instance carries the event so that listeners attach to one shared object.
    ''' RaiseStyleChanged is Friend, so code outside this assembly can subscribe but cannot fire the
    ''' event.
    ''' </summary>
    Public Class StyleControl
        Public Event StyleChanged()
        Friend Sub RaiseStyleChanged()
            ' If no handler is attached, RaiseEvent does nothing and does not throw.
            RaiseEvent StyleChanged()
        End Sub
    End Class
End Class
