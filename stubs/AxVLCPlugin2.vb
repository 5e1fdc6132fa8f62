' Stand-in for the VLC player control (AxAXVLC.AxVLCPlugin2), a renderer that can't be had here: a plain
' Control that keeps the playlist, the input state and the audio settings the player sets, and paints
' its state, the address it plays and the audio settings (volume, channel, mute) as a line of text. It
' decodes and shows no video.
Namespace AxAXVLC

    Public Class AxVLCPlugin2
        Inherits Control

        Public ReadOnly input As New VlcInput(Me)
        Public ReadOnly playlist As New VlcPlaylist(input)
        Public ReadOnly audio As New VlcAudio(Me)
        Public ReadOnly mediaDescription As New VlcMediaDescription(playlist)

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
        End Sub

        ''' <summary>The same value as audio.Volume.</summary>
        Public Property Volume As Integer
            Get
                Return audio.Volume
            End Get
            Set(value As Integer)
                audio.Volume = value
            End Set
        End Property

        ''' <summary>One line at the bottom edge, the part that the player's overlay label leaves free.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim channelName As String = If(audio.channel = 1, "stereo", If(audio.channel = 3, "left", If(audio.channel = 4, "right", "channel " & audio.channel)))
            Dim shown As String = ("state " & input.state & If(input.state = 3, " playing ", " ") & playlist.Current).TrimEnd() &
                ", volume " & audio.Volume & ", " & channelName & If(audio.mute, ", mute", "")
            e.Graphics.DrawString(shown, Font, Brushes.White, 4, Height - 17)
        End Sub
    End Class

    Public Class VlcInput
        Private ReadOnly Owner As Control
        Private StateValue As Integer

        Friend Sub New(owner As Control)
            Me.Owner = owner
        End Sub

        ''' <summary>3 while an item plays, 5 stopped; 6 (ended) and 7 (error) as a stream stalls.</summary>
        Public Property state As Integer
            Get
                Return StateValue
            End Get
            Set(value As Integer)
                StateValue = value
                Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class VlcPlaylist
        Private ReadOnly Input As VlcInput
        Public ReadOnly items As New VlcItems

        Friend Sub New(input As VlcInput)
            Me.Input = input
        End Sub

        ''' <summary>The address that plays, or the first one queued.</summary>
        Public ReadOnly Property Current As String
            Get
                Return If(items.Addresses.Count > 0, items.Addresses(0), "")
            End Get
        End Property

        Public Function add(address As String) As Integer
            items.Addresses.Add(address)
            Return items.Addresses.Count - 1
        End Function

        Public Sub play()
            If items.Addresses.Count > 0 Then Input.state = 3
        End Sub

        Public Sub [stop]()
            Input.state = 5
        End Sub
    End Class

    Public Class VlcItems
        Friend ReadOnly Addresses As New List(Of String)

        Public Sub clear()
            Addresses.Clear()
        End Sub
    End Class

    Public Class VlcAudio
        Private ReadOnly Owner As Control
        Private VolumeValue As Integer
        Private MuteValue As Boolean
        Private ChannelValue As Integer = 1

        Friend Sub New(owner As Control)
            Me.Owner = owner
        End Sub

        Public Property Volume As Integer
            Get
                Return VolumeValue
            End Get
            Set(value As Integer)
                VolumeValue = value
                Owner.Invalidate()
            End Set
        End Property

        Public Property mute As Boolean
            Get
                Return MuteValue
            End Get
            Set(value As Boolean)
                MuteValue = value
                Owner.Invalidate()
            End Set
        End Property

        ''' <summary>1 stereo, 3 left, 4 right.</summary>
        Public Property channel As Integer
            Get
                Return ChannelValue
            End Get
            Set(value As Integer)
                ChannelValue = value
                Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class VlcMediaDescription
        Private ReadOnly Playlist As VlcPlaylist

        Friend Sub New(playlist As VlcPlaylist)
            Me.Playlist = playlist
        End Sub

        Public ReadOnly Property title As String
            Get
                Return Playlist.Current
            End Get
        End Property

        Public ReadOnly Property nowPlaying As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
