''' <summary>
''' These tests cover volume, audio channel and call handling by driving the form through the Player
''' helpers. A held button is simulated by Press down, then Timer2 ticks, then Press up. Calls go
''' through AxSkype1, with skype:=True creating the registry key and every question answered Yes.
''' The keys pressed from the trackbar and Timer4 are captured by User32Lines as "user32
''' keybd_event" lines written to standard error.
''' </summary>
Public Class SoundAndCallTests
    <Fact>
    Sub Held_volume_buttons_step_the_volume_within_the_bar_and_mute_toggles()
        Run(Sub(form)
                ' The volume starts at the startup value of 80. Two held ticks, a release and one
                ' more tick leave it at 84, with the bar following.
                Press(form.Button15, True)
                Tick(form.Timer2)
                Tick(form.Timer2)
                Press(form.Button15, False)
                Tick(form.Timer2)
                Assert.Equal(84, form.AxVLCPlugin21.audio.Volume)
                Assert.Equal(84, form.ProgressBar1.Value)
                Press(form.Button16, True)
                ' Fifty held ticks down are more than it takes to empty the bar, and the bar stops
                ' at 0.
                For i = 1 To 50
                    Tick(form.Timer2)
                Next
                Press(form.Button16, False)
                Assert.Equal(0, form.ProgressBar1.Value)
                Press(form.Button15, True)
                ' Sixty held ticks up stop at 100, the top of the range.
                For i = 1 To 60
                    Tick(form.Timer2)
                Next
                Assert.Equal(100, form.AxVLCPlugin21.audio.Volume)
                Click(form.Button14)
                Assert.Equal(0, form.AxVLCPlugin21.Volume)
                Assert.Equal(Color.Yellow, form.Button14.BackColor)
                ' A second Button14 click brings back the volume that muting took away, here 100.
                Click(form.Button14)
                Assert.Equal(100, form.AxVLCPlugin21.Volume)
                ' Each label picks an audio channel. Label22 also puts PictureBox18's image on
                ' Button14.
                Click(form.Label22)
                Assert.Equal(4, form.AxVLCPlugin21.audio.channel)
                Assert.Same(form.PictureBox18.Image, form.Button14.Image)
                Click(form.Label23)
                Assert.Equal(3, form.AxVLCPlugin21.audio.channel)
                Click(form.Label18)
                Assert.Equal(1, form.AxVLCPlugin21.audio.channel)
            End Sub)
    End Sub

    <Fact>
    Sub A_call_goes_to_the_contact_of_the_playing_channel_and_a_second_click_ends_it()
        Run(Sub(form)
                Tick(form.SkypeButton)
                Assert.Equal(Color.PaleGreen, form.Button17.BackColor)
                ' With nothing playing yet, a click starts no call.
                Click(form.Button17)
                Assert.Empty(form.AxSkype1.ActiveCalls)
                Click(form.Button1)
                Click(form.Button17)
                Assert.Equal("atv.db0tv1", form.AxSkype1.ActiveCalls.Single.PartnerHandle)
                Assert.Equal(Color.Red, form.Button17.BackColor)
                ' During a call the player's audio goes to 0. Ending the call restores the earlier
                ' 80.
                Assert.Equal(0, form.AxVLCPlugin21.audio.Volume)
                Tick(form.SkypeButton)
                Assert.True(form.TrackBar1.Visible)
                Assert.True(form.AxSkype1.ActiveCalls.Single.VideoSend)
                Click(form.Button17)
                Assert.Empty(form.AxSkype1.ActiveCalls)
                Assert.Equal(Color.Aqua, form.Button17.BackColor)
                Assert.Equal(80, form.AxVLCPlugin21.audio.Volume)
                Assert.False(form.TrackBar1.Visible)
                ' Running also matches a process named by its full path. Killing the client makes
                ' the next tick turn Button17 Silver.
                Dim client = Running("Skype")
                client.Kill()
                client.WaitForExit()
                Tick(form.SkypeButton)
                Assert.Equal(Color.Silver, form.Button17.BackColor)
            End Sub, skype:=True, answer:=DialogResult.Yes)
    End Sub

    <Fact>
    Sub The_trackbar_presses_five_volume_keys_a_step_and_Timer4_one()
        Run(Sub(form)
                ' Three steps up from the start give 15 presses of key 175, at five presses a
                ' step.
                Assert.Equal(15, User32Lines(Sub()
                                                 form.TrackBar1.Value = 3
                                                 Raise(form.TrackBar1, "OnScroll")
                                             End Sub).Count(Function(l) l = "user32 keybd_event 175 down"))
                ' Going from 3 to 1 is two steps down, so there are 10 presses of key 174.
                Assert.Equal(10, User32Lines(Sub()
                                                 form.TrackBar1.Value = 1
                                                 Raise(form.TrackBar1, "OnScroll")
                                             End Sub).Count(Function(l) l = "user32 keybd_event 174 down"))
                ' With SysVolume at 93, one Timer4 tick presses key 175 once and leaves the timer
                ' running. The next tick sets the trackbar to 100 and stops the timer.
                SetField(form, "SysVolume", 93)
                form.Timer4.Enabled = True
                Assert.Equal({"user32 keybd_event 175 down"}, User32Lines(Sub() Tick(form.Timer4)))
                Assert.True(form.Timer4.Enabled)
                Tick(form.Timer4)
                Assert.Equal(100, form.TrackBar1.Value)
                Assert.False(form.Timer4.Enabled)
                ' Distinct collapses the repeated presses, so the assertion says every key pressed
                ' going from 100 to 99 was 174.
                Assert.Equal({"user32 keybd_event 174 down"}, User32Lines(Sub()
                                                                          form.TrackBar1.Value = 99
                                                                          Raise(form.TrackBar1, "OnScroll")
                                                                      End Sub).Distinct)
            End Sub)
    End Sub
End Class
