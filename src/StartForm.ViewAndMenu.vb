' Switches the player form between three layouts: the normal 601 x 487 window, a maximized
' borderless full-screen view, and a compact borderless tool-window view. The same form also
' handles the menu labels, colour cycling, the help and history launches, the picture splitter
' buttons, and the NSV and audio buttons. The view state lives in the shared flags MiniStyle and
' Fullsreen. Label6 sets MiniStyle; FullScreen checks it first and leaves the compact view, and
' otherwise toggles full screen, unconditionally in bank 2 but only while the VLC plugin's
' input.state is 3 in other banks. NormalScreen is the common reset used by FullScreen and the
' Label8 entry. PlayControl polls every 10 seconds, restarting the playlist when the plugin stays
' in state 6 or 7 and resuming play when the connectivity check succeeds again.
Imports AxAXVLC
Imports System.Drawing
Imports AxSKYPE4COMLib


Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Documents folder; every ATV-config path below (help PDF, image viewer, history folders,
    ''' USB_Config.ini) is built by appending a backslash path to it.
    ''' </summary>
    Dim pfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    ''' <summary>
    ''' Ram_width, Ram_Height and Ram_Left are set by FullScreen from the maximized form when it
    ''' enters full screen outside bank 2, and Ram_Top is set to 0 at the same point.
    ''' </summary>
    Dim Ram_width As Integer
    Dim Ram_Height As Integer
    Dim Ram_Top As Integer
    Dim Ram_Left As Integer
    ''' <summary>
    ''' Read by FullScreen as the bounds to restore when NewRam_Min is set and the title is empty.
    ''' </summary>
    Dim RamMin_width As Integer
    Dim RamMin_Height As Integer
    Dim RamMin_Top As Integer
    Dim RamMin_Left As Integer
    ''' <summary>
    ''' Cleared by FullScreen once the RamMin bounds have been applied, so they are applied once
    ''' each time it is set.
    ''' </summary>
    Dim NewRam_Min As Boolean
    ''' <summary>
    ''' True while the maximized layout is active; FullScreen checks it to avoid resizing
    ''' PictureBox11 again, and NormalScreen clears it.
    ''' </summary>
    Public Fullsreen As Boolean
    ''' <summary>
    ''' True while the compact view from Label6 is active; FullScreen then restores the normal
    ''' layout instead of going full screen.
    ''' </summary>
    Dim MiniStyle As Boolean

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PlayControl As System.Windows.Forms.Timer
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Timer8 As System.Windows.Forms.Timer


    ''' <summary>
    ''' One call moves one step. From compact view it goes to normal. In bank 2 it switches between
    ''' normal and full screen. In other banks it does the same, but only while the plugin's
    ''' input.state is 3.
    ''' </summary>
    Public Sub FullScreen()


        If MiniStyle = True Then
            ' This takes effect only when this branch runs; from here on, errors in the rest of
            ' the method are skipped.
            On Error Resume Next
            Me.Text = " ATV Player Version " & Version & "  by VALSAVIO / MELLERO "


            GroupBox2.Visible = True
            If Button13.Text = "Bank 2" Then
                GroupBox4.Visible = True
            End If
            Label12.Visible = True


            MiniStyle = False
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.ControlBox = True
            Me.ShowIcon = True
            Me.MinimizeBox = True
            ' The cap is raised before Height and Width are set, because the compact view's 490 x
            ' 384 cap would otherwise clamp the new 601 x 487 size.
            Me.MaximumSize = New System.Drawing.Point(601, 487)
            Me.Height = 487
            Me.Width = 601
            PictureBox11.Width = 490
            PictureBox11.Left = 2
            AxVLCPlugin21.Left = 0
            AxVLCPlugin21.Top = -2
            AxVLCPlugin21.Height = 396
            AxVLCPlugin21.Width = 488
            MiniStyle = False
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.MaximumSize = New System.Drawing.Point(601, 486)
            Me.Height = 487
            Me.Width = 601
            AxVLCPlugin21.Left = 0
            AxVLCPlugin21.Top = -2
            AxVLCPlugin21.Height = 396
            AxVLCPlugin21.Width = 488
            PictureBox11.Height = 396
            PictureBox11.Width = 490
            ' Form4.PictureBox2 supplies the image for these three boxes in the normal layout, and
            ' Form4.PictureBox3 supplies it in full screen.
            PictureBox11.Image = Form4.PictureBox2.Image
            PictureBox12.Image = Form4.PictureBox2.Image
            PictureBox16.Image = Form4.PictureBox2.Image

            ' Leaving here keeps the bank and full-screen logic from running on the same call, so
            ' leaving compact view never also maximizes.
            Exit Sub
        End If
        ' In bank 2 the plugin state is not checked: a Normal window goes full screen, and any
        ' other window state goes back through NormalScreen.
        If Button13.Text = "Bank 2" Then
            If Me.WindowState = FormWindowState.Normal Then

                GroupBox2.Left = -310
                GroupBox4.Visible = False
                Label12.Visible = False
                ' A MaximumSize of 0 x 0 means no limit in Windows Forms, so the maximized window
                ' can fill the screen; under the 601 x 487 cap it could not.
                Me.MaximumSize = New System.Drawing.Point(0, 0)
                Me.WindowState = FormWindowState.Maximized
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

                Me.Fullsreen = True
            Else

                NormalScreen()

            End If
        Else
            ' In any plugin state other than 3, this path changes nothing, and the call only
            ' resets the title.
            If AxVLCPlugin21.input.state = 3 Then
                If Me.WindowState = FormWindowState.Normal Then
                    GroupBox2.Left = -310
                    GroupBox3.Visible = False
                    GroupBox4.Visible = False
                    Me.MaximumSize = New System.Drawing.Point(0, 0)
                    Me.WindowState = FormWindowState.Maximized
                    ' PictureBox11 is stretched to the maximized form, less 40 pixels in height,
                    ' only when not already full screen; for example, a 1936 x 1056 form gives
                    ' 1936 x 1016.
                    If Not Fullsreen Then
                        PictureBox11.Height = Me.Height - 40
                    End If
                    If Not Fullsreen Then
                        PictureBox11.Width = Me.Width
                    End If
                    Ram_width = Me.Width
                    Ram_Height = Me.Height
                    Ram_Top = 0
                    Ram_Left = Me.Left
                    ' GroupBox2 was moved to -310 above; this later value of -100 is the one that
                    ' stays.
                    GroupBox2.Left = -100
                    GroupBox3.Left = -600
                    GroupBox4.Left = -600
                    PictureBox11.Image = Form4.PictureBox3.Image
                    PictureBox12.Image = Form4.PictureBox3.Image
                    PictureBox16.Image = Form4.PictureBox3.Image


                    Me.Fullsreen = True
                Else
                    ' Any window state other than Normal is treated as full screen, so this branch
                    ' restores the normal layout and drops TopMost.
                    Me.Fullsreen = False
                    PictureBox11.Image = Form4.PictureBox2.Image
                    PictureBox12.Image = Form4.PictureBox2.Image
                    PictureBox16.Image = Form4.PictureBox2.Image
                    Me.TopMost = False
                    GroupBox2.Visible = True
                    GroupBox2.Left = 490
                    GroupBox3.Visible = True
                    GroupBox4.Visible = True
                    Me.MaximumSize = New System.Drawing.Point(601, 487)
                    PictureBox11.Size = New System.Drawing.Point(496, 386)
                    Me.WindowState = FormWindowState.Normal
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    Transparentes_label1.Height = 376
                    GroupBox2.Left = 492
                    GroupBox3.Left = -2
                    GroupBox4.Left = -2
                    ' Fullsreen was set False at the start of this branch, so this test turns on
                    ' Button13's caption alone.
                    If Button13.Text <> "Bank 2" And Not Fullsreen Then
                        Label12.Visible = True
                        AxVLCPlugin21.Left = 0
                        AxVLCPlugin21.Top = -2
                        AxVLCPlugin21.Height = 396
                        AxVLCPlugin21.Width = 488
                    End If
                    ' The RamMin bounds are applied under a 469 x 386 cap, and the flag is cleared
                    ' so they are applied once.
                    If NewRam_Min Then
                        If Me.Text = "" Then
                            Me.MaximumSize = New System.Drawing.Point(469, 386)
                            Me.Width = RamMin_width
                            Me.Height = RamMin_Height
                            Me.Top = RamMin_Top
                            Me.Left = RamMin_Left
                            NewRam_Min = False

                        End If


                    End If

                End If


            End If
        End If
        ' Restores the title on the bank and full-screen paths; the compact branch set it and
        ' returned earlier.
        If MiniStyle = False Then
            Me.Text = " ATV Player Version " & Version & " by VALSAVIO / MELLERO "
        End If

    End Sub

    ''' <summary>
    ''' Back from full screen or the compact view to the normal 601 x 487 layout.
    ''' </summary>
    Private Sub NormalScreen()
        ' Both view flags are cleared, so the next FullScreen call starts from the normal layout.
        Me.Fullsreen = False
        MiniStyle = False
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.ShowIcon = True
        Me.MinimizeBox = True
        ' As in FullScreen, the cap is raised before the size so that a smaller compact cap cannot
        ' clamp it.
        Me.MaximumSize = New System.Drawing.Point(601, 487)
        Me.Height = 487
        Me.Width = 601
        Me.Text = " ATV Player Version " & Version & " by VALSAVIO / MELLERO "
        GroupBox2.Visible = True
        GroupBox2.Left = 492
        GroupBox3.Left = -2
        GroupBox4.Left = -2
        ' Exactly one of GroupBox3 and GroupBox4 is shown: GroupBox4 in bank 2, and GroupBox3
        ' otherwise.
        GroupBox3.Visible = Button13.Text <> "Bank 2"
        GroupBox4.Visible = Button13.Text = "Bank 2"
        Label12.Visible = True
        PictureBox11.Size = New System.Drawing.Point(490, 396)
        PictureBox11.Image = Form4.PictureBox2.Image
        PictureBox12.Image = Form4.PictureBox2.Image
        PictureBox16.Image = Form4.PictureBox2.Image
        ' These plugin bounds match those set by FullScreen's compact-view branch.
        AxVLCPlugin21.Left = 0
        AxVLCPlugin21.Top = -2
        AxVLCPlugin21.Height = 396
        AxVLCPlugin21.Width = 488
    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        ' Shows Form2 near the top of the screen, with Button3 highlighted in LimeGreen and
        ' Buttons 4 to 6 reset to white.
        Form2.Enabled = True
        Form2.Visible = True
        GroupBox1.Visible = False
        Form2.Top = 10
        Form2.Button4.BackColor = Color.White
        Form2.Button5.BackColor = Color.White
        Form2.Button6.BackColor = Color.White
        Form2.Button3.BackColor = Color.LimeGreen


    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

        GroupBox1.Visible = False
        ' Process.Start hands the PDF to the shell's default viewer; no error handling is set
        ' here, so a missing file raises an exception out of the handler.
        Process.Start(pfad & "\ATV-config\ATV-QF-Monitor.pdf")
    End Sub

    Private Sub Label9_Click(sender As System.Object, e As System.EventArgs) Handles Label9.Click
        On Error Resume Next
        GroupBox1.Visible = False
        ' The history folder, quoted as its path may hold spaces, and the /thumbs switch are passed
        ' as one argument string to the viewer in ATV-config.
        Process.Start(pfad & "\ATV-config\i_view32.exe", Chr(34) & pfad & "\ATV-config\Historie1" & Chr(34) & " /thumbs")
    End Sub

    Private Sub Label10_Click(sender As System.Object, e As System.EventArgs) Handles Label10.Click
        On Error Resume Next
        GroupBox1.Visible = False
        ' Same launch as Label9, for the Historie2 folder.
        Process.Start(pfad & "\ATV-config\i_view32.exe", Chr(34) & pfad & "\ATV-config\Historie2" & Chr(34) & " /thumbs")
    End Sub

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        GroupBox1.Visible = False
        ' Form3 holds the four buttons that USB_Bank captions.
        Form3.Enabled = True
        Form3.Visible = True

    End Sub

    Private Sub Button38_Click(sender As System.Object, e As System.EventArgs) Handles Button38.Click
        ' Same launch as Label9 but with no error suppression, so a failed start raises an
        ' exception.
        Process.Start(pfad & "\ATV-config\i_view32.exe", Chr(34) & pfad & "\ATV-config\Historie1" & Chr(34) & " /thumbs")
    End Sub

    Private Sub Button37_Click(sender As System.Object, e As System.EventArgs) Handles Button37.Click
        ' Historie2 counterpart of Button38.
        Process.Start(pfad & "\ATV-config\i_view32.exe", Chr(34) & pfad & "\ATV-config\Historie2" & Chr(34) & " /thumbs")
    End Sub


    ''' <summary>
    ''' Captions of Form3's Button1-Button4 from USB_Config.ini.
    ''' </summary>
    Friend Sub USB_Bank()
        ' The first four entries of the file map in order to Button1 to Button4 and extra entries
        ' are ignored. Fewer than four raises IndexOutOfRangeException, and a missing file raises
        ' FileNotFoundException.
        Dim USB As String() = IO.File.ReadAllLines(pfad & "\ATV-config\USB_Config.ini")
        Form3.Button1.Text = USB(0)
        Form3.Button2.Text = USB(1)
        Form3.Button3.Text = USB(2)
        Form3.Button4.Text = USB(3)
    End Sub

    ''' <summary>
    ''' Hides the four small pictures and marks the normal view, before one picture is shown full size.
    ''' </summary>
    Private Sub Splitter_End()
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        PictureBox8.Visible = False
        Splitter_Clear()
    End Sub

    Private Sub Button32_Click(sender As System.Object, e As System.EventArgs) Handles Button32.Click
        ' The splitter buttons act only when ButtonRam is DB0QF; for any other value the click
        ' does nothing. Buttons 32 to 35 each put one of PictureBox5 to PictureBox8 into
        ' PictureBox1.
        If ButtonRam = "DB0QF" Then
            Splitter_End()
            PictureBox1.Image = PictureBox5.Image
            PictureBox1.Visible = True
        End If
    End Sub

    Private Sub Button33_Click(sender As System.Object, e As System.EventArgs) Handles Button33.Click
        If ButtonRam = "DB0QF" Then
            Splitter_End()
            PictureBox1.Image = PictureBox6.Image
            PictureBox1.Visible = True
        End If
    End Sub

    Private Sub Button34_Click(sender As System.Object, e As System.EventArgs) Handles Button34.Click
        If ButtonRam = "DB0QF" Then
            Splitter_End()
            PictureBox1.Image = PictureBox7.Image
            PictureBox1.Visible = True
        End If
    End Sub

    Private Sub Button35_Click(sender As System.Object, e As System.EventArgs) Handles Button35.Click
        If ButtonRam = "DB0QF" Then
            Splitter_End()
            PictureBox1.Image = PictureBox8.Image
            PictureBox1.Visible = True
        End If
    End Sub

    Private Sub Button36_Click(sender As System.Object, e As System.EventArgs) Handles Button36.Click
        ' Reverses Buttons 32 to 35: PictureBox1 is hidden and the four small pictures return,
        ' without calling Splitter_Clear.
        If ButtonRam = "DB0QF" Then
            PictureBox1.Visible = False
            PictureBox5.Visible = True
            PictureBox6.Visible = True
            PictureBox7.Visible = True
            PictureBox8.Visible = True
        End If
    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click
        ' NormalScreen has no handler of its own, so an error inside it ends it early and resumes
        ' here after the call, leaving the layout partly restored.
        On Error Resume Next

        NormalScreen()

    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click
        GroupBox1.Visible = False
        ' Setting MiniStyle makes the next FullScreen call restore the normal layout instead of
        ' maximizing.
        MiniStyle = True
        ' The 490 x 384 cap is set before the form shrinks to 330 x 300; any later restore must
        ' raise the cap before growing the form.
        Me.MaximumSize = New System.Drawing.Point(490, 384)
        Me.Width = 330
        Me.Height = 300
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        ' The empty title is what FullScreen's NewRam_Min restore checks for; it stays empty until
        ' FullScreen or NormalScreen sets it again.
        Me.Text = ""
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.Text = ""
        MiniStyle = True
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        ' Each click moves one step through Silver, CadetBlue, BlueViolet, Blue, DodgerBlue and
        ' back to Silver, keyed on GroupBox4's colour. The Exit Sub after each step stops the next
        ' test from matching the colour just set, and any other colour leaves everything
        ' unchanged.
        If GroupBox4.BackColor = Color.Silver Then
            GroupBox2.BackColor = Color.CadetBlue
            GroupBox3.BackColor = Color.CadetBlue
            GroupBox4.BackColor = Color.CadetBlue
            Form4.BackColor = Color.CadetBlue
            Me.BackColor = Color.CadetBlue
            Label1.BackColor = Color.CadetBlue
            Label1.ForeColor = Color.White
            ' Label11 turns white only when leaving Silver and turns black again only on the
            ' return to Silver; the steps in between leave it white.
            Label11.ForeColor = Color.White
            Exit Sub
        End If
        If GroupBox4.BackColor = Color.CadetBlue Then
            GroupBox2.BackColor = Color.BlueViolet
            GroupBox3.BackColor = Color.BlueViolet
            GroupBox4.BackColor = Color.BlueViolet
            Form4.BackColor = Color.BlueViolet
            Me.BackColor = Color.BlueViolet
            Label1.BackColor = Color.BlueViolet
            Label1.ForeColor = Color.White

            Exit Sub
        End If
        If GroupBox4.BackColor = Color.BlueViolet Then
            GroupBox2.BackColor = Color.Blue
            GroupBox3.BackColor = Color.Blue
            GroupBox4.BackColor = Color.Blue
            Form4.BackColor = Color.Blue
            Me.BackColor = Color.Blue
            Label1.BackColor = Color.Blue
            Label1.ForeColor = Color.White
            Exit Sub
        End If
        If GroupBox4.BackColor = Color.Blue Then
            GroupBox2.BackColor = Color.DodgerBlue
            GroupBox3.BackColor = Color.DodgerBlue
            GroupBox4.BackColor = Color.DodgerBlue
            Form4.BackColor = Color.DodgerBlue
            Me.BackColor = Color.DodgerBlue
            Label1.BackColor = Color.DodgerBlue
            Label1.ForeColor = Color.White
            Exit Sub
        End If
        If GroupBox4.BackColor = Color.DodgerBlue Then
            GroupBox2.BackColor = Color.Silver
            GroupBox3.BackColor = Color.Silver
            GroupBox4.BackColor = Color.Silver
            Form4.BackColor = Color.Silver
            Me.BackColor = Color.Silver
            Label1.BackColor = Color.Silver
            Label1.ForeColor = Color.Black
            Label11.ForeColor = Color.Black
            Exit Sub
        End If


    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        ' Cycles the form colour through Silver, CadetBlue, Cyan, Lime, Blue and back to Silver.
        ' Label1 also sets Me.BackColor, so after Label1 sets BlueViolet or DodgerBlue no test
        ' matches and this click does nothing.
        If Me.BackColor = Color.Silver Then
            Me.BackColor = Color.CadetBlue
            Label14.BackColor = Color.CadetBlue
            Exit Sub
        End If
        If Me.BackColor = Color.CadetBlue Then
            Me.BackColor = Color.Cyan
            Label14.BackColor = Color.Cyan

            Exit Sub
        End If
        If Me.BackColor = Color.Cyan Then
            Me.BackColor = Color.Lime
            Label14.BackColor = Color.Lime
            Exit Sub
        End If
        If Me.BackColor = Color.Lime Then
            Me.BackColor = Color.Blue
            Label14.BackColor = Color.Blue
            Exit Sub
        End If
        If Me.BackColor = Color.Blue Then
            Me.BackColor = Color.Silver
            Label14.BackColor = Color.Silver
            Exit Sub
        End If

    End Sub


    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click

        ' Only the EIN caption toggles to AUS; any other caption becomes EIN.
        If Label16.Text = "SSTV  INFO  EIN" Then
            Label16.Text = "SSTV  INFO  AUS"
        Else

            Label16.Text = "SSTV  INFO  EIN"

        End If

        GroupBox1.Visible = False


    End Sub

    Private Sub PlayControl_Tick(sender As System.Object, e As System.EventArgs) Handles PlayControl.Tick

        ' The interval is reset on every tick, so the first tick comes at the timer's starting
        ' interval and later ones every 10 seconds.
        PlayControl.Interval = 10000
        ping_internet()

        ' Stream_Check records that the plugin reached state 3 since the last stall test.
        If AxVLCPlugin21.input.state = 3 Then
            Stream_Check = True
        End If

        ' In state 6 or 7, the first tick after state 3 only clears the flag, and the restart
        ' follows one tick later if the state persists. For example, tick A in state 3 sets the
        ' flag, tick B in state 6 clears it, and tick C still in state 6 stops and plays again.
        If AxVLCPlugin21.input.state = 6 Or AxVLCPlugin21.input.state = 7 Then
            If Stream_Check = True Then
                Stream_Check = False
            Else
                AxVLCPlugin21.playlist.stop()
                AxVLCPlugin21.playlist.play()

            End If

        End If
        ' Check_Google is read right after ping_internet has run on this tick.
        If Check_Google = True Then
            Internet = True
            Label15.Visible = False
            ' Play is cleared on every offline tick, so play is called once on the first online
            ' tick after each outage.
            If Play = False Then
                AxVLCPlugin21.playlist.play()
                Play = True
            End If
        Else

            Internet = False
            ' When offline, Label15 is shown unless Button13 reads HAM-1 or HAM-2.
            If Button13.Text <> "HAM-1" Then
                Label15.Visible = True
            End If
            If Button13.Text = "HAM-1" Then
                Label15.Visible = False
            End If
            If Button13.Text = "HAM-2" Then
                Label15.Visible = False
            End If
            Play = False
        End If

        ' If the media description cannot be read, the exception is swallowed and TextBox5 keeps
        ' its previous text, which Label24 then copies.
        Try
            TextBox5.Text = "Name:  " & AxVLCPlugin21.mediaDescription.title & Environment.NewLine & "Titel:  " & AxVLCPlugin21.mediaDescription.nowPlaying

        Catch ex As Exception


        End Try
        Label24.Text = TextBox5.Text
    End Sub


    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        ' An error, including one raised inside Start_NSV, Stop_NSV or mikro, resumes at the next
        ' statement of this handler, so the remaining button updates still run.
        On Error Resume Next
        ' Button21's colour is its state: Yellow means stopped, so the click starts NSV, and any
        ' other colour is treated as running and stops it.
        If Button21.BackColor = Color.Yellow Then

            Beep()
            Timer8.Enabled = True

            Button21.BackColor = Color.LimeGreen

            Button21.Image = PictureBox3.Image
            Button21.Text = "STOP NSV"
            Start_NSV()
            Button14.BackColor = Color.Yellow
            Button14.Image = PictureBox13.Image
            ' While NSV runs, Button14 shows yellow and the volume is 0; stopping restores the
            ' volume from ProgressBar1 and unmutes.
            AxVLCPlugin21.Volume = 0
        Else

            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button21.Text = "START NSV"
            Stop_NSV()
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressBar1.Value
            AxVLCPlugin21.audio.mute = False


        End If

        ' This runs after both start and stop: a DarkKhaki Button23 turns red, with mikro called
        ' first when Mike_Mute is set.
        If Button23.BackColor = Color.DarkKhaki Then
            If Mike_Mute = True Then
                mikro()
            End If
            Button23.BackColor = Color.Red

        End If


    End Sub

    Private Sub Volume_Hamnet()

        ' Applies Button21's Button14 and volume scheme from Mike_Mute alone: False gives the
        ' ProgressBar1 volume unmuted, and True gives volume 0 with the yellow image.
        If Mike_Mute = False Then
            Button14.BackColor = Color.LimeGreen

            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressBar1.Value
            AxVLCPlugin21.audio.mute = False
        Else
            Button14.BackColor = Color.Yellow
            Button14.Image = PictureBox13.Image
            AxVLCPlugin21.Volume = 0
        End If

    End Sub

    ''' <summary>
    ''' Win32 ShowWindow from user32, which takes a window handle and a show command; Timer1_Tick
    ''' uses it on the NSVenc window.
    ''' </summary>
    Private Declare Function ShowWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next

        Dim hd As IntPtr
        ' If no NSVenc process runs, box(0) fails and the error is skipped, so hd stays zero and
        ' ShowWindow gets a zero handle.
        Dim box As Process() = Process.GetProcessesByName("NSVenc")


        hd = box(0).MainWindowHandle

        ShowWindow(hd, 6)
        ' The timer stops after its first tick whether or not the window was found, so each start
        ' gives one attempt.
        Timer1.Stop()
    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        ' rasphone.exe starts only when Button22 is Red or LimeGreen; the two colours exclude each
        ' other, so at most one instance starts per click.
        If Button22.BackColor = Color.Red Then System.Diagnostics.Process.Start("rasphone.exe")
        If Button22.BackColor = Color.LimeGreen Then System.Diagnostics.Process.Start("rasphone.exe")
    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        ' TopMost and the caption toggle together here; FullScreen's restore branch also sets
        ' TopMost to False.
        If Me.TopMost = False Then
            Me.TopMost = True
            Label13.Text = "OnTop EIN "
        Else
            Me.TopMost = False
            Label13.Text = "OnTop AUS"

        End If
    End Sub
End Class
