' Drives the player form's channel banks: Button13 steps through Bank 1 to Bank 7 and two HAM
' banks, Bank fills the twelve channel captions from the lines array, and Channel_Click plays the
' address stored next to a caption in lines or lines9. ChannelRam and BankRam remember the last
' played channel, so a later bank switch can put its marker back. The SkypeButton timer tick polls
' connectivity, fetches relay pictures and reads four Skype users' online status. That status
' colors Button17, Button18, Button39 and Button40, and the stream is muted while any of them is
' red. Button14 toggles mute, and Timer2 with Button15 and Button16 ramps the volume in steps of
' 2.
Imports System.Threading.Thread
Imports System.Diagnostics.Process
Imports System.Threading
Imports SKYPE4COMLib

Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows message number that SendMessageW posts to this form's own handle when the microphone
    ''' is muted on a forced exit.
    ''' </summary>
    Const WM_APPCOMMAND As Integer = &H319

    ''' <summary>
    ''' Skype user names read by the tick handler at indexes 1, 4, 7 and 10, one for each splitter
    ''' button.
    ''' </summary>
    Dim lines11 As String()

    ''' <summary>
    ''' Incremented by each ConnectStream tick and reset to 0 when Bank 2 is entered.
    ''' </summary>
    Dim Connect As Integer
    ''' <summary>
    ''' Gate for fetching the relay pictures in the tick handler; they are only loaded while it is
    ''' True and Bank 2 is shown.
    ''' </summary>
    Dim EVLEREL As Boolean
    ''' <summary>
    ''' When True, the two Internet checks at the top of Button13_Click never stop a bank switch.
    ''' </summary>
    Dim internetsperre As Boolean
    ''' <summary>
    ''' Set True by the tick handler once the player's input state reads 3; this file never resets
    ''' it.
    ''' </summary>
    Dim Stream_Check As Boolean

    ''' <summary>
    ''' Call object whose StartVideoSend the tick handler invokes while Skype reports active calls.
    ''' </summary>
    Dim anruf As SKYPE4COMLib.Call

    ''' <summary>
    ''' Last online status read for the users at lines11(1), (4), (7) and (10); a value of 1 paints
    ''' a button green, and 0 mutes the stream under a red button.
    ''' </summary>
    Dim SkypeCh1 As Integer
    Dim SkypeCh2 As Integer
    Dim SkypeCh3 As Integer
    Dim SkypeCh4 As Integer

    ''' <summary>
    ''' Reset to 0 whenever the tick handler consumes the wait flag.
    ''' </summary>
    Dim Disconnect As Integer
    Dim StartVideoSend As Boolean

    ''' <summary>
    ''' Caption of the last clicked channel; in Bank 2 it selects which extra relay pictures are
    ''' fetched.
    ''' </summary>
    Dim ButtonRam As String
    ''' <summary>
    ''' Channel number 1-12 of the last played channel, taken from its position in Kanaele.
    ''' </summary>
    Dim ChannelRam As Integer
    ''' <summary>
    ''' Bank of the last played channel: 1-7 for the numbered banks, 8 for HAM-1 and 9 for HAM-2.
    ''' </summary>
    Dim BankRam As Integer
    Dim wait As Boolean
    ''' <summary>
    ''' "dw" while the button is held and "up" after release; Timer2 only steps the volume on "dw".
    ''' </summary>
    Dim Button15_Mouse As String
    Dim Button16_Mouse As String
    ''' <summary>
    ''' True once the forced-exit path has muted the microphone, so the mute message is sent at most
    ''' once.
    ''' </summary>
    Dim Mike_Mute As Boolean
    ''' <summary>
    ''' Counts down by one per tick and stops at 0.
    ''' </summary>
    Dim Ok_Delay As Integer

    Friend WithEvents Transparentes_label1 As ATV_Player3.transparentes_label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Transparentes_label2 As ATV_Player3.transparentes_label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents ConnectStream As System.Windows.Forms.Timer
    Friend WithEvents StreamControl As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Button23 As System.Windows.Forms.Button

    '-----------------------------------------------------------------------------------------------------------------------------Bankswitch

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Button_Clear()
        Button13.Image = PictureBox13.Image
        ' The Internet gate runs after the markers are cleared. With internetsperre False, no
        ' Internet and Button20 enabled, the click ends here and the bank text stays unchanged.
        If Not Internet And Not internetsperre And Button20.Enabled = True Then
            Exit Sub
        End If

        ' HAM-2 wraps round to Bank 1. It shows the four splitter buttons and hides the HAM
        ' controls, Button21 to Button23.
        If Button13.Text = "HAM-2" Then
            ' LimeGreen on Button21 is treated as the sending state; switching banks then stops
            ' NSV, mutes the microphone once and ends the program.
            If Button21.BackColor = Color.LimeGreen Then
                MessageBox.Show("Unzulässige Bedienung. Beim Senden darf nicht die Bank umgeschaltet werden. Das Programm wird beendet!", "Wichtiger Hinweis!")
                Stop_NSV()
                If Mike_Mute = False Then
                    Mike_Mute = True
                    Mikro_Farbe()
                    ' The command value is passed as the lParam, in its high word, which is where
                    ' WM_APPCOMMAND carries it.
                    SendMessageW(Handle, WM_APPCOMMAND, Handle, CType(&H180000, IntPtr))
                End If
                ' Application.Exit returns to its caller, so the rest of this branch still runs
                ' and switches to Bank 1 before the form closes.
                Application.Exit()
            End If


            Button13.Text = "Bank 1"

            Button17.Visible = True
            Button18.Visible = True
            Button39.Visible = True
            Button40.Visible = True
            Button21.Visible = False
            Button22.Visible = False
            Button23.Visible = False
            ' The spacing lines the headings up over the columns of controls; the HAM banks swap
            ' in a different heading.
            Label1.Text = "               Splitter                         Volume                Mute                    Call via Skype               "

            ' For Bank 1, Bank puts lines(0), lines(2) and so on up to lines(22) on Button1 to
            ' Button12.
            Bank()
            Exit Sub
        End If

        ' This second gate stops every switch from here on whenever Internet is True and
        ' internetsperre is False. Only the HAM-2 step above runs before it.
        If Internet And Not internetsperre Then
            Exit Sub

        End If

        If Button13.Text = "Bank 1" Then
            Button13.Text = "Bank 2"
            GroupBox4.Visible = True
            GroupBox3.Visible = False
            Label2.Visible = False
            ' ConnectStream fires once and then disables itself, so resetting Connect and the
            ' interval prepares the next single retry.
            ConnectStream.Interval = 300
            Connect = 0
            StreamControl.Enabled = False
            Label1.Visible = False
            Label12.Visible = False
            ' Bank 2 shows relay pictures instead of a stream, so the player is stopped and hidden
            ' and the stream watchdog is disabled.
            AxVLCPlugin21.playlist.stop()

            AxVLCPlugin21.Visible = False
            Bank()
            ' The markers are cleared again and Button1 is preselected, so ButtonRam holds Bank
            ' 2's first caption for the picture fetch in the tick handler.
            Button_Clear()
            Button1.Image = PictureBox3.Image
            ButtonRam = Button1.Text

            PictureBox5.Visible = True
            PictureBox6.Visible = True
            PictureBox7.Visible = True
            PictureBox8.Visible = True

            ' This second call writes the same Bank 2 captions again.
            Bank()
            Button13.Image = PictureBox13.Image
            Exit Sub
        End If
        If Button13.Text = "Bank 2" Then
            Button13.Text = "Bank 3"
            PictureBox11.Visible = True
            GroupBox4.Visible = False
            GroupBox3.Visible = True
            ' PictureBox1 is shown here and hidden again a few lines later in the same handler.
            PictureBox1.Visible = True
            AxVLCPlugin21.Visible = True
            AxVLCPlugin21.playlist.play()

            Label1.Visible = True
            Label12.Visible = True
            StreamControl.Enabled = True
            PictureBox1.Visible = False
            ' The click started with Button_Clear, so the marker only comes back when the last
            ' played channel belongs to the bank just entered. For example, BankRam 3 with
            ' ChannelRam 5 marks Button5.
            If BankRam = 3 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If
            Bank()
            Button13.Image = PictureBox13.Image
            Exit Sub

        End If

        If Button13.Text = "Bank 3" Then
            Button13.Text = "Bank 4"
            If BankRam = 4 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If


            Bank()
            Button13.Image = PictureBox13.Image
            Exit Sub

        End If
        If Button13.Text = "Bank 4" Then
            Button13.Text = "Bank 5"
            If BankRam = 5 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If


            Bank()
            Button13.Image = PictureBox13.Image
            Exit Sub
        End If
        If Button13.Text = "Bank 5" Then
            Button13.Text = "Bank 6"
            If BankRam = 6 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If
            Bank()
            Button13.Image = PictureBox13.Image
            Exit Sub
        End If
        If Button13.Text = "Bank 6" Then
            Button13.Text = "Bank 7"
            If BankRam = 7 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If
            Bank()
            Button13.Image = PictureBox13.Image

            Exit Sub
        End If
        If Button13.Text = "Bank 7" Then
            ' Entering HAM-1 switches the controls to the HAM set and takes the captions from
            ' lines9 at every third index, starting at 0.
            Button13.Text = "HAM-1"

            Button_Clear()

            Button23.Visible = True
            Button17.Visible = False
            Button18.Visible = False
            Button39.Visible = False
            Button40.Visible = False
            Button21.Visible = True
            Button22.Visible = True
            Label1.Text = "               Splitter                         Volume                Mute      Micro   HAM NET     STATUS               "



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
            ' Bank leaves HAM captions alone because the text no longer starts with "Bank ".
            Bank()
            Button13.Image = PictureBox13.Image


            ' The playlist is emptied, so nothing plays until a HAM channel is clicked.
            AxVLCPlugin21.playlist.stop()
            AxVLCPlugin21.playlist.items.clear()
            Exit Sub
        End If
        If Button13.Text = "HAM-1" Then
            Button13.Text = "HAM-2"
            ' Unlike the HAM-2 branch, the text is already changed before the sending check here.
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


            ' From here on, a failing statement is skipped and the next one runs. For example, if
            ' lines9 is shorter than 70 entries, the captions that would read past its end stay as
            ' they were.
            On Error Resume Next
            Stop_NSV()

            ' Resets the NSV button to its idle yellow "START NSV" look. Button14 is set to
            ' LimeGreen and the volume restored, which is its unmuted state.
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image
            Button21.Text = "START NSV"
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressValue
            Button21.BackColor = Color.Yellow
            Button21.Image = PictureBox13.Image

            Button17.Visible = False
            Button18.Visible = False
            Button39.Visible = False
            Button40.Visible = False
            Button21.Visible = True
            Button22.Visible = True
            Button23.Visible = True
            ' HAM-2 captions start at lines9(36), again every third entry. Button4, for example,
            ' gets lines9(45), and Channel_Click then plays lines9(46).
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
            If BankRam = 1 Then
                If ChannelRam = 1 Then Button1.Image = PictureBox3.Image
                If ChannelRam = 2 Then Button2.Image = PictureBox3.Image
                If ChannelRam = 3 Then Button3.Image = PictureBox3.Image
                If ChannelRam = 4 Then Button4.Image = PictureBox3.Image
                If ChannelRam = 5 Then Button5.Image = PictureBox3.Image
                If ChannelRam = 6 Then Button6.Image = PictureBox3.Image
                If ChannelRam = 7 Then Button7.Image = PictureBox3.Image
                If ChannelRam = 8 Then Button8.Image = PictureBox3.Image
                If ChannelRam = 9 Then Button9.Image = PictureBox3.Image
                If ChannelRam = 10 Then Button10.Image = PictureBox3.Image
                If ChannelRam = 11 Then Button11.Image = PictureBox3.Image
                If ChannelRam = 12 Then Button12.Image = PictureBox3.Image
            End If
            ' Bank returns at once for a HAM text, and the captions are written again after it.
            Bank()

            Button13.Image = PictureBox13.Image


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

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Captions of Button1-Button12 from Config.ini for the bank that Button13 names. In the HAM
    ''' banks the callers set the captions from lines9.
    ''' </summary>
    Friend Sub Bank()
        ' HAM-1 and HAM-2 fail this prefix test, so only the numbered banks are filled here.
        If Microsoft.VisualBasic.Left(Button13.Text, 5) <> "Bank " Then Exit Sub
        ' Each bank uses 24 entries, a caption and an address for each channel. For example, "Bank
        ' 3" gives First = 48, so Button1 gets lines(48) and Button12 gets lines(70).
        Dim First As Integer = (CInt(Mid(Button13.Text, 6)) - 1) * 24
        For Nr As Integer = 0 To 11
            ' Captions sit at the even offsets; the odd entry after each one is the address
            ' Channel_Click plays.
            Kanaele(Nr).Text = lines(First + Nr * 2)
        Next
    End Sub

    ''' <summary>
    ''' The channel buttons Button1-Button12.
    ''' </summary>
    Private Function Kanaele() As Button()
        ' A new array is built on each call. Its order defines the channel number, which is the
        ' index plus 1.
        Return {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12}
    End Function

    ''' <summary>
    ''' Removes the selection marker from Button1-Button13 and the LimeGreen from Button1-Button12.
    ''' </summary>
    Private Sub Button_Clear()
        For Each Kanal As Button In Kanaele()
            Kanal.Image = Nothing
            ' Both calls are needed to drop the LimeGreen that Channel_Click sets and return to
            ' the themed default.
            Kanal.ResetBackColor()
            Kanal.UseVisualStyleBackColor = True
        Next
        Button13.Image = Nothing
    End Sub

    '=================================================================================================================Channel Buttons

    ''' <summary>
    ''' Marks the clicked channel and plays its stream address: Config.ini in Banks 1 and 3-7, lines9
    ''' in the HAM banks (BankRam 8 and 9). In Bank 2 the click only selects the relay station.
    ''' </summary>
    Private Sub Channel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click
        Dim Adresse As String
        Button_Clear()
        ' sender is an Object, so these property writes are late bound onto the clicked button.
        sender.BackColor = Color.LimeGreen
        sender.Image = PictureBox3.Image
        ' ButtonRam is set before the Bank 2 exit because the relay picture choice depends on it.
        ButtonRam = sender.Text
        ' In Bank 2 the click returns before ChannelRam and BankRam change. They keep pointing at
        ' the last played channel, whose marker is restored later.
        If Button13.Text = "Bank 2" Then Exit Sub
        ' Clicking Button7 finds index 6, so ChannelRam is 7.
        ChannelRam = Array.IndexOf(Kanaele(), sender) + 1
        If Button13.Text = "HAM-1" Or Button13.Text = "HAM-2" Then
            BankRam = If(Button13.Text = "HAM-1", 8, 9)
            ' HAM banks use 36 entries of three each, with the address one after the caption.
            ' HAM-2 channel 4 gives 36 + 9 + 1 = 46.
            Adresse = lines9((BankRam - 8) * 36 + (ChannelRam - 1) * 3 + 1)
        Else
            BankRam = CInt(Mid(Button13.Text, 6))
            ' Bank 3 channel 5 gives 48 + 8 + 1 = 57, the entry after its caption at lines(56).
            Adresse = lines((BankRam - 1) * 24 + (ChannelRam - 1) * 2 + 1)
        End If
        ' Clearing first leaves the new address as the only playlist item.
        AxVLCPlugin21.playlist.items.clear()
        AxVLCPlugin21.playlist.add(Adresse)
        AxVLCPlugin21.playlist.play()
    End Sub

    ''' <summary>
    ''' Steps the stream volume while Button15 (up) or Button16 (down) is held.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The value is clamped to the bar's range. At 99 with a maximum of 100, one tick gives 100
        ' instead of 101. If both buttons are held, the two steps cancel out.
        If Button15_Mouse = "dw" Then ProgressValue = Math.Min(ProgressValue + 2, ProgressBar1.Maximum)
        If Button16_Mouse = "dw" Then ProgressValue = Math.Max(ProgressValue - 2, ProgressBar1.Minimum)
        ' The player and the bar are only written while a button is held, so other volume changes
        ' are not overwritten on idle ticks.
        If Button15_Mouse = "dw" Or Button16_Mouse = "dw" Then
            AxVLCPlugin21.audio.Volume = ProgressValue
            ProgressBar1.Value = ProgressValue
        End If
    End Sub
    Private Sub Button15_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.MouseUp
        Button15_Mouse = "up"
    End Sub

    Private Sub Button15_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.MouseDown
        Button15_Mouse = "dw"
    End Sub
    Private Sub Button16_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseUp
        Button16_Mouse = "up"
    End Sub
    Private Sub Button16_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.MouseDown
        Button16_Mouse = "dw"
    End Sub

    '----------------------------------------------------------------------------------------------------------------------Allgemeines

    '----------------------------------------------------------------------------------------------------------------Reingezoomt bei Doppelklick

    Private Sub Transparentes_label1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Transparentes_label1.DoubleClick
        FullScreen()

    End Sub

    ''' <summary>
    ''' Runs a fixed sequence on each tick: clock and stream state, splitter muting, Internet check,
    ''' relay pictures, then Skype polling. The Skype part is skipped when Skype_Exsist is False.
    ''' </summary>
    Private Sub SkypeButton_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkypeButton.Tick
        Label11.Text = TimeOfDay
        If AxVLCPlugin21.input.state() = 3 Then
            Stream_Check = True

        End If
        Transparentes_label1.Visible = True
        Transparentes_label2.Left = 0

        ' A red splitter button keeps the stream silent on every tick and shows TrackBar1.
        If Button17.BackColor = Color.Red Or Button18.BackColor = Color.Red Or Button39.BackColor = Color.Red Or Button40.BackColor = Color.Red Then
            TrackBar1.Visible = True
            AxVLCPlugin21.audio.Volume = 0
        Else
            TrackBar1.Visible = False
            If AxSkype1.Client.IsRunning = True Then
                ' While Skype runs and no splitter is red, TrackBar1 is held at a minimum of 10,
                ' and setting it again zeroes SysVolume and starts Timer4.
                If TrackBar1.Value < 10 Then
                    TrackBar1.Value = 10
                    SysVolume = 0
                    Timer4.Enabled = True
                End If
            End If
        End If

        Ok_Delay = Ok_Delay - 1
        If Ok_Delay < 0 Then Ok_Delay = 0
        ' In a time string such as 14:05:39, character 8 is the units digit of the seconds. The
        ' Internet check therefore only runs on ticks whose seconds end in 9.
        If Mid(TimeOfDay, 8, 1) = "9" Then
            If Check_Google = True Then
                Internet = True
                Label15.Visible = False
            Else
                Internet = False
                If Not Button13.Text = "HAM-1" Then
                    Label15.Visible = True
                End If
                ' The offline label is hidden in both HAM banks even when Internet is False.
                If Button13.Text = "HAM-1" Then Label15.Visible = False
                If Button13.Text = "HAM-2" Then Label15.Visible = False
            End If
        End If
        ' A pending wait is consumed here and at two later points, so it is cleared on a tick even
        ' when the Skype part exits early.
        If wait = True Then
            Label2.Visible = False
            wait = False
            Disconnect = 0
        End If
        ' Seconds equal to 31 limit the picture refresh to at most once a minute.
        If Mid(TimeOfDay, 7, 2) = "31" Then
            If EVLEREL Then
                If Button13.Text = "Bank 2" Then
                    ' DB0QF returns Nothing on failure, so a failed download clears that picture
                    ' box.
                    PictureBox5.Image = DB0QF("http://relay-pictures.example/db0qf/archiv/currentpic_1.jpg")
                    PictureBox6.Image = DB0QF("http://relay-pictures.example/db0qf/image1")
                    If ButtonRam = "DB0QF" Then
                        PictureBox7.Image = DB0QF("http://relay-pictures.example/db0qf/archiv/currentpic_2.jpg")
                        PictureBox8.Image = DB0QF("http://relay-pictures.example/db0qf/archiv/bake.jpg")
                    End If
                End If
            End If
            ' The picture checks run every minute whether or not EVLEREL is set.
            Check_Picture()
            Check_Picture2()
        End If
        If wait = True Then
            Label2.Visible = False
            wait = False
            Disconnect = 0
        End If

        ' Without Skype present, the status polling and button coloring below are skipped.
        If Skype_Exsist = False Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------------------------------------------Skype Abfrage
        Try


            ' The process list is only scanned until a process named "Skype" has been seen once.
            If Not Skype Then
                Dim thisprogram As Process
                For Each thisprogram In GetProcesses()
                    If thisprogram.ProcessName = "Skype" Then
                        Skype = True
                        AxSkype1.Cache = True
                    End If
                Next
            End If
            ' Any exception here, including from anruf, is swallowed, so the rest of the tick
            ' still runs.
            If AxSkype1.ActiveCalls.Count > 0 Then anruf.StartVideoSend()

        Catch ex As Exception

        End Try

        ' If one lookup throws, the remaining ones are skipped and keep their values from the last
        ' tick.
        Try
            SkypeCh1 = AxSkype1.User(lines11(1)).OnlineStatus
            SkypeCh2 = AxSkype1.User(lines11(4)).OnlineStatus
            SkypeCh3 = AxSkype1.User(lines11(7)).OnlineStatus
            SkypeCh4 = AxSkype1.User(lines11(10)).OnlineStatus


        Catch ex As Exception

        End Try

        ' A status of 0 for the user behind a red button silences the stream.
        If SkypeCh2 = 0 Then
            If Button17.BackColor = Color.Red Then
                AxVLCPlugin21.audio.Volume = 0
            End If
        End If

        If SkypeCh1 = 0 Then
            If Button18.BackColor = Color.Red Then
                AxVLCPlugin21.audio.Volume = 0
            End If
        End If

        If SkypeCh3 = 0 Then
            If Button39.BackColor = Color.Red Then
                AxVLCPlugin21.audio.Volume = 0
            End If
        End If

        If SkypeCh4 = 0 Then
            If Button40.BackColor = Color.Red Then
                AxVLCPlugin21.audio.Volume = 0
            End If
        End If

        ' While any splitter button is red, the tick ends here so its red color is not repainted
        ' to green or silver.
        If Button17.BackColor = Color.Red Or Button18.BackColor = Color.Red Then Exit Sub
        If Button39.BackColor = Color.Red Or Button40.BackColor = Color.Red Then Exit Sub

        ' Status 1 paints the button PaleGreen with the PictureBox3 marker; any other value paints
        ' it Silver with PictureBox10.
        If SkypeCh1 = 1 Then
            Button17.FlatStyle = FlatStyle.Standard
            Button17.BackColor = Color.PaleGreen
            Button17.Image = PictureBox3.Image
        Else
            Button17.FlatStyle = FlatStyle.System
            Button17.BackColor = Color.Silver
            Button17.Image = PictureBox10.Image
        End If
        If SkypeCh2 = 1 Then
            Button18.FlatStyle = FlatStyle.Standard
            Button18.BackColor = Color.PaleGreen
            Button18.Image = PictureBox3.Image

        Else
            Button18.FlatStyle = FlatStyle.System
            Button18.BackColor = Color.Silver
            Button18.Image = PictureBox10.Image
        End If
        If SkypeCh3 = 1 Then
            Button39.FlatStyle = FlatStyle.Standard
            Button39.BackColor = Color.PaleGreen
            Button39.Image = PictureBox3.Image
        Else
            Button39.FlatStyle = FlatStyle.System
            Button39.BackColor = Color.Silver
            Button39.Image = PictureBox10.Image
        End If
        If SkypeCh4 = 1 Then
            Button40.FlatStyle = FlatStyle.Standard
            Button40.BackColor = Color.PaleGreen
            Button40.Image = PictureBox3.Image
        Else
            Button40.FlatStyle = FlatStyle.System
            Button40.BackColor = Color.Silver
            Button40.Image = PictureBox10.Image
        End If
        '--------------------------------------------------------------------------------------------------------------SkypeAbfragesperre
        If wait = True Then
            Label2.Visible = False
            wait = False
            Disconnect = 0
        End If

    End Sub

    ''' <summary>
    ''' The picture at that address, or Nothing where it can't be fetched.
    ''' </summary>
    Private Function DB0QF(ByVal url As String) As Image
        ' Any failure, whether network, empty response or undecodable data, yields Nothing instead
        ' of an exception.
        Try
            Using Client As New Net.WebClient
                ' Image.FromStream needs its stream to stay open for as long as the image is used,
                ' so the MemoryStream is not disposed here.
                Return Image.FromStream(New IO.MemoryStream(Client.DownloadData(url)))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub ConnectStream_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectStream.Tick
        ' The timer turns itself off, so each enable gives one play attempt, counted in Connect.
        Connect = Connect + 1
        ConnectStream.Enabled = False
        AxVLCPlugin21.playlist.play()
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        ' GroupBox1 is opened by Label12 and closed by Label7.
        GroupBox1.Visible = True
    End Sub

    Private Sub Label7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        GroupBox1.Visible = False

    End Sub

    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' While a splitter is red, the button is forced to its LimeGreen look without touching the
        ' volume, which the tick handler keeps at 0.
        If Button17.BackColor = Color.Red Or Button18.BackColor = Color.Red Or Button39.BackColor = Color.Red Or Button40.BackColor = Color.Red Then
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            Exit Sub
        End If

        ' Yellow marks the muted state at volume 0. LimeGreen restores ProgressValue, the level
        ' that Timer2 maintains.
        If Button14.BackColor = Color.Yellow Then
            Button14.BackColor = Color.LimeGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.Volume = ProgressValue
        Else
            Button14.BackColor = Color.Yellow
            Button14.Image = PictureBox13.Image
            AxVLCPlugin21.Volume = 0
        End If
    End Sub
End Class
