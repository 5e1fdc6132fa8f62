''' <summary>
''' Drives the main window by clicks inside Run and checks the marker on the playing channel
''' (LimeGreen back color plus PictureBox3's image), the player's address and input state (3
''' playing, 5 stopped), and the private fields ButtonRam, ChannelRam and BankRam. Button20 steps
''' backward through a ring of nine banks named on Button13, HAM-2, HAM-1, then Bank 7 down to Bank
''' 1, and Bank 2 selects relays instead of playing.
''' </summary>
Public Class ChannelAndBankTests
    <Fact>
    Sub A_channel_click_marks_it_and_plays_its_address()
        Run(Sub(form)
                Click(form.Button1)
                Click(form.Button3)
                ' The marker moves: the clicked channel takes the color and image, and the one
                ' clicked before loses both.
                Assert.Equal(Color.LimeGreen, form.Button3.BackColor)
                Assert.Same(form.PictureBox3.Image, form.Button3.Image)
                Assert.NotEqual(Color.LimeGreen, form.Button1.BackColor)
                Assert.Null(form.Button1.Image)
                Assert.Equal("http://localhost:8090/atv/bank1/kanal03", form.AxVLCPlugin21.playlist.Current)
                Assert.Equal(3, form.AxVLCPlugin21.input.state)
                ' Caption, channel number and bank of the last choice are kept, here channel 3 of
                ' bank 1.
                Assert.Equal("DB0TV3 Süd", Field(form, "ButtonRam"))
                Assert.Equal(3, Field(form, "ChannelRam"))
                Assert.Equal(1, Field(form, "BankRam"))
            End Sub)
    End Sub

    <Fact>
    Sub HAM_channels_play_from_HAMNET_and_Bank_2_only_selects_the_relay()
        Run(Sub(form)
                ' From the start one Button20 step lands on HAM-2, kept as bank 9; a second step
                ' gives HAM-1, bank 8.
                Click(form.Button20)
                Click(form.Button12)
                Assert.Equal("http://localhost:8090/hamnet2/kanal12", form.AxVLCPlugin21.playlist.Current)
                Assert.Equal(9, Field(form, "BankRam"))
                Click(form.Button20)
                Click(form.Button2)
                Assert.Equal("http://localhost:8090/hamnet1/kanal02", form.AxVLCPlugin21.playlist.Current)
                Assert.Equal(8, Field(form, "BankRam"))
                ' Button20 steps from the bank named on Button13, so writing Bank 3 makes the next
                ' step land on Bank 2; there Button2 only records the relay, the player stops, and
                ' the address and BankRam stay as HAM-1 left them.
                form.Button13.Text = "Bank 3"
                Click(form.Button20)
                Click(form.Button2)
                Assert.Equal("Relais 02", Field(form, "ButtonRam"))
                Assert.Equal("http://localhost:8090/hamnet1/kanal02", form.AxVLCPlugin21.playlist.Current)
                Assert.Equal(5, form.AxVLCPlugin21.input.state)
                Assert.Equal(8, Field(form, "BankRam"))
            End Sub)
    End Sub

    <Fact>
    Sub Button20_steps_back_through_the_ring_with_the_captions_of_each_bank()
        Run(Sub(form)
                Dim seen As New List(Of String)
                ' Ten steps go once round the nine banks and wrap to HAM-2, each entry pairing the
                ' bank with Button1's caption.
                For i = 1 To 10
                    Click(form.Button20)
                    seen.Add(form.Button13.Text & ": " & form.Button1.Text)
                    If form.Button13.Text = "HAM-1" Then Assert.True(form.Button21.Visible)
                    If form.Button13.Text = "Bank 2" Then Assert.True(form.GroupBox4.Visible And Not form.GroupBox3.Visible And Not form.AxVLCPlugin21.Visible)
                Next
                Assert.Equal({"HAM-2: HAM-2 K01", "HAM-1: HAM-1 K01", "Bank 7: Kanal 7-01", "Bank 6: Kanal 6-01", "Bank 5: Kanal 5-01",
                              "Bank 4: Kanal 4-01", "Bank 3: Kanal 3-01", "Bank 2: DB0QF", "Bank 1: DB0TV1 Nord", "HAM-2: HAM-2 K01"}, seen)
                Assert.False(form.Button17.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub The_marker_comes_back_on_the_bank_of_the_playing_channel_only()
        Run(Sub(form)
                ' From Bank 5 one step gives Bank 4, where Button5 plays; the step to Bank 3
                ' clears the marker, and eight more (Bank 2, 1, HAM-2, HAM-1, Bank 7, 6, 5, 4)
                ' bring back Bank 4 and the marker.
                form.Button13.Text = "Bank 5"
                Click(form.Button20)
                Click(form.Button5)
                Click(form.Button20)
                Assert.Null(form.Button5.Image)
                For i = 1 To 8
                    Click(form.Button20)
                Next
                Assert.Equal("Bank 4", form.Button13.Text)
                Assert.Same(form.PictureBox3.Image, form.Button5.Image)
            End Sub)
    End Sub

    <Fact>
    Sub Online_Button13_and_Button19_step_forward_only_from_HAM_2()
        Run(Sub(form)
                ' Button13 leads from the start to Bank 1; after Button20 turns that into HAM-2,
                ' Button19 leads back to Bank 1 and shows Button17.
                Click(form.Button13)
                Assert.Equal("Bank 1", form.Button13.Text)
                Click(form.Button20)
                Click(form.Button19)
                Assert.Equal("Bank 1", form.Button13.Text)
                Assert.Equal("DB0TV1 Nord", form.Button1.Text)
                Assert.True(form.Button17.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Switching_bank_while_sending_stops_NSV_and_ends_the_program()
        Run(Sub(form)
                ' Two steps reach HAM-1, where Button1 plays and Button21 starts nsvenc; stepping
                ' on then shows two messages in this order, ends nsvenc and closes the window.
                Click(form.Button20)
                Click(form.Button20)
                Click(form.Button1)
                Click(form.Button21)
                Assert.NotNull(Running("nsvenc"))
                Click(form.Button20)
                Assert.Equal({"HamNet Betrieb", "Wichtiger Hinweis!"}, Captions)
                Assert.True(Ended("nsvenc"))
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub
End Class
