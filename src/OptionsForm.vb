''' <summary>
''' Each group has its own Set button that saves only that group, so choices made without pressing
''' Set are lost on closing. The auto update choice is also mirrored on the Form1 menu checkboxes.
''' </summary>
Public Class OptionsForm

    ''' <summary>
    ''' Turns every option off and writes "0" for each stored key, including the log and altitude
    ''' keys this form has no controls for.
    ''' </summary>
    Private Sub DefaultsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultsButton.Click
        Form1.AutoButton.Checked = False                                        'Uncheck the Auto checkbox on the menu
        Form1.NoAutoButton.Checked = True                                       'Check the NO AUTO CHECk Box on the menu
        AutoButton2.Checked = False                                             'Uncheck the Auto checkbox on the Options Form
        NoAutoButton2.Checked = True                                            'Check the NO AUTO CHECk Box on the Options Form
        SoundOnButton.Checked = False                                           'Uncheck the Sound ON Auto checkbox on the Options Form
        SoundOffButton.Checked = True                                           'Check the Sound OFF Box on the Options Form
        RefreshOnButton.Checked = False
        RefreshOffButton.Checked = True
        bSoundSelect = False
        bRefresh = False


        ' The two log items on the Form1 menu are blanked and hidden as part of the reset.
        Form1.GatwickLogToolStripMenuItem.Text = ""
        Form1.GatwickLogToolStripMenuItem.Visible = False
        Form1.GenerateLocalArrivalsLogToolStripMenuItem.Text = ""
        Form1.GenerateLocalArrivalsLogToolStripMenuItem.Visible = False


        ' "0" reads back as off, because the Load handler treats any value other than "1" as off.
        Call WriteIni("Defaults", "AutoLoad", "0")                              'Set the INI setting to NO AUTO (0)
        Call WriteIni("Defaults", "Sound", "0")                                 'Set the sound options
        Call WriteIni("Defaults", "BSRefresh", "0")                             'Set the refresh options
        Call WriteIni("Defaults", "GASLookup", "0")
        Call WriteIni("Functions", "LocalLog", "0")
        Call WriteIni("Functions", "LogName", "")           'Set the log name
        Call WriteIni("Functions", "UpperAlt", 0)           'Set the upper altitude
        Call WriteIni("Functions", "AltDiff", 0)            'Set the altitude diff

        OptionsMsgLabel.Text = "Defaults now set"                               'Display a message
    End Sub

    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sLine As String = ""

        'Modify the ToolTip settings here.
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ' 1,000,000 ms is about 16.7 minutes, so a tooltip stays up while the pointer rests on it.
        ToolTip1.AutoPopDelay = Short.MaxValue

        OptionsMsgLabel.Text = ""                                               'Blank messages

        ' Auto update is read from the Form1 menu rather than the settings file, so this form
        ' opens showing the same state as the menu.
        If Form1.AutoButton.Checked = True Then                                 'Auto loading is ON
            AutoButton2.Checked = True                                          'Mirror the setting on the Options form
            NoAutoButton2.Checked = False                                       'Mirror the setting on the Options form
        Else                                                                    'Auto loading is off
            AutoButton2.Checked = False                                         'Mirror the setting on the Options form
            NoAutoButton2.Checked = True                                        'Mirror the setting on the Options form
        End If

        ' Any returned value other than "1" counts as off. The shared flag is set here so it
        ' matches the stored setting when the form opens.
        If ReadIni("GAS", "Defaults", "Sound") = "1" Then                       'Sound is ON
            bSoundSelect = True
            SoundOnButton.Checked = True
            SoundOffButton.Checked = False
        Else                                                                    'Sound is off
            bSoundSelect = False
            SoundOnButton.Checked = False
            SoundOffButton.Checked = True
        End If

        ' Same rule as Sound: only "1" turns refresh on, and the shared flag is brought in step
        ' with the file.
        If ReadIni("GAS", "Defaults", "BSRefresh") = "1" Then                   'Refresh is ON
            bRefresh = True
            RefreshOnButton.Checked = True
            RefreshOffButton.Checked = False
        Else                                                                    'Refresh is off
            bRefresh = False
            RefreshOnButton.Checked = False
            RefreshOffButton.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Saves only the auto update choice and copies it to the Form1 menu so both places agree.
    ''' </summary>
    Private Sub SetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton.Click
        If AutoButton2.Checked = True Then                                      'Auto button is selected
            Call WriteIni("Defaults", "AutoLoad", "1")
            Form1.AutoButton.Checked = True                                     'Set the Auto Checkbox on the menu
            Form1.NoAutoButton.Checked = False                                  'Uncheck the No Auto Checkbox in the menu
            OptionsMsgLabel.Text = "GAS Auto Update has been set to YES"        'Display confirmation message
        Else
            Call WriteIni("Defaults", "AutoLoad", "0")
            Form1.AutoButton.Checked = False                                    'Uncheck the Auto Checkbox on the menu
            Form1.NoAutoButton.Checked = True                                   'Check the No Auto Checkbox in the menu   
            OptionsMsgLabel.Text = "GAS Auto Update has been set to NO"         'Display confirmation message
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Radio selections not saved with a Set button are discarded here.
        Me.Close()                                                              'Close the Options form
    End Sub

    Private Sub SoundButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundButton.Click
        If SoundOnButton.Checked = True Then                                    'Sound On button is selected
            Call WriteIni("Defaults", "Sound", "1")
            bSoundSelect = True                                                 'Set the boolean to ON
            OptionsMsgLabel.Text = "Program Sound has been set ON"              'Display confirmation message
            ' Played only when sound is turned on, so the user hears the new setting take effect.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk) 'Play a sound     
        Else
            Call WriteIni("Defaults", "Sound", "0")
            bSoundSelect = False                                                'Set the boolean to OFF
            OptionsMsgLabel.Text = "Program Sound has been set OFF"             'Display confirmation message
        End If
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        If RefreshOnButton.Checked = True Then                                  'Refresh On button is selected
            Call WriteIni("Defaults", "BSRefresh", "1")
            bRefresh = True                                                     'Set the boolean to ON
            OptionsMsgLabel.Text = "BaseStation Refresh has been set ON"        'Display confirmation message
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk) 'Play a sound     
        Else
            Call WriteIni("Defaults", "BSRefresh", "0")
            bRefresh = False                                                    'Set the boolean to OFF
            OptionsMsgLabel.Text = "BaseStation Refresh has been set OFF"             'Display confirmation message
        End If
    End Sub
End Class
