' Maps the scan sound events to Windows system sounds through a small user control. PlaySoundEvent
' always records the event, and plays a sound only while the "Zvuk" checkbox is checked.
' ViewSettingButton only shows or hides that checkbox.
Namespace Multimedia

    Namespace Enums
        ''' <summary>Zvukove udalosti, ktere okna ohlasuji pri cteni carovych kodu.</summary>
        Public Enum SoundEvents
            None = 0
            Kliknuti = 1
            Approved = 2
            Disallowed = 3
            Vibration = 4
        End Enum
    End Namespace

    ''' <summary>
    ''' Ovladac, kterym okno ohlasi udalost zvukem (systemovym zvukem Windows); zaskrtnutim
    ''' (ViewSettingButton) si uzivatel zvuky vypne.
    ''' </summary>
    Public Class SoundPlayerControl
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Checked starts as True, so sounds are on until the user unticks the box.
        ''' </summary>
        Private ReadOnly chkZvuk As New System.Windows.Forms.CheckBox With {.Text = "Zvuk", .Checked = True, .AutoSize = True, .Dock = System.Windows.Forms.DockStyle.Fill}

        Public Sub New()
            Me.Controls.Add(chkZvuk)
        End Sub

        ''' <summary>Posledni ohlasena udalost.</summary>
        Public Property SoundEvent As Enums.SoundEvents = Enums.SoundEvents.None

        ''' <summary>
        ''' Hiding the checkbox does not change Checked, so a muted control stays muted while the
        ''' box is hidden.
        ''' </summary>
        Public Property ViewSettingButton As Boolean
            Get
                Return chkZvuk.Visible
            End Get
            Set(value As Boolean)
                chkZvuk.Visible = value
            End Set
        End Property

        Public Sub PlaySoundEvent(ByVal SoundEvent As Enums.SoundEvents)
            ' The event is recorded before the mute check, so SoundEvent holds the last event even
            ' when nothing is played.
            Me.SoundEvent = SoundEvent
            If Not chkZvuk.Checked Then Exit Sub
            ' None has no case, so it plays nothing.
            Select Case SoundEvent
                Case Enums.SoundEvents.Kliknuti : System.Media.SystemSounds.Asterisk.Play()
                Case Enums.SoundEvents.Approved : System.Media.SystemSounds.Beep.Play()
                Case Enums.SoundEvents.Disallowed : System.Media.SystemSounds.Hand.Play()
                Case Enums.SoundEvents.Vibration : System.Media.SystemSounds.Exclamation.Play()
            End Select
        End Sub
    End Class

End Namespace
