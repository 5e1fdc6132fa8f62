' Handles StartForm's step-down bank switch, the system volume, the player's audio channel and the
' microphone. Button20 moves Button13's caption one step back through a ring of nine modes (Bank
' 2, Bank 1, HAM-2, HAM-1, Bank 7 and on down to Bank 3). After each step it resets the stream or
' HAM controls, marks the remembered channel from BankRam and ChannelRam, and calls Bank. System
' volume is driven by synthetic volume-key presses from the trackbar and from Timer4, which share
' oldValue so scroll deltas count from the last known position. Mike_Mute holds the microphone
' state and is kept in step with Button23's color, and Timer7 polls the right Control key to
' toggle it while sending.
Imports System.IO.Ports
Imports AxAXVLC
Imports System.Threading
Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last trackbar position that volume presses were sent for; TrackBar1_Scroll turns the
    ''' difference to the new position into key presses, and Timer4 sets it to 100 when its ramp
    ''' ends.
    ''' </summary>
    Dim oldValue As Integer

    ''' <summary>
    ''' Declared with WithEvents so the Handles clauses below can attach to them: Button19 forwards
    ''' to Button13, PictureBox18 and PictureBox19 hold the images Button14 shows for two audio
    ''' channels, and Timer9 switches itself off on its first tick.
    ''' </summary>
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer9 As System.Windows.Forms.Timer

    ''' <summary>
    ''' The caption of Button13 is both the display and the only state read to pick a branch, so
    ''' each branch sets the new caption first. A caption outside the nine handled ones leaves
    ''' everything unchanged apart from the Button_Clear and image reset done before the test. Each
    ''' branch calls Bank and then restores Button13's image from PictureBox13, so that image is set
    ''' again after Bank has run.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click

        Button_Clear()
        Button13.Image = PictureBox13.Image

        ' Bank 3 to Bank 2: the stream player is stopped and hidden, StreamControl is disabled,
        ' Connect is reset to 0 with ConnectStream.Interval at 300, and GroupBox4 replaces
        ' GroupBox3.
        If Button13.Text = "Bank 3" Then
            Button13.Text = "Bank 2"
            Button2.BackColor = Color.LimeGreen
            PictureBox11.Visible = True
            GroupBox4.Visible = True
            GroupBox3.Visible = False
            Label2.Visible = False
            ConnectStream.Interval = 300
            Connect = 0
            StreamControl.Enabled = False
            Label1.Visible = False
            Label12.Visible = False
            AxVLCPlugin21.playlist.stop()
            AxVLCPlugin21.Visible = False
            Bank()

            ' Unlike the other bank branches, this one does not consult BankRam. After the first
            ' Bank call it runs Button_Clear again, marks Button1 with the PictureBox3 image,
            ' saves Button1's caption in ButtonRam and shows PictureBox5 to PictureBox8 before
            ' calling Bank a second time.
            Button_Clear()
            Button1.Image = PictureBox3.Image
            ButtonRam = Button1.Text
            PictureBox5.Visible = True
            PictureBox6.Visible = True
            PictureBox7.Visible = True
            PictureBox8.Visible = True
            Bank()
            Button13.Image = PictureBox13.Image


        ElseIf Button13.Text = "Bank 4" Then
            PictureBox11.Visible = True
            ' Bank 4 to Bank 3: the stream view returns (GroupBox3, the player, Label1, Label12
            ' and StreamControl) and the player resumes its playlist.
            Button13.Text = "Bank 3"

            GroupBox4.Visible = False
            GroupBox3.Visible = True
            PictureBox1.Visible = True
            AxVLCPlugin21.Visible = True
            AxVLCPlugin21.playlist.play()
            Label1.Visible = True
            Label12.Visible = True
            StreamControl.Enabled = True
            PictureBox1.Visible = False


            ' The channel marker is restored only when the remembered bank equals the bank now
            ' shown. With BankRam 3 and ChannelRam 7, Button7 gets the PictureBox3 image; a
            ' ChannelRam outside 1 to 12 marks no button. Here Button3 also turns LimeGreen
            ' whenever BankRam is 3, whatever the channel.
            If BankRam = 3 Then
                Button3.BackColor = Color.LimeGreen
                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                End If

                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If

            End If
            Bank()
            Button13.Image = PictureBox13.Image

        ElseIf Button13.Text = "Bank 5" Then
            ' Bank 5 to Bank 4: no group box or player setting changes in this branch, and
            ' PictureBox11 is shown only when BankRam is 4.
            Button13.Text = "Bank 4"
            If BankRam = 4 Then
                PictureBox11.Visible = True


                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                End If

                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If
            End If
            Bank()
            Button13.Image = PictureBox13.Image


        ElseIf Button13.Text = "Bank 6" Then
            Button13.Text = "Bank 5"
            PictureBox11.Visible = True

            ' Same marker rule for bank 5, except that channels 1 to 4 also turn their button
            ' LimeGreen; channels 5 to 12 get only the image.
            If BankRam = 5 Then
                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                    Button1.BackColor = Color.LimeGreen
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                    Button2.BackColor = Color.LimeGreen
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                    Button3.BackColor = Color.LimeGreen
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                    Button4.BackColor = Color.LimeGreen
                End If

                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If
            End If
            Bank()
            Button13.Image = PictureBox13.Image

        ElseIf Button13.Text = "Bank 7" Then
            ' Bank 7 to Bank 6: same marker rule with BankRam 6.
            Button13.Text = "Bank 6"
            PictureBox11.Visible = True
            If BankRam = 6 Then
                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                End If

                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If
            End If
            Bank()
            Button13.Image = PictureBox13.Image


        ElseIf Button13.Text = "HAM-1" Then
            Button13.Text = "Bank 7"
            ' Button21 in LimeGreen marks active sending, and switching then is refused. The
            ' message says, in German, that the bank may not be switched while sending and that
            ' the program will close. NSV is stopped, the microphone is muted if it was live, and
            ' the application is asked to exit.
            If Button21.BackColor = Color.LimeGreen Then
                MessageBox.Show("Unzulässige Bedienung. Beim Senden darf nicht die Bank umgeschaltet werden. Das Programm wird beendet!", "Wichtiger Hinweis!")
                Stop_NSV()
                If Mike_Mute = False Then
                    Mike_Mute = True
                    Mikro_Farbe()
                    ' The same message is sent for both muting and unmuting throughout this form,
                    ' so Mike_Mute is set first and Mikro_Farbe repaints Button23 from it; the
                    ' flag is the only record of which state the message left.
                    SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
                End If
                Application.Exit()
            End If
            ' Back in a stream bank, the header shows the Skype call column. NSV is stopped and
            ' Button21 is reset to Yellow with its START caption, which makes Button23_Click
            ' ignore clicks, and the HAM-only buttons are hidden.
            Label1.Text = "               Splitter                         Volume                Mute                    Call via Skype               "
            PictureBox11.Visible = True
            Stop_NSV()
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button21.Text = "START NSV"
            Button23.Visible = False

            ' Button14 is set to LimeGreen with the PictureBox3 image, the same image
            ' Label18_Click gives it, and the player volume is restored from ProgressValue.
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressValue
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button17.Visible = True
            Button18.Visible = True
            Button39.Visible = True
            Button40.Visible = True

            Button21.Visible = False
            Button22.Visible = False

            ' On leaving HAM-1 for Bank 7, the marker is restored only if BankRam is 7.
            If BankRam = 7 Then

                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                End If
                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If

            End If
            Bank()
            Button13.Image = PictureBox13.Image



        ElseIf Button13.Text = "Bank 1" Then
            ' Bank 1 to HAM-2: the HAM controls (Button21, Button22 and the round microphone
            ' button Button23) replace the stream buttons, the header gains the Micro, HAM NET and
            ' STATUS columns, and the player's playlist is stopped and emptied.
            Button13.Text = "HAM-2"
            Button_Clear()
            Button23.Visible = True
            Button17.Visible = False
            Button18.Visible = False
            Button39.Visible = False
            Button40.Visible = False
            Button21.Visible = True
            Button22.Visible = True
            Label1.Text = "               Splitter                         Volume                Mute      Micro   HAM NET     STATUS               "
            Bank()
            Button13.Image = PictureBox13.Image
            AxVLCPlugin21.playlist.stop()
            AxVLCPlugin21.playlist.items.clear()
            ' Channel captions come from lines9 in steps of three, and HAM-2 uses indices 36 to
            ' 69. For example, Button5 gets lines9(36 + 4 * 3) = lines9(48). lines9 must reach
            ' index 69 before this runs.
            Button1.Text = lines9(36)
            Button2.Text = lines9(39)
            Button3.Text = lines9(42)
            Button4.Text = lines9(45)
            Button5.Text = lines9(48)
            Button6.Text = lines9(51)
            Button7.Text = lines9(54)
            Button8.Text = lines9(57)
            Button9.Text = lines9(60)
            Button10.Text = lines9(63)
            Button11.Text = lines9(66)
            Button12.Text = lines9(69)

        ElseIf Button13.Text = "HAM-2" Then
            ' HAM-2 to HAM-1: the same sending check as in the HAM-1 branch, but run after
            ' Button_Clear.
            Button13.Text = "HAM-1"
            Button_Clear()
            If Button21.BackColor = Color.LimeGreen Then
                MessageBox.Show("Unzulässige Bedienung. Beim Senden darf nicht die Bank umgeschaltet werden. Das Programm wird beendet!", "Wichtiger Hinweis!")
                Stop_NSV()
                If Mike_Mute = False Then
                    Mike_Mute = True
                    Mikro_Farbe()
                    SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
                End If
                Application.Exit()
            End If
            Button23.Visible = True
            Button17.Visible = False
            Button18.Visible = False
            Button39.Visible = False
            Button40.Visible = False
            Button21.Visible = True
            Button22.Visible = True
            Label1.Text = "               Splitter                         Volume                Mute      Micro   HAM NET     STATUS               "
            ' HAM-1 uses the first twelve groups of three: Button1 gets lines9(0) and Button12
            ' gets lines9(33).
            Button1.Text = lines9(0)
            Button2.Text = lines9(3)
            Button3.Text = lines9(6)
            Button4.Text = lines9(9)
            Button5.Text = lines9(12)
            Button6.Text = lines9(15)
            Button7.Text = lines9(18)
            Button8.Text = lines9(21)
            Button9.Text = lines9(24)
            Button10.Text = lines9(27)
            Button11.Text = lines9(30)
            Button12.Text = lines9(33)
            Bank()
            Button13.Image = PictureBox13.Image
            AxVLCPlugin21.playlist.stop()
            AxVLCPlugin21.playlist.items.clear()

        ElseIf Button13.Text = "Bank 2" Then
            ' Bank 2 to Bank 1: the stream view comes back as in the Bank 3 branch, and NSV and
            ' the HAM buttons are reset as in the HAM-1 branch.
            Button13.Text = "Bank 1"
            ' From here to the end of the handler a failing statement is skipped and the next one
            ' runs, so a player error does not stop the rest of the reset.
            On Error Resume Next
            PictureBox11.Visible = True
            GroupBox4.Visible = False
            GroupBox3.Visible = True
            PictureBox1.Visible = True
            AxVLCPlugin21.Visible = True
            AxVLCPlugin21.playlist.play()
            Label1.Visible = True
            Label12.Visible = True
            StreamControl.Enabled = True
            PictureBox1.Visible = False

            Stop_NSV()
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button21.Text = "START NSV"
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressValue
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button17.Visible = True
            Button18.Visible = True
            Button39.Visible = True
            Button40.Visible = True
            Button21.Visible = False
            Button22.Visible = False
            Label1.Text = "               Splitter                         Volume                Mute                    Call via Skype               "
            ' Same marker rule with BankRam 1.
            If BankRam = 1 Then
                If ChannelRam = 1 Then
                    Button1.Image = PictureBox3.Image
                End If
                If ChannelRam = 2 Then
                    Button2.Image = PictureBox3.Image
                End If
                If ChannelRam = 3 Then
                    Button3.Image = PictureBox3.Image
                End If
                If ChannelRam = 4 Then
                    Button4.Image = PictureBox3.Image
                End If

                If ChannelRam = 5 Then
                    Button5.Image = PictureBox3.Image
                End If
                If ChannelRam = 6 Then
                    Button6.Image = PictureBox3.Image
                End If
                If ChannelRam = 7 Then
                    Button7.Image = PictureBox3.Image
                End If
                If ChannelRam = 8 Then
                    Button8.Image = PictureBox3.Image
                End If
                If ChannelRam = 9 Then
                    Button9.Image = PictureBox3.Image
                End If
                If ChannelRam = 10 Then
                    Button10.Image = PictureBox3.Image
                End If
                If ChannelRam = 11 Then
                    Button11.Image = PictureBox3.Image
                End If
                If ChannelRam = 12 Then
                    Button12.Image = PictureBox3.Image
                End If
            End If
            Bank()
            Button13.Image = PictureBox13.Image
        Else

        End If
    End Sub

    ''' <summary>
    ''' Button19 does whatever Button13's click does. When Internet is False, Timer7 enables it at
    ''' HAM-1 and disables it at HAM-2.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Button13.PerformClick()
    End Sub


    Private Sub TrackBar1_Scroll_1(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        Dim value As Integer = TrackBar1.Value
        Dim delta As Integer
        Dim p As Integer
        delta = value - oldValue
        oldValue = value

        ' The minimum is reset on every scroll, after the value has been read, so it limits later
        ' moves rather than the one being handled; with Version_XP the bar cannot go below 4.
        If Version_XP = True Then
            TrackBar1.Minimum = 4
        Else
            TrackBar1.Minimum = 0

        End If
        ' Each trackbar step sends five presses of VolumeDown or VolumeUp. Example: moving from 10 to
        ' 13 gives delta 3, so 15 volume-up presses. oldValue starts at 0, so the first scroll counts
        ' from 0. It is set before the presses, so a scroll that arrives during them counts only its
        ' own steps.
        For p = 1 To Math.Abs(delta) * 5
            ' The direction comes from the sign of delta; a delta of 0 runs the loop zero times
            ' and sends nothing.
            If delta < 0 Then
                keybd_event(Keys.VolumeDown, 0, 0, 0)
                Application.DoEvents()
            Else
                keybd_event(Keys.VolumeUp, 0, 0, 0)
                Application.DoEvents()
            End If
        Next p

    End Sub


    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        On Error Resume Next
        ' Raises SysVolume by 2 per tick until it passes 96. Starting from 0, that takes 49 ticks,
        ' ending at 98. TrackBar1.Maximum must be at least 100 for the final assignment. Any error
        ' there is skipped by On Error Resume Next. oldValue follows, so the next scroll counts
        ' from there.
        SysVolume = SysVolume + 2
        ' One volume-up press accompanies each step of 2 on SysVolume.
        Lauter()
        If SysVolume > 96 Then
            TrackBar1.Value = 100
            oldValue = TrackBar1.Value
            Timer4.Enabled = False
        Else
        End If


    End Sub


    Private Sub Label18_Click(sender As System.Object, e As System.EventArgs) Handles Label18.Click
        ' Each of the three labels picks a player audio channel and gives Button14 a matching
        ' image, so the button shows the current choice: channel 1 with PictureBox3, channel 4
        ' with PictureBox18, channel 3 with PictureBox19.
        AxVLCPlugin21.audio.channel = 1
        Button14.Image = PictureBox3.Image
    End Sub

    Private Sub Label22_Click(sender As System.Object, e As System.EventArgs) Handles Label22.Click
        AxVLCPlugin21.audio.channel = 4
        Button14.Image = PictureBox18.Image
    End Sub

    Private Sub Label23_Click(sender As System.Object, e As System.EventArgs) Handles Label23.Click
        AxVLCPlugin21.audio.channel = 3
        Button14.Image = PictureBox19.Image
    End Sub

    Private Sub Timer6_Tick(sender As System.Object, e As System.EventArgs) Handles Timer6.Tick
        ' One-shot: with Split_Count 3 or 4 it clicks the matching split button. Any other value
        ' only shows the player.
        If Split_Count = 3 Then
            Button27.PerformClick()
        End If
        If Split_Count = 4 Then
            Button28.PerformClick()
        End If
        AxVLCPlugin21.Visible = True
        Timer6.Enabled = False
    End Sub

    Private Sub TextBox5_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Timer7_Tick(sender As System.Object, e As System.EventArgs) Handles Timer7.Tick

        Dim State As Int32
        ' Static keeps its value between ticks; it holds the key state seen on the previous tick.
        Static Ctrl_Down As Boolean

        ' A nonzero result means the right Control key is down or was pressed since the last
        ' call. While sending, each press works as a push-to-toggle for the microphone button; a
        ' key held over several ticks toggles it once.
        State = GetAsyncKeyState(Keys.RControlKey)
        If State <> 0 And Not Ctrl_Down Then
            ' Only while Button21 shows LimeGreen; Button23_Click also ignores clicks on its own
            ' while Button21 is Yellow.
            If Button21.BackColor = Color.LimeGreen Then
                Button23.PerformClick()
            End If
        End If
        Ctrl_Down = State <> 0

        ' Without an internet connection the HAM pair is locked. At HAM-1, Button20 (whose next
        ' step would be Bank 7) is disabled and Button19 enabled; at HAM-2, Button20 (stepping to
        ' HAM-1) is enabled and Button19 disabled. Outside HAM modes, or with Internet True, both
        ' buttons keep whatever state they had.
        If Internet = False AndAlso
            Strings.Left(Button13.Text, 4) = "HAM-" Then
            If Button13.Text = "HAM-2" Then
                Button20.Enabled = True
                Button19.Enabled = False
            End If
            If Button13.Text = "HAM-1" Then
                Button19.Enabled = True
                Button20.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips Mike_Mute and sends the microphone message only in a HAM mode; outside HAM it changes
    ''' nothing but still repaints Button23 from the current flag.
    ''' </summary>
    Private Sub mikro()

        If Strings.Left(Button13.Text, 4) = "HAM-" Then
            If Mike_Mute = True Then
                Mike_Mute = False
                SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
            Else
                Mike_Mute = True
                SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
            End If
        End If
        Mikro_Farbe()
    End Sub

    ''' <summary>
    ''' Button23 shows the microphone: Red live, DarkKhaki muted.
    ''' </summary>
    Private Sub Mikro_Farbe()
        If Mike_Mute Then
            Button23.BackColor = Color.DarkKhaki
        Else
            Button23.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' One press of the volume-up key.
    ''' </summary>
    Private Sub Lauter()
        keybd_event(Keys.VolumeUp, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Win32 imports: SendMessageW delivers the WM_APPCOMMAND messages used for the microphone,
    ''' keybd_event produces the volume key presses, and Timer7 polls GetAsyncKeyState.
    ''' </summary>
    Private Declare Function SendMessageW Lib "user32" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short


    Private Sub Button23_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Button23.Paint
        ' The region is set on the first paint only, as setting it paints the button again.
        If Button23.Region IsNot Nothing Then Exit Sub
        Dim myButton As New Drawing2D.GraphicsPath
        ' The 20 by 20 circle starts 10 pixels in from the button's top-left corner, so only that
        ' circle is drawn and takes clicks.
        myButton.AddEllipse(New Rectangle(10, 10, 20, 20))
        Button23.Region = New Region(myButton)
        myButton.Dispose()
    End Sub
    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        ' Button21 is Yellow after Stop_NSV, and then the microphone button does nothing.
        If Button21.BackColor = Color.Yellow Then
            Exit Sub
        End If
        ' The button color, not Mike_Mute, picks the branch; DarkKhaki means muted, so this branch
        ' goes live. Color and flag are set together, so Mikro_Farbe would give the same color.
        If Button23.BackColor = Color.DarkKhaki Then
            Button23.BackColor = Color.Red
            Mike_Mute = False
            SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
            ' In a HAM mode Button14 is clicked when it is LimeGreen as the microphone goes live,
            ' and when it is Yellow as the microphone is muted.
            If Strings.Left(Button13.Text, 4) = "HAM-" And Button14.BackColor = Color.LimeGreen Then
                Button14.PerformClick()
            End If
        Else
            Button23.BackColor = Color.DarkKhaki
            Mike_Mute = True
            SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
            If Strings.Left(Button13.Text, 4) = "HAM-" And Button14.BackColor = Color.Yellow Then
                Button14.PerformClick()
            End If
        End If


    End Sub

    Private Sub Timer8_Tick(sender As System.Object, e As System.EventArgs) Handles Timer8.Tick
        ' Disabling on the first tick makes each enable a single delay with no other effect.
        Timer8.Enabled = False
    End Sub

    Private Sub Timer9_Tick(sender As System.Object, e As System.EventArgs) Handles Timer9.Tick
        ' Same single-tick pattern as Timer8.
        Timer9.Enabled = False
    End Sub

End Class
