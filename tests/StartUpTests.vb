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
                Assert.Contains("Version 1.0.0.0", form.Text)
            End Sub)
    End Sub
End Class
