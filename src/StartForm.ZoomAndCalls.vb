' Enlarges and moves the AxVLCPlugin21 player so that one region of its picture fills the view,
' keeps new relay pictures on disk, and starts or ends calls through AxSkype1 from four buttons.
' Buttons 25 to 28 each light themselves Lime and set a zoomed geometry. Button29 and
' Splitter_Clear mark the small view, and Silver greys all five buttons first, so these handlers
' leave one of them lit. The geometry chosen depends on which of Button1 to Button4 is LimeGreen
' and on text prefixes. Button17 sets Button1 LimeGreen, which ties a placed call to the zoom
' choice. Each call button toggles between placing and ending a call, keeps the call object in its
' own Tag, and mutes the player's audio while the call is on and restores it afterwards.
Imports System
Imports System.IO.File
Imports System.Threading
Imports System.Media
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While its call is placed, a call button shows this picture box's Image.
    ''' </summary>
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button39 and Button40 put this Image on Button14 when they place a call. Every end branch
    ''' puts PictureBox3's Image back.
    ''' </summary>
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Button27 and Button28 enable this timer after they hide the player and reset the view.
    ''' </summary>
    Friend WithEvents Timer6 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Button27 sets this to 3 and Button28 sets it to 4 before either branches, so it names
    ''' whichever of the two was clicked last.
    ''' </summary>
    Dim Split_Count As Integer
    ''' <summary>
    ''' Every call button resets this to 0 when it places a call, together with setting
    ''' StartVideoSend to True.
    ''' </summary>
    Dim VideoSend As Integer

#Region "VLC Normal Large"

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' A lit zoom button means a zoom is already active, so the view first returns to small
        ' through Button29, and then this button clicks itself again. On the second pass only
        ' Button29 is Lime, and Button29 is not tested, so the Else branch runs and the recursion
        ' stops after one level.
        If Button25.BackColor = Color.Lime Or Button26.BackColor = Color.Lime Or Button27.BackColor = Color.Lime Or Button28.BackColor = Color.Lime Then
            Button29.PerformClick()
            Button25.PerformClick()
        Else
            Silver()
            Button25.BackColor = Color.Lime
            ' Eight tests run in order. The first four need one of Button1 to Button4 to be
            ' LimeGreen and Button13's text to begin with "HAM-". The next four need the LimeGreen
            ' button's own text to begin with "DB0TV". Any match gives 1480x800 at (-290,-10).
            ' Because "And" does not short-circuit, both sides are evaluated in every test.
            If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                    AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                        AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                            AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                        Else : If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button1.Text, 5) = "DB0TV" Then
                                AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button2.Text, 5) = "DB0TV" Then
                                    AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button3.Text, 5) = "DB0TV" Then
                                        AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button4.Text, 5) = "DB0TV" Then
                                            AxVLCPlugin21.Width = 1480 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -290 : AxVLCPlugin21.Top = -10
                                        Else
                                            ' No case matched, so a slightly different frame is
                                            ' used: 1440x820 with its left edge 180 pixels left of
                                            ' the container.
                                            AxVLCPlugin21.Width = 1440 : AxVLCPlugin21.Height = 820 : AxVLCPlugin21.Left = -180 : AxVLCPlugin21.Top = -20
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same reset-then-reclick pattern as Button25, but with Left -790. At width 1520, the
    ''' container's left edge shows the player's content from x=790 onward, so a region further
    ''' right than Button25's shows.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If Button25.BackColor = Color.Lime Or Button26.BackColor = Color.Lime Or Button27.BackColor = Color.Lime Or Button28.BackColor = Color.Lime Then
            Button29.PerformClick()
            Button26.PerformClick()
        Else
            Silver()
            Button26.BackColor = Color.Lime
            If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                    AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                        AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                            AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                        Else : If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button1.Text, 5) = "DB0TV" Then
                                AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button2.Text, 5) = "DB0TV" Then
                                    AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button3.Text, 5) = "DB0TV" Then
                                        AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button4.Text, 5) = "DB0TV" Then
                                            AxVLCPlugin21.Width = 1520 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -10
                                        Else
                                            ' Fallback frame: it is wider, at 1590, keeps the same
                                            ' Left of -790, and is 20 pixels taller.
                                            AxVLCPlugin21.Width = 1590 : AxVLCPlugin21.Height = 820 : AxVLCPlugin21.Left = -790 : AxVLCPlugin21.Top = -20
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' All five zoom and reset buttons are greyed, Button29 included. Callers then light exactly
    ''' one of them, and Lime on Button25 to Button28 is what later handlers read as an active zoom.
    ''' </summary>
    Private Sub Silver()
        Button25.BackColor = Color.Silver
        Button26.BackColor = Color.Silver
        Button27.BackColor = Color.Silver
        Button28.BackColor = Color.Silver
        Button29.BackColor = Color.Silver
    End Sub
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' Unlike Button25 and Button26, this button does not re-click itself after a reset. The
        ' player is hidden, the view is restored and Timer6 is enabled, with Split_Count recording
        ' this button.
        Split_Count = 3
        ' When a zoom is active, this handler stops after the reset, leaving Button27 grey and
        ' Button29 lit. The zoom geometry below runs only when none of Button25 to Button28 is
        ' lit.
        If Button25.BackColor = Color.Lime Or Button26.BackColor = Color.Lime Or Button27.BackColor = Color.Lime Or Button28.BackColor = Color.Lime Then
            AxVLCPlugin21.Visible = False
            Button29.PerformClick()
            Timer6.Enabled = True
        Else

            Silver()
            Button27.BackColor = Color.Lime
            ' Each branch sets Button27 Lime again, which leaves the colour set just above
            ' unchanged. Every match gives 1360x790 at (-230,-390). The Top of -390 moves the
            ' player up, so its lower part fills the view.
            If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                Button27.BackColor = Color.Lime
                AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                    Button27.BackColor = Color.Lime
                    AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                        Button27.BackColor = Color.Lime
                        AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                            Button27.BackColor = Color.Lime
                            AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                        Else : If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button1.Text, 5) = "DB0TV" Then
                                Button27.BackColor = Color.Lime
                                AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button2.Text, 5) = "DB0TV" Then
                                    Button27.BackColor = Color.Lime
                                    AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button3.Text, 5) = "DB0TV" Then
                                        Button27.BackColor = Color.Lime
                                        AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button4.Text, 5) = "DB0TV" Then
                                            Button27.BackColor = Color.Lime
                                            AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -230 : AxVLCPlugin21.Top = -390
                                        Else
                                            Button27.BackColor = Color.Lime
                                            ' Fallback frame: 1370x800 at (-180,-400).
                                            AxVLCPlugin21.Width = 1370 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -180 : AxVLCPlugin21.Top = -400
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as Button27, with Left -700 instead of -230. Combined with Top -390, the lower
    ''' right region of the player fills the view.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Split_Count = 4
        ' When a zoom is already active, the player is hidden and reset to the small view, Timer6
        ' is enabled, and no zoom geometry is applied here.
        If Button25.BackColor = Color.Lime Or Button26.BackColor = Color.Lime Or Button27.BackColor = Color.Lime Or Button28.BackColor = Color.Lime Then
            AxVLCPlugin21.Visible = False

            Button29.PerformClick()
            Timer6.Enabled = True
        Else
            Silver()
            Button28.BackColor = Color.Lime
            If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                    AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                        AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                            AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                        Else : If Button1.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button1.Text, 5) = "DB0TV" Then
                                AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                            Else : If Button2.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button2.Text, 5) = "DB0TV" Then
                                    AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                                Else : If Button3.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button3.Text, 5) = "DB0TV" Then
                                        AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                                    Else : If Button4.BackColor = Color.LimeGreen And Microsoft.VisualBasic.Left(Button4.Text, 5) = "DB0TV" Then
                                            AxVLCPlugin21.Width = 1360 : AxVLCPlugin21.Height = 790 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -390
                                        Else
                                            AxVLCPlugin21.Width = 1370 : AxVLCPlugin21.Height = 800 : AxVLCPlugin21.Left = -700 : AxVLCPlugin21.Top = -400
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Button29 restores the small view: 490x396 at (4,-7). The zoom buttons also call it through
    ''' PerformClick. It leaves Visible alone, so a player hidden by Button27 or Button28 stays
    ''' hidden.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Silver()
        Button29.BackColor = Color.Lime
        AxVLCPlugin21.Left = 4
        AxVLCPlugin21.Top = -7
        AxVLCPlugin21.Width = 490
        AxVLCPlugin21.Height = 396
    End Sub
    ''' <summary>
    ''' Keeps a new relay picture of PictureBox5 in ATV-config\Historie1.
    ''' </summary>
    Private Sub Check_Picture()
        ' Pictures from PictureBox5 and from PictureBox7 go to separate folders, so each folder's
        ' newest-file comparison involves only its own source.
        Keep_Picture(PictureBox5.Image, "Historie1")
    End Sub

    ''' <summary>
    ''' Keeps a new relay picture of PictureBox7 in ATV-config\Historie2.
    ''' </summary>
    Private Sub Check_Picture2()
        Keep_Picture(PictureBox7.Image, "Historie2")
    End Sub

    ''' <summary>
    ''' Saves the picture under a time-stamped name where it differs from the last one kept there, with
    ''' a system sound while SSTV INFO is on.
    ''' </summary>
    Private Sub Keep_Picture(ByVal Bild As Image, ByVal Ordner As String)
        ' If there is no image, nothing is encoded or written.
        If Bild Is Nothing Then Exit Sub
        Dim Folder As String = IO.Path.Combine(pfad, "ATV-config", Ordner)
        Dim Data As New IO.MemoryStream
        ' The picture is encoded to JPEG in memory once, and the same bytes are used both for
        ' comparing and for writing.
        Bild.Save(Data, Imaging.ImageFormat.Jpeg)
        ' The folder under pfad must already exist, because Directory.GetFiles raises an exception
        ' otherwise. Only .jpg files are considered.
        Dim Kept As String() = IO.Directory.GetFiles(Folder, "*.jpg")
        ' Kept.Max picks the greatest path by string comparison. Names in the yyyyMMdd_HHmmss form
        ' sort in time order, so for example "…_120010.jpg" beats "…_120005.jpg", and that file
        ' counts as the last one kept. If its bytes equal the new encoding, nothing is written.
        If Kept.Length > 0 AndAlso ReadAllBytes(Kept.Max).SequenceEqual(Data.ToArray) Then Exit Sub
        ' Two different pictures kept within the same second get the same name, so the second one
        ' overwrites the first.
        WriteAllBytes(IO.Path.Combine(Folder, Now.ToString("yyyyMMdd_HHmmss") & ".jpg"), Data.ToArray)
        ' The sound plays only when Label16's text matches exactly, including the double spaces.
        If Label16.Text = "SSTV  INFO  EIN" Then SystemSounds.Asterisk.Play()
    End Sub

    ''' <summary>
    ''' Splitter_Clear marks the small view as lit, as Button29 does, but does not move or resize
    ''' the player.
    ''' </summary>
    Private Sub Splitter_Clear()
        Silver()
        Button29.BackColor = Color.Lime
    End Sub

#End Region

#Region "SKYPE"
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Any error in this handler is skipped and the next statement runs. If PlaceCall fails,
        ' the handler runs again to end the call, so the button shows no call.
        On Error Resume Next
        ' Three conditions must hold: the Skype flag is True, Button13's text is exactly "Bank 1",
        ' and the first six characters of ButtonRam equal lines11(0). The number dialled is
        ' lines11(1).
        If Skype = False Then Exit Sub
        If Button13.Text <> "Bank 1" Then Exit Sub
        If Microsoft.VisualBasic.Left(ButtonRam, 6) <> lines11(0) Then Exit Sub
        ' System style or PaleGreen means idle, so a call is placed. Any other state, such as
        ' Standard style with a Red background, ends the call.
        If Button17.FlatStyle = System.Windows.Forms.FlatStyle.System Or Button17.BackColor = Color.PaleGreen Then
            ' Lighting Button1 LimeGreen makes the zoom handlers take their Button1 branches while
            ' the call runs.
            Button1.BackColor = Color.LimeGreen
            Button17.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Button17.Image = PictureBox14.Image
            Button17.BackColor = Color.Red
            Me.TopMost = True
            Label13.Text = "OnTop EIN "
            ' The player is muted during the call, and the end branch restores the volume from
            ' ProgressValue.
            AxVLCPlugin21.audio.Volume = 0
            anruf = AxSkype1.PlaceCall(lines11(1))
            ' Err is not cleared before PlaceCall, so an error raised by any earlier statement
            ' under On Error Resume Next also leads here. On re-entry the button is Standard and
            ' Red, so the end branch runs.
            If Err.Number <> 0 Then Button17_Click(sender, e) : Exit Sub
            ' The end branch ends the call through this Tag. Tag is an Object, so Finish is bound
            ' at run time.
            Button17.Tag = anruf
            AxSkype1.Client.Minimize()
            Button17.BackColor = Color.Red
            StartVideoSend = True
            VideoSend = 0
        Else
            ' Aqua is not PaleGreen, but the System style alone makes the first test true, so the
            ' next click places a call again. Label13 keeps its "OnTop EIN " text here.
            Button17.FlatStyle = System.Windows.Forms.FlatStyle.System
            Button17.BackColor = Color.Aqua
            Button14.BackColor = Color.LightGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.audio.Volume = ProgressValue
            TrackBar1.Visible = False
            Me.TopMost = False
            ' Ends the call placed from this button, kept in its Tag.
            Button17.Tag.Finish()
        End If
    End Sub
    ''' <summary>
    ''' Unlike Button17, this handler does not check ButtonRam, does not light Button1 and leaves
    ''' Button14 alone when placing a call. It dials lines11(4).
    ''' </summary>
    Private Sub Button18_Click_1(sender As Object, e As EventArgs) Handles Button18.Click
        On Error Resume Next
        If Skype = False Then Exit Sub
        If Button13.Text <> "Bank 1" Then Exit Sub
        If Button18.FlatStyle = System.Windows.Forms.FlatStyle.System Or Button18.BackColor = Color.PaleGreen Then
            Button18.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Button18.BackColor = Color.Red
            Button18.Image = PictureBox14.Image
            Me.TopMost = True
            Label13.Text = "OnTop EIN "
            AxVLCPlugin21.audio.Volume = 0
            anruf = AxSkype1.PlaceCall(lines11(4))
            ' This recovers from a failed call the same way as Button17: the re-entry finds
            ' Standard style and Red, so it ends.
            If Err.Number <> 0 Then Button18_Click_1(sender, e) : Exit Sub
            Button18.Tag = anruf
            AxSkype1.Client.Minimize()
            Button18.BackColor = Color.Red
            StartVideoSend = True
            VideoSend = 0
        Else
            Button18.FlatStyle = System.Windows.Forms.FlatStyle.System
            Button18.BackColor = Color.Aqua
            Button14.BackColor = Color.LightGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.audio.Volume = ProgressValue
            TrackBar1.Visible = False
            Me.TopMost = False
            ' If PlaceCall failed, Tag was not updated. Any error from this late-bound call is
            ' skipped under On Error Resume Next.
            Button18.Tag.Finish()
        End If
    End Sub
    ''' <summary>
    ''' Button39 requires the first six characters of ButtonRam to equal lines11(6) and dials
    ''' lines11(7). It also turns Button14 Red with PictureBox17's Image, which the end branch
    ''' reverses.
    ''' </summary>
    Private Sub Button39_Click_1(sender As Object, e As EventArgs) Handles Button39.Click
        On Error Resume Next
        If Skype = False Then Exit Sub
        If Button13.Text <> "Bank 1" Then Exit Sub
        If Microsoft.VisualBasic.Left(ButtonRam, 6) <> lines11(6) Then Exit Sub
        If Button39.FlatStyle = System.Windows.Forms.FlatStyle.System Or Button39.BackColor = Color.PaleGreen Then
            Button39.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Button39.BackColor = Color.Red
            Button14.BackColor = Color.Red
            Button14.Image = PictureBox17.Image
            Button39.Image = PictureBox14.Image
            AxVLCPlugin21.audio.Volume = 0
            Me.TopMost = True
            Label13.Text = "OnTop EIN "
            anruf = AxSkype1.PlaceCall(lines11(7))
            ' After a failed PlaceCall, the handler re-enters itself and takes the end branch,
            ' which resets Button39 and Button14.
            If Err.Number <> 0 Then Button39_Click_1(sender, e) : Exit Sub
            Button39.Tag = anruf
            AxSkype1.Client.Minimize()
            Button39.BackColor = Color.Red
            StartVideoSend = True
            VideoSend = 0
        Else
            Button39.FlatStyle = System.Windows.Forms.FlatStyle.System
            Button39.BackColor = Color.Aqua
            Button14.BackColor = Color.LightGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.audio.Volume = ProgressValue
            TrackBar1.Visible = False
            Me.TopMost = False
            Button39.Tag.Finish()
        End If
    End Sub
    ''' <summary>
    ''' Button40 dials lines11(10) with no ButtonRam check. Like Button39, it marks Button14 Red
    ''' while the call is placed.
    ''' </summary>
    Private Sub Button40_Click_1(sender As Object, e As EventArgs) Handles Button40.Click
        On Error Resume Next
        If Skype = False Then Exit Sub
        If Button13.Text <> "Bank 1" Then Exit Sub
        If Button40.FlatStyle = System.Windows.Forms.FlatStyle.System Or Button40.BackColor = Color.PaleGreen Then
            Button40.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Button40.BackColor = Color.Red
            Button14.BackColor = Color.Red
            Button14.Image = PictureBox17.Image
            Button40.Image = PictureBox14.Image
            Me.TopMost = True
            Label13.Text = "OnTop EIN "
            AxVLCPlugin21.audio.Volume = 0
            anruf = AxSkype1.PlaceCall(lines11(10))
            ' After a failed PlaceCall, the handler re-enters itself and takes the end branch,
            ' because Button40 is now Standard and Red.
            If Err.Number <> 0 Then Button40_Click_1(sender, e) : Exit Sub
            Button40.Tag = anruf
            AxSkype1.Client.Minimize()
            Button40.BackColor = Color.Red
            StartVideoSend = True
            VideoSend = 0
        Else
            Button40.FlatStyle = System.Windows.Forms.FlatStyle.System
            Button40.BackColor = Color.Aqua
            Button14.BackColor = Color.LightGreen
            Button14.Image = PictureBox3.Image
            AxVLCPlugin21.audio.Volume = ProgressValue
            TrackBar1.Visible = False
            Me.TopMost = False
            ' Ends the call kept in Button40's Tag. The restore steps above run even if this
            ' late-bound call fails.
            Button40.Tag.Finish()
        End If
    End Sub
#End Region
End Class
