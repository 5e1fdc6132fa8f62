' Stand-in for the Skype control (AxSKYPE4COMLib.AxSkype, SKYPE4COMLib.Call) and, through Client.Start,
' for the Skype client program: a plain stand-in that tells whether a process named Skype runs, keeps
' the calls placed until they are finished and the video input chosen, and shows its dialogs as plain
' windows. It places no real call and sends no video.
Namespace SKYPE4COMLib

    Public Class [Call]
        Private ReadOnly Calls As List(Of [Call])
        Public ReadOnly PartnerHandle As String
        Public VideoSend As Boolean

        Friend Sub New(calls As List(Of [Call]), partner As String)
            Me.Calls = calls
            PartnerHandle = partner
        End Sub

        Public Sub StartVideoSend()
            VideoSend = True
        End Sub

        Public Sub Finish()
            VideoSend = False
            Calls.Remove(Me)
        End Sub
    End Class
End Namespace

Namespace AxSKYPE4COMLib

    Public Class AxSkype
        Inherits Control

        Public ReadOnly Client As New SkypeClient
        Public ReadOnly ActiveCalls As New List(Of SKYPE4COMLib.Call)
        Public ReadOnly Settings As New SkypeSettings
        Public Cache As Boolean

        Public Function User(name As String) As SkypeUser
            Return New SkypeUser(Client)
        End Function

        Public Function PlaceCall(name As String) As SKYPE4COMLib.Call
            Dim placed As New SKYPE4COMLib.Call(ActiveCalls, name)
            ActiveCalls.Add(placed)
            Return placed
        End Function
    End Class

    Public Class SkypeClient
        ''' <summary>True while a process named Skype runs.</summary>
        Public ReadOnly Property IsRunning As Boolean
            Get
                Return Process.GetProcessesByName("Skype").Length > 0
            End Get
        End Property

        ''' <summary>Starts the stand-in client program named Skype beside this library.</summary>
        Public Sub Start(minimized As Boolean, nosplash As Boolean)
            Process.Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Skype"))
        End Sub

        Public Sub Minimize()
        End Sub

        Public Sub OpenOptionsDialog(page As String)
            ShowDialogWindow("Skype Options: " & page)
        End Sub

        Public Sub OpenVideoTestDialog()
            ShowDialogWindow("Skype Video Test")
        End Sub

        Private Shared Sub ShowDialogWindow(name As String)
            Dim window As New Form With {.Text = name, .Size = New Size(300, 120)}
            window.Controls.Add(New Label With {.Text = name, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            window.Show()
        End Sub
    End Class

    Public Class SkypeUser
        Private ReadOnly Client As SkypeClient

        Friend Sub New(client As SkypeClient)
            Me.Client = client
        End Sub

        ''' <summary>1 (online) while the client runs, else 0 (offline).</summary>
        Public ReadOnly Property OnlineStatus As Integer
            Get
                Return If(Client.IsRunning, 1, 0)
            End Get
        End Property
    End Class

    Public Class SkypeSettings
        Public VideoIn As String
    End Class
End Namespace
