' Shows a dark docked user control whose caption, TextCaption, is translated through TSaver.
' Setting TextCaption or GroupName raises TextCaptionChanged, and its handler stores the first
' non-empty caption as OriginValue. Translate then swaps the caption for the active language's
' text, or saves it, depending on TSaver's mode. In on-demand mode Translate also adds a small
' button at the top-left; clicking it opens frmTranslator and reloads the caption when the dialog
' returns OK. The colour and background image are fixed, and InitControl raises OnInitControl
' once.
Imports Infragistics.Win
Imports Ixleza.Controls.TSaver

Public Class IMDIDockableControl : Inherits System.Windows.Forms.UserControl : Implements ITranslatable

    ''' <summary>
    ''' When False, Translate and the caption handler leave TextCaption alone and the button click
    ''' does nothing, although the button is still created.
    ''' </summary>
    Public Property AutoTranslate As Boolean
    Private Property Translated As Boolean
    ''' <summary>
    ''' Base-language caption, taken from the first non-empty TextCaption. It is shown when the
    ''' active language is the base one and is passed to TSaver as the source text.
    ''' </summary>
    Private Property OriginValue As String

    Private WithEvents BtnTranslate As Button

    Public Sub New()
        AutoTranslate = True
        Translated = False
        OriginValue = ""
    End Sub

    ''' <summary>
    ''' Call after the caption is set. If OriginValue is still empty here, a translation loaded
    ''' below is stored as OriginValue by Me_TextChanged.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate

        'Create translate button
        If Not Translated And TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then

            BtnTranslate = New Button
            With BtnTranslate
                'Image button
                .Image = My.Resources.translate_button
                .ImageAlign = ContentAlignment.MiddleCenter
                .Location = New Point(0, 0)
                .Text = ""
                .Size = New Size(18, 18)
                .BringToFront()
                .FlatStyle = FlatStyle.Popup
                Me.Controls.Add(BtnTranslate)
            End With
        End If

        ' Set outside the If, so switching to on-demand mode after the first call never adds a
        ' button.
        Translated = True

        'Translate current value
        If Not Me.DesignMode And AutoTranslate Then


            ' Restoring the captured original undoes an earlier translation when the user switches
            ' back to the base language.
            If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                'Base Language
                TextCaption = OriginValue
            Else
                Select Case TSaver.EnableTranslationMode

                    Case TSaver.TranslatorMode._Translate,
                        TSaver.TranslatorMode._ShowUntranslated,
                        TSaver.TranslatorMode._ShowTranslated,
                        TSaver.TranslatorMode._TranslateOnDemand

                        ' This assignment raises TextCaptionChanged again; the handler keeps
                        ' OriginValue because it is already non-empty.
                        TextCaption = TSaver.LoadObject(Me, "TextCaption", OriginValue)

                    Case TSaver.TranslatorMode._WriteUntranslated

                        ' Only records the current caption under the key TextCaption; what is
                        ' shown does not change.
                        TSaver.SaveObject(Me, "TextCaption", TextCaption)
                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only the first non-empty caption is kept, so later assignments, translated ones included,
    ''' never replace the base text.
    ''' </summary>
    Private Sub Me_TextChanged() Handles Me.TextCaptionChanged
        'Set the base Language value
        If Not Me.DesignMode And AutoTranslate Then
            If OriginValue.Length = 0 And TextCaption.Length > 0 Then
                OriginValue = TextCaption
            End If
        End If
    End Sub

    'Translate on Demand
    Private Sub BtnTranslate_Click(sender As Object, e As EventArgs) Handles BtnTranslate.Click

        'Show translator dialog
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand AndAlso AutoTranslate Then

            Dim Dialog As New frmTranslator(Me, "TextCaption", OriginValue)
            If Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Reloads the caption for the active language under the same key the dialog was
                ' opened with.
                TextCaption = TSaver.LoadObjectOnDemand(Me, "TextCaption", OriginValue, TSaver.ActiveLanguage, True)
            End If
            Dialog.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Runs on every layout pass. In on-demand mode it re-enables the control so the button can be
    ''' clicked, and it lifts the button above any child controls added after it.
    ''' </summary>
    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout

        'Translate on Demand
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then

            'Enable control
            Me.Enabled = True

            If BtnTranslate IsNot Nothing Then
                BtnTranslate.BringToFront()
            End If

        End If
    End Sub

    'Events
    Public Event TextCaptionChanged(ByVal Ctl As IMDIDockableControl)

    '------------------------------------------------------------------------------------------------------
    ' Set caption
    '------------------------------------------------------------------------------------------------------
    Private iTextCaption As String = ""
    ''' <summary>
    ''' Stored untranslated; the GroupName getter passes it through TSaver.TranslateObject on each
    ''' read.
    ''' </summary>
    Private iGroupName As String = ""

    <System.ComponentModel.Browsable(True),
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Property TextCaption() As String
        Get
            Return iTextCaption
        End Get
        Set(ByVal Value As String)
            iTextCaption = Value
            RaiseEvent TextCaptionChanged(Me)
        End Set
    End Property

    <System.ComponentModel.Browsable(True),
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Property GroupName() As String
        Get
            'Replace using dictionary
            Return TSaver.TranslateObject(iGroupName)
        End Get
        Set(ByVal Value As String)
            iGroupName = Value
            ' Raises the caption event too, so the handler may capture TextCaption as OriginValue
            ' at this point.
            RaiseEvent TextCaptionChanged(Me)
        End Set
    End Property

    '------------------------------------------------------------------------------------------------------
    'Set saved caption
    '------------------------------------------------------------------------------------------------------
    Public Property TextDescription() As String = ""
    Public Property Group As String = ""
    Public Property InitialClosed() As Boolean = True

    '------------------------------------------------------------------------------------------------------
    ' Set status
    '------------------------------------------------------------------------------------------------------
    Public Event StatusChange(ByVal Text As String, ByVal Arg As Object)

    '------------------------------------------------------------------------------------------------------
    ' Initialize Events
    '------------------------------------------------------------------------------------------------------
    Public Property IsInitialized() As Boolean = False
    Public Event OnInitControl()
    ''' <summary>
    ''' The event fires only while IsInitialized is False; because the flag is public, setting it
    ''' back to False lets the event fire again.
    ''' </summary>
    Public Sub InitControl()
        If IsInitialized = False Then
            RaiseEvent OnInitControl()
            IsInitialized = True
        End If
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            ' The getter ignores the stored value and the setter discards its argument, so every
            ' BackColor reads as this one colour.
            Return Drawing.Color.FromArgb(40, 55, 65)
        End Get
        Set(ByVal Value As System.Drawing.Color)
            MyBase.BackColor = Drawing.Color.FromArgb(40, 55, 65)
        End Set
    End Property
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    <System.ComponentModel.Browsable(False)>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' Always Nothing; any image assigned is dropped.
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

End Class
