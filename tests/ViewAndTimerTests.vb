''' <summary>
''' These tests drive the form's views and timers: full screen, the compact view, colour and option
''' toggles, the PlayControl watchdog and the SkypeButton clock. Double-clicks and scrolls go
''' through Raise, which calls the control's own On method. Timers are ticked by hand, so each
''' tick's effect is checked on its own. Every test starts from a fresh config copy, and Button1 is
''' clicked wherever something has to be playing.
''' </summary>
Public Class ViewAndTimerTests
    <Fact>
    Sub A_double_click_on_the_playing_player_goes_full_screen_and_back()
        Run(Sub(form)
                ' Before anything plays, a double-click leaves the form out of full screen.
                Raise(form.Transparentes_label1, "OnDoubleClick")
                Assert.False(form.Fullsreen)
                Dim repainted As Rectangle
                ' This records the area invalidated on the label's parent. Setting Text must
                ' repaint exactly the label's bounds there.
                AddHandler form.Transparentes_label1.Parent.Invalidated, Sub(s, args) repainted = args.InvalidRect
                form.Transparentes_label1.Text = "ATV"
                Assert.Equal(form.Transparentes_label1.Bounds, repainted)
                Click(form.Button1)
                Raise(form.Transparentes_label1, "OnDoubleClick")
                Assert.True(form.Fullsreen)
                Assert.Equal(-100, form.GroupBox2.Left)
                Assert.Equal(-600, form.GroupBox3.Left)
                ' Label8 ends full screen and brings back the normal 601 by 487 layout, with
                ' GroupBox2 at 492.
                Click(form.Label8)
                Assert.False(form.Fullsreen)
                Assert.Equal(FormWindowState.Normal, form.WindowState)
                Assert.Equal(New Size(601, 487), form.Size)
                Assert.Equal(492, form.GroupBox2.Left)
                Assert.True(form.GroupBox3.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub The_compact_view_and_back()
        Run(Sub(form)
                Click(form.Label6)
                Assert.Equal(New Size(330, 300), form.Size)
                Assert.Equal("", form.Text)
                Assert.Equal(FormBorderStyle.SizableToolWindow, form.FormBorderStyle)
                ' The player has to fit inside the smaller client area.
                Assert.True(form.AxVLCPlugin21.Right <= form.ClientSize.Width AndAlso form.AxVLCPlugin21.Bottom <= form.ClientSize.Height)
                Raise(form.Transparentes_label1, "OnDoubleClick")
                Assert.Equal(New Size(601, 487), form.Size)
                Assert.StartsWith(" ATV Player Version", form.Text)
                ' Label8 also leaves the compact view, so the size and the sizable border return.
                Click(form.Label6)
                Click(form.Label8)
                Assert.Equal(New Size(601, 487), form.Size)
                Assert.Equal(FormBorderStyle.Sizable, form.FormBorderStyle)
            End Sub)
    End Sub

    <Fact>
    Sub Colours_cycle_and_the_options_toggle()
        Run(Sub(form)
                Click(form.Label1)
                Assert.Equal(Color.CadetBlue, form.GroupBox2.BackColor)
                Assert.Equal(Color.CadetBlue, ATV_Player3.My.MyProject.Forms.Form4.BackColor)
                ' Four more clicks make five in all, and at that point GroupBox4 is Silver.
                For i = 1 To 4
                    Click(form.Label1)
                Next
                Assert.Equal(Color.Silver, form.GroupBox4.BackColor)
                Click(form.Label14)
                Assert.Equal(Color.CadetBlue, form.BackColor)
                Click(form.Label14)
                Assert.Equal(Color.Cyan, form.Label14.BackColor)
                Click(form.Label13)
                Assert.True(form.TopMost)
                Assert.Equal("OnTop EIN ", form.Label13.Text)
                Click(form.Label13)
                Assert.False(form.TopMost)
                ' GroupBox1 is made visible first, so Label16 hiding it can be observed.
                form.GroupBox1.Visible = True
                Click(form.Label16)
                Assert.Equal("SSTV  INFO  AUS", form.Label16.Text)
                Assert.False(form.GroupBox1.Visible)
                Click(form.Label16)
                Assert.Equal("SSTV  INFO  EIN", form.Label16.Text)
            End Sub)
    End Sub

    <Fact>
    Sub The_watchdog_restarts_a_stalled_stream_and_shows_what_plays()
        Run(Sub(form)
                Click(form.Button2)
                Tick(form.PlayControl)
                Assert.Equal(10000, form.PlayControl.Interval)
                Assert.StartsWith("Name:  http://localhost:8090/atv/bank1/kanal02", form.Label24.Text)
                ' A state of 6 survives one PlayControl tick and is changed to 3 on the next.
                form.AxVLCPlugin21.input.state = 6
                Tick(form.PlayControl)
                Assert.Equal(6, form.AxVLCPlugin21.input.state)
                Tick(form.PlayControl)
                Assert.Equal(3, form.AxVLCPlugin21.input.state)
                ' The first host cannot be reached and the second is local. After Load_Config
                ' rereads the file, the next tick shows Label15 and clears Play.
                IO.File.WriteAllLines(Path.Combine(Config, "NETPING.ini"), {"offline.invalid", "127.0.0.1"})
                form.Load_Config()
                Tick(form.PlayControl)
                Assert.True(form.Label15.Visible)
                Assert.False(Field(form, "Play"))
            End Sub)
    End Sub

    <Fact>
    Sub The_clock_ticks_and_the_offline_hint_shows_outside_the_HAM_banks()
        Run(Sub(form)
                form.Label15.Visible = False
                ' This waits for a second ending in 9 before ticking SkypeButton. Label15 was
                ' hidden first, so showing it again has to come from that tick.
                WaitForSecond(Function(s) s.EndsWith("9"))
                Tick(form.SkypeButton)
                Assert.Equal(Format(TimeOfDay, "HH:mm:ss"), form.Label11.Text)
                Assert.True(form.Label15.Visible)
                ' Button20 switches the bank, and there the next tick hides the offline hint.
                Click(form.Button20)
                Tick(form.SkypeButton)
                Assert.False(form.Label15.Visible)
            End Sub, setup:=AddressOf Offline)
    End Sub
End Class
