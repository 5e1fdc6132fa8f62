''' <summary>
''' These tests check the form right after start under four setups given to Run. The first is online
''' with no registry key. The second has the key present but the client not running, answered No and
''' then Yes. The third has the client already started in setup, and the fourth uses unreachable
''' NETPING.ini hosts through Offline. Captions holds each message box shown during start, so every
''' test asserts exactly which question or hint appeared. Button17 being enabled follows whether a
''' call client is running.
''' </summary>
Public Class StartUpTests
    <Fact>
    Sub Online_without_Skype_lays_out_Bank_1_with_calls_disabled()
        Run(Sub(form)
                Assert.Equal({"HamNet Betrieb"}, Captions)
                Assert.Equal("DB0TV1 Nord", form.Button1.Text)
                Assert.Equal("Kanal 1-12", form.Button12.Text)
                Assert.Equal(80, form.AxVLCPlugin21.audio.Volume)
                Assert.Equal(80, form.ProgressBar1.Value)
                Assert.False(form.Button17.Enabled)
                Assert.True(form.Label2.Visible)
                Assert.True(form.SkypeButton.Enabled)
                Assert.Contains("Version 1.0.0.0", form.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Skype_not_started_is_started_on_Yes_and_left_on_No()
        Run(Sub(form)
                Assert.Equal({"ATV Player Start Info!"}, Captions)
                Assert.Null(Running("Skype"))
                Assert.False(form.Button17.Enabled)
            End Sub, skype:=True, answer:=DialogResult.No)
        Run(Sub(form)
                Assert.Equal({"ATV Player Start Info!"}, Captions)
                Assert.NotNull(Running("Skype"))
                Assert.True(form.Button17.Enabled)
                Assert.Equal("DB0TV1 Nord", form.Button1.Text)
            End Sub, skype:=True, answer:=DialogResult.Yes)
    End Sub

    <Fact>
    Sub Skype_running_starts_without_a_question()
        Run(Sub(form)
                Assert.Empty(Captions)
                Assert.True(form.Button17.Enabled)
                Assert.False(form.Label2.Visible)
            End Sub, skype:=True, setup:=Sub() Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Skype")))
    End Sub

    <Fact>
    Sub Offline_start_gives_the_update_hint_and_stops_the_player()
        Run(Sub(form)
                Assert.Equal({"Update Hinweis"}, Captions)
                Assert.True(form.Label15.Visible)
                Assert.False(form.SkypeButton.Enabled)
                Assert.Equal(5, form.AxVLCPlugin21.input.state)
                Assert.False(form.Button17.Enabled)
                Assert.Equal("DB0TV1 Nord", form.Button1.Text)
            End Sub, skype:=True, setup:=AddressOf Offline)
    End Sub
End Class
