Imports System.Net

''' <summary>
''' Every test here hands its checks to Run, which builds the form on a thread of its own. Relay
''' only lives inside the Using block of a test that needs fetched pictures.
''' </summary>
Public Class PictureTests
    ''' <summary>The relay's picture server, reached as the player's proxy: each address answers with a picture of its own colour.</summary>
    Private Class Relay
        Implements IDisposable
        ''' <summary>
        ''' The listener opens in the constructor and closes in Dispose, so the port stays taken
        ''' only for one test.
        ''' </summary>
        ReadOnly Listener As New HttpListener
        ''' <summary>
        ''' Random.Next leaves out its upper bound, so the port is between 20000 and 29999.
        ''' </summary>
        ReadOnly Port As Integer = New Random().Next(20000, 30000)

        Sub New()
            ' The "*" host matches any Host header, so proxied requests for any relay name reach
            ' this listener.
            Listener.Prefixes.Add("http://*:" & Port & "/")
            Listener.Start()
            ' Only one accept is pending at a time; Serve starts the next one.
            Listener.BeginGetContext(AddressOf Serve, Nothing)
            ' WebRequest traffic that sets no proxy of its own now goes through the relay.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port & "/")
        End Sub

        Private Sub Serve(request As IAsyncResult)
            Try
                ' Once Dispose closes the listener, this call throws. The empty Catch swallows
                ' that, and the accept loop ends there.
                Dim context = Listener.EndGetContext(request)
                ' The next accept starts before drawing, so a second picture request can be taken
                ' while this one is served.
                Listener.BeginGetContext(AddressOf Serve, Nothing)
                Using picture As New Bitmap(32, 24), data As New MemoryStream
                    ' The colour comes from the path's hash. The Or sets the top byte, so the
                    ' alpha is 255 and the picture is opaque. Different paths such as
                    ' "/db0qf/image1" and "/db0qf/image2" therefore give pictures that normally
                    ' differ.
                    Graphics.FromImage(picture).Clear(Color.FromArgb(context.Request.Url.AbsolutePath.GetHashCode Or &HFF000000))
                    picture.Save(data, Imaging.ImageFormat.Jpeg)
                    context.Response.OutputStream.Write(data.ToArray, 0, data.Length)
                End Using
                ' Closing the response ends the reply, so the player's read of the picture can
                ' finish.
                context.Response.Close()
            Catch ex As Exception
            End Try
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            ' The default proxy is cleared so later requests in the run go direct.
            WebRequest.DefaultWebProxy = Nothing
            Listener.Close()
        End Sub
    End Class

    <Fact>
    Sub Bank_2_loads_the_relay_pictures_at_second_31_and_shows_one_full_size()
        Using New Relay
            Run(Sub(form)
                    form.Button13.Text = "Bank 3"
                    Click(form.Button20)
                    Assert.Equal("DB0QF", Field(form, "ButtonRam"))
                    ' This blocks the UI thread until the clock's seconds read "31". The
                    ' SkypeButton tick that follows then runs at that second.
                    WaitForSecond(Function(s) s = "31")
                    Tick(form.SkypeButton)
                    For Each picture In {form.PictureBox5, form.PictureBox6, form.PictureBox7, form.PictureBox8}
                        Assert.NotNull(picture.Image)
                        Assert.True(picture.Visible)
                    Next
                    ' Two files are expected in each history folder once the pictures have loaded.
                    Assert.Equal(2, Directory.GetFiles(Path.Combine(Config, "Historie1")).Length)
                    Assert.Equal(2, Directory.GetFiles(Path.Combine(Config, "Historie2")).Length)
                    Click(form.Button34)
                    Assert.True(form.PictureBox1.Visible)
                    ' Assert.Same requires the very Image object of PictureBox7, not an equal
                    ' copy.
                    Assert.Same(form.PictureBox7.Image, form.PictureBox1.Image)
                    Assert.False(form.PictureBox5.Visible)
                    Assert.Equal(Color.Lime, form.Button29.BackColor)
                    ' Button36 undoes the full-size view, and the small picture shows again.
                    Click(form.Button36)
                    Assert.False(form.PictureBox1.Visible)
                    Assert.True(form.PictureBox5.Visible)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub Check_Picture_keeps_a_picture_only_when_it_differs_from_the_last_kept()
        Run(Sub(form)
                ' The lambda counts the Historie1 files afresh on each call, so each assertion
                ' sees the folder as it is at that moment.
                Dim kept = Function() Directory.GetFiles(Path.Combine(Config, "Historie1")).Length
                CallPrivate(form, "Check_Picture")
                Assert.Equal(1, kept())
                ' The sample picture from Historie2 differs from what PictureBox5 held, so the
                ' next check keeps it and the count goes from 1 to 2.
                form.PictureBox5.Image = New Bitmap(Path.Combine(Config, "Historie2", "20260101_000000.jpg"))
                CallPrivate(form, "Check_Picture")
                Assert.Equal(2, kept())
                ' The picture is unchanged since the last one kept, so nothing is added and the
                ' count stays 2.
                CallPrivate(form, "Check_Picture")
                Assert.Equal(2, kept())
            End Sub)
    End Sub

    <Fact>
    Sub A_relay_picture_that_cant_be_fetched_is_Nothing()
        ' The .invalid domain never resolves and no Relay is in place, so the fetch fails. DB0QF
        ' is expected to return Nothing rather than throw.
        Run(Sub(form) Assert.Null(CallPrivate(form, "DB0QF", "http://relay.invalid/db0qf/image1")))
    End Sub

    <Fact>
    Sub Zoom_buttons_move_the_player_and_Button29_brings_it_back()
        Run(Sub(form)
                Click(form.Button5)
                Click(form.Button25)
                Assert.Equal(New Rectangle(-180, -20, 1440, 820), form.AxVLCPlugin21.Bounds)
                Assert.Equal(Color.Lime, form.Button25.BackColor)
                ' This is Button29's rectangle in form coordinates: its offset inside GroupBox3
                ' plus GroupBox3's own offset.
                Dim normal = New Rectangle(form.GroupBox3.Left + form.Button29.Left, form.GroupBox3.Top + form.Button29.Top, form.Button29.Width, form.Button29.Height)
                ' GetChildAtPoint at the button's centre returns GroupBox3, not the zoomed player,
                ' so the zoomed player leaves Button29 uncovered.
                Assert.Same(form.GroupBox3, form.GetChildAtPoint(New Point(normal.X + normal.Width \ 2, normal.Y + normal.Height \ 2)))
                Click(form.Button26)
                Assert.Equal(New Rectangle(-790, -20, 1590, 820), form.AxVLCPlugin21.Bounds)
                Click(form.Button27)
                Assert.False(form.AxVLCPlugin21.Visible)
                ' Button27 hides the player, and one Timer6 tick shows it again at new bounds. The
                ' timer is then disabled, so it acts once.
                Tick(form.Timer6)
                Assert.Equal(New Rectangle(-180, -400, 1370, 800), form.AxVLCPlugin21.Bounds)
                Assert.True(form.AxVLCPlugin21.Visible)
                Assert.False(form.Timer6.Enabled)
                Click(form.Button29)
                Assert.Equal(New Rectangle(4, -7, 490, 396), form.AxVLCPlugin21.Bounds)
                ' After Button1, the same Button25 zoom gives different bounds than before, so the
                ' zoom depends on what Button1 set.
                Click(form.Button1)
                Click(form.Button25)
                Assert.Equal(New Rectangle(-290, -10, 1480, 800), form.AxVLCPlugin21.Bounds)
            End Sub)
    End Sub
End Class
