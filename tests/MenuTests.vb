''' <summary>
''' Checks the menu labels and the windows they open: GroupBox1 as the menu, Form2 editing
''' Config.ini and HAMNET.ini under Config, Form3 setting the video input and reconnecting the
''' player, and outside programs started for the manual and the history, found by process name and
''' command line.
''' </summary>
Public Class MenuTests
    <Fact>
    Sub Label12_opens_the_menu_and_Label7_closes_it()
        Run(Sub(form)
                Click(form.Label12)
                Assert.True(form.GroupBox1.Visible)
                Click(form.Label7)
                Assert.False(form.GroupBox1.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub The_config_editor_saves_and_the_main_window_reloads()
        Run(Sub(form)
                ' The editor shows Config.ini; Button1 writes it, and the main window takes the
                ' new caption only after the editor's Timer1 ticks.
                Click(form.Label4)
                Dim editor = ATV_Player3.My.MyProject.Forms.Form2
                Assert.True(editor.Visible)
                Assert.StartsWith("DB0TV1 Nord", editor.TextBox1.Text)
                editor.TextBox1.Text = editor.TextBox1.Text.Replace("DB0TV1 Nord", "DB0TV1 Neu")
                Click(editor.Button1)
                Assert.StartsWith("DB0TV1 Neu", IO.File.ReadAllText(Path.Combine(Config, "Config.ini")))
                Tick(editor.Timer1)
                Assert.Equal("DB0TV1 Neu", form.Button1.Text)
                Click(editor.Button4)
                Assert.StartsWith("HAM-1 K01", editor.TextBox1.Text)
                ' Button4 shows HAMNET.ini; with the file deleted, Button3 then Button4 give an
                ' empty box, and Button1 writes the text back as the whole file.
                IO.File.Delete(Path.Combine(Config, "HAMNET.ini"))
                Click(editor.Button3)
                Click(editor.Button4)
                Assert.Equal("", editor.TextBox1.Text)
                editor.TextBox1.Text = "HAM-1 K01"
                Click(editor.Button1)
                Assert.Equal("HAM-1 K01", IO.File.ReadAllText(Path.Combine(Config, "HAMNET.ini")))
                ' A right click raised through the private label's OnMouseClick opens Form4.
                Raise(Field(editor, "_Transparentes_label2"), "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
                Assert.True(ATV_Player3.My.MyProject.Forms.Form4.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub The_USB_video_window_sets_Skypes_video_input_and_reconnects_the_stream()
        Run(Sub(form)
                Click(form.Button1)
                Click(form.Label5)
                Dim usb = ATV_Player3.My.MyProject.Forms.Form3
                Assert.Equal("USB Video Device", usb.Button1.Text)
                ' Button2 picks the grabber as video input, and Button5 opens the options window
                ' on its Video page.
                Click(usb.Button2)
                Assert.Equal("USB2.0 Grabber", form.AxSkype1.Settings.VideoIn)
                Click(usb.Button5)
                Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) f.Text = "Skype Options: Video")
                ' Button6 shows the edited entry on Button3; a Timer1 tick then opens the video
                ' test window, disposed so the later check starts without it.
                usb.TextBox1.Text = usb.TextBox1.Text.Replace("none", "Webcam")
                Click(usb.Button6)
                Assert.Equal("Webcam", usb.Button3.Text)
                Tick(usb.Timer1)
                Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "Skype Video Test").Dispose()
                ' With the Config folder moved away, Button6 neither turns GreenYellow nor leaves
                ' a test window open.
                Directory.Move(Config, Config & ".away")
                Click(usb.Button6)
                Directory.Move(Config & ".away", Config)
                Assert.NotEqual(Color.GreenYellow, usb.Button6.BackColor)
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.Text = "Skype Video Test")
                ' Label1 stops the player; one ConnectStream tick plays it again and disables that
                ' timer.
                Click(usb.Label1)
                Assert.Equal(5, form.AxVLCPlugin21.input.state)
                Tick(form.ConnectStream)
                Assert.Equal(3, form.AxVLCPlugin21.input.state)
                Assert.False(form.ConnectStream.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub The_manual_and_the_history_open_in_their_programs()
        ' A copy of nsvenc.exe named xdg-open goes into a folder put first on PATH, so opening the
        ' manual leaves a process whose command line can be read.
        Dim opener = Path.Combine(Home, "bin")
        Directory.CreateDirectory(opener)
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "nsvenc.exe"), Path.Combine(opener, "xdg-open"), True)
        ' The sample manual starts its opener itself (its first line), as Mono can't open a document.
        Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))
        Run(Sub(form)
                Click(form.Label3)
                ' Gives the opener time to start before it is looked up.
                Threading.Thread.Sleep(300)
                Assert.EndsWith("ATV-config/ATV-QF-Monitor.pdf", CommandLine(Running("xdg-open")).Replace("\", "/"))
                Click(form.Label9)
                Assert.EndsWith("Historie1 /thumbs", CommandLine(Running("i_view32")))
                ' The first viewer is killed and awaited so the lookup after Button37 finds the
                ' second one.
                Dim viewer = Running("i_view32")
                viewer.Kill()
                viewer.WaitForExit()
                Click(form.Button37)
                Assert.EndsWith("Historie2 /thumbs", CommandLine(Running("i_view32")))
            End Sub)
    End Sub
End Class
