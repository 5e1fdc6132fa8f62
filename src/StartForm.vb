' Runs the main player window. At load it reads four config files and pings two hosts from
' NETPING.ini. It then sets up the embedded VLC plugin with a preset volume and picks one of two
' start layouts, based on the ping result, the Skype registry key and whether the Skype client
' runs. Start_NSV launches the nsvenc.exe recorder for each green channel button, using an
' argument built from HAMNET.ini for the bank shown on Button13, and Stop_NSV ends those processes
' by name. The arrays filled by Load_Config are shared by the ping helpers and Start_NSV, so
' Load_Config has to run before either.
Imports AxSKYPE4COMLib

Imports System.Threading
Imports System.IO
Imports System.Threading.Thread
Imports System.Math
Imports System.IO.Ports
Imports Microsoft.Win32


Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    Dim lines() As String   'Config.ini: Banks 1 to 7, each channel caption and stream address
    ''' <summary>
    ''' Start_NSV reads only every third line. Button k (1 to 12) uses index 3k-1 on bank HAM-1 and
    ''' 3k+35 on HAM-2, so Button1 reads 2 or 38 and Button12 reads 35 or 71. The file therefore
    ''' needs at least 72 lines for every button to work on both banks.
    ''' </summary>
    Dim lines9() As String  'Enthält die Aufnahmebefehle
    Dim lines10() As String 'NETPING.ini: the internet host and the HamNet host
    ''' <summary>
    ''' Set to True only inside the reachable branch of StartForm_Load. If it is still False
    ''' afterwards, the offline branch runs.
    ''' </summary>
    Dim Internet As Boolean     'Zeigt an ob das Internet funktioniert
    Dim Check_Google As Boolean    'Zeigt an ob Google erreichbar ist
    ''' <summary>
    ''' Guards AxVLCPlugin21.playlist.play() so the load does not start playback twice. The offline
    ''' branch sets it back to False when it stops the playlist.
    ''' </summary>
    Dim Play As Boolean         'Läuft der Empfangsvideostream aktuell?
    Dim Skype As Boolean        'Zeigt an ob Skype gestartet wurde
    Dim AudioDefault As Integer     'Audio Vorgabewert
    Dim ProgressValue As Integer    'Audio Live-Wert
    ''' <summary>
    ''' Read once from the assembly version and shown in the window title by StartForm_Load_1.
    ''' </summary>
    Dim Version As String = My.Application.Info.Version.ToString 'Enthält die aktuellste Version als String
    ''' <summary>
    ''' Set to True when the Windows major version is below 6. Nothing here sets it back, so
    ''' otherwise it keeps its default of False.
    ''' </summary>
    Dim Version_XP As Boolean       'Zeigt an ob XP usw. oder Windows 7
    Dim Skype_Exsist As Boolean 'gibt an ob Skype auf dem Rechner vorhanden ist
    ''' <summary>
    ''' Opened from HKEY_CURRENT_USER\Software\Skype\Phone. Only whether it is Nothing is used, as
    ''' the test for an installed Skype; no value under the key is read.
    ''' </summary>
    Dim regkey As RegistryKey   'Windows Registery Eintrag für Skype
    Dim os As String           'Windows Version

    ''' <summary>
    ''' Set to 100 as the last step of StartForm_Load. The early Returns in the Skype branches leave
    ''' the handler before that line, so on those paths it keeps its default of 0.
    ''' </summary>
    Public SysVolume As Integer 'Windows VolumeControl wird ausgelesen

    Friend WithEvents AxSkype1 As AxSKYPE4COMLib.AxSkype
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Timer, not a button. It is enabled only when the Skype start step did not throw, and
    ''' disabled again in the offline branch.
    ''' </summary>
    Friend WithEvents SkypeButton As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AxVLCPlugin21 As AxAXVLC.AxVLCPlugin2
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Builds the recorder argument as "/fr=25 " + one HAMNET.ini line + ":headers.txt", starts
    ''' nsvenc.exe from the Program Files folder, then starts Timer1. The If blocks are independent
    ''' rather than ElseIf, so every green button starts its own encoder and TextBox4 keeps the last
    ''' argument. Example: Button13 reads "HAM-2" and Button4 is LimeGreen, so the argument is
    ''' "/fr=25 " + lines9(47) + ":headers.txt". With no green button, or a caption that is neither
    ''' bank, nothing starts.
    ''' </summary>
    Private Sub Start_NSV()


        ' Both fixed parts are rewritten on every call, so any text typed into TextBox2 beforehand
        ' is replaced before it is used.
        TextBox2.Text = "/fr=25 "
        TextBox3.Text = ":headers.txt"                      'Das beipackte Textdokument ist nötig um im integriertem Video später auch die im Moment aufgenommene Datei auslesen und abspielen zu können. Ohne könnte man zwar auch aufnehmen, hatte aber keine Videosignale. Natürlich kann jede beliebige Datei eingefügt und auch abgeändert werden.

        If Button13.Text = "HAM-1" And Button1.BackColor = Color.LimeGreen Then  'Kanal 1
            ' lines9 must already be filled by Load_Config. A HAMNET.ini shorter than the index
            ' used raises an index error out of this sub before any process starts.
            TextBox4.Text = TextBox2.Text + lines9(2) + TextBox3.Text          'Zusammensetzung des Parameters aus ENC2.exe. Hintergrund: Bei verschiedenen Videostreamquellen kann man unterschiedliche Eigenschaften einstellen
            Dim wa As New System.Diagnostics.ProcessStartInfo
            wa.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wa.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wa)                                   'Wird TV Stream 1 angeklickt und Aufnahme ist auf HAM-1 gestellt so wird vorher der obige Parameter gestartet. Praktisch eine Aufnahmeinitialisierung die beim schliessen bzw. Sendewechsel wieder gestoppt wird. Erst dann wird das Vidoe auf den Server geladen.
            Timer1.Start()

        End If
        If Button13.Text = "HAM-1" And Button2.BackColor = Color.LimeGreen Then 'Kanal 2
            TextBox4.Text = TextBox2.Text + lines9(5) + TextBox3.Text
            Dim wb As New System.Diagnostics.ProcessStartInfo
            wb.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wb.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wb)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button3.BackColor = Color.LimeGreen Then 'Kanal 3
            TextBox4.Text = TextBox2.Text + lines9(8) + TextBox3.Text
            Dim wc As New System.Diagnostics.ProcessStartInfo
            wc.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wc.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wc)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button4.BackColor = Color.LimeGreen Then 'Kanal 4
            TextBox4.Text = TextBox2.Text + lines9(11) + TextBox3.Text
            Dim wd As New System.Diagnostics.ProcessStartInfo
            wd.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wd.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wd)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button5.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(14) + TextBox3.Text
            Dim we As New System.Diagnostics.ProcessStartInfo
            we.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            we.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(we)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button6.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(17) + TextBox3.Text
            Dim wf As New System.Diagnostics.ProcessStartInfo
            wf.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wf.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wf)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button7.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(20) + TextBox3.Text
            Dim wg As New System.Diagnostics.ProcessStartInfo
            wg.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wg.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wg)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button8.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(23) + TextBox3.Text
            Dim wh As New System.Diagnostics.ProcessStartInfo
            wh.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wh.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wh)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button9.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(26) + TextBox3.Text
            Dim wi As New System.Diagnostics.ProcessStartInfo
            wi.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wi.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wi)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button10.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(29) + TextBox3.Text
            Dim wj As New System.Diagnostics.ProcessStartInfo
            wj.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wj.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wj)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button11.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(32) + TextBox3.Text
            Dim wk As New System.Diagnostics.ProcessStartInfo
            wk.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wk.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wk)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-1" And Button12.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(35) + TextBox3.Text
            Dim wl As New System.Diagnostics.ProcessStartInfo
            wl.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wl.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wl)
            Timer1.Start()
        End If

        If Button13.Text = "HAM-2" And Button1.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(38) + TextBox3.Text
            Dim wm As New System.Diagnostics.ProcessStartInfo
            wm.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wm.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wm)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button2.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(41) + TextBox3.Text
            Dim wo As New System.Diagnostics.ProcessStartInfo
            wo.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wo.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wo)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button3.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(44) + TextBox3.Text
            Dim wp As New System.Diagnostics.ProcessStartInfo
            wp.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wp.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wp)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button4.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(47) + TextBox3.Text
            Dim wq As New System.Diagnostics.ProcessStartInfo
            wq.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wq.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wq)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button5.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(50) + TextBox3.Text
            Dim wr As New System.Diagnostics.ProcessStartInfo
            wr.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wr.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wr)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button6.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(53) + TextBox3.Text
            Dim ws As New System.Diagnostics.ProcessStartInfo
            ws.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            ws.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(ws)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button7.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(56) + TextBox3.Text
            Dim wt As New System.Diagnostics.ProcessStartInfo
            wt.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wt.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wt)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button8.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(59) + TextBox3.Text
            Dim wu As New System.Diagnostics.ProcessStartInfo
            wu.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wu.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wu)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button9.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(62) + TextBox3.Text
            Dim wv As New System.Diagnostics.ProcessStartInfo
            wv.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wv.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wv)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button10.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(65) + TextBox3.Text
            Dim ww As New System.Diagnostics.ProcessStartInfo
            ww.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            ww.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(ww)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button11.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(68) + TextBox3.Text
            Dim wx As New System.Diagnostics.ProcessStartInfo
            wx.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wx.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wx)
            Timer1.Start()
        End If
        If Button13.Text = "HAM-2" And Button12.BackColor = Color.LimeGreen Then
            TextBox4.Text = TextBox2.Text + lines9(71) + TextBox3.Text
            Dim wy As New System.Diagnostics.ProcessStartInfo
            wy.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\ATV-Monitor2012\nsvenc.exe"
            wy.Arguments = TextBox4.Text
            System.Diagnostics.Process.Start(wy)
            Timer1.Start()
        End If
    End Sub
    ''' <summary>
    ''' Order matters: Load_Config fills lines10 before the two pings read it. The ping result then
    ''' picks between the full layout (StartForm_Load_1) and the reduced one (StartForm_Load_2).
    ''' </summary>
    Private Sub StartForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Load_Config()
        ping_evlerel()
        ping_internet()
        ' The same 80 goes to the plugin volume, ProgressValue and ProgressBar1, so all three
        ' start in step.
        AudioDefault = 80                           'Audio Vorgabewert
        AxVLCPlugin21.Left = 1
        AxVLCPlugin21.Top = -2
        AxVLCPlugin21.Width = 490                   'Breitformat der Apple TV Auflösung
        AxVLCPlugin21.Height = 396
        AxVLCPlugin21.audio.Volume = AudioDefault 'Vorgabewert
        ProgressValue = AudioDefault              'Audio Live-Wert
        ProgressBar1.Value = AudioDefault

        ' Only the major version is kept, as a String. XP reports major 5, so the test below sets
        ' Version_XP, while Windows 7 reports 6 and leaves it False.
        os = System.Environment.OSVersion.Version.Major.ToString 'Überprüft ob Version XP oder älter vorhanden ist

        If os < 6 Then
            Version_XP = True
        End If


        ' Check_Google comes from ping_internet. Only this branch sets Internet to True, so an
        ' unreachable host falls through to the offline branch below.
        If Check_Google = True Then                 'Abfrage ob Internet vorhanden

            Internet = True
            Label15.Visible = False

            If Play <> True Then
                AxVLCPlugin21.playlist.play()
                Play = True

            End If
            '   En check of Skype  op onze computer staat geinstalleerd.
            '   Zoja, de waarde "Exsist" wordt gezet op true.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Skype\Phone")
            If regkey Is Nothing Then
                MessageBox.Show("Skype ist nicht vorhanden. Der Sendebetrieb mit dem ATV Player kann nur mit HamNet gemacht werden.", "HamNet Betrieb")
                Skype_Exsist = False                                'Wenn Skype nicht vorhanden so wird nachfolgend so agiert

            Else                                                    'Wenn Skype vorhanden dann so...
                Skype_Exsist = True                                 'Gibt an, das Skype da ist (True)

            End If


            ' Return ends the load handler here. The offline check and the SysVolume assignment at
            ' the end are skipped.
            If Skype_Exsist = False Then                            'Wenn das Programm "Skype" nicht ist dann so
                StartForm_Load_2()                                  'Springt auf die Bildvorbereitungen für "Ohne Sendungen und Streams mit Hinweis keine Skype Videoübertragung.
                Return
            End If


            ' Reached only when the registry key exists. The client state is read through the
            ' AxSkype1 control.
            If Skype_Exsist = True And Not (AxSkype1.Client.IsRunning) Then 'Abfragt of Skype is niet Gestard
                If MsgBox("Skype ist nicht gestartet! Möchten Sie Skype starten. Wenn -NEIN- kann der Sendebetrieb mit dem ATV-Player nur über HamNet gemacht werden", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ATV Player Start Info!") = vbNo Then    'Wir fragen of we de gebruiker Skype wil starten.
                    StartForm_Load_2()

                    Return
                End If

            End If
            ' Reached when Skype was already running or the user answered Yes. Any exception from
            ' the client is swallowed, and SkypeButton is then not enabled because its line is
            ' skipped.
            Try

                If AxSkype1.Client.IsRunning = False Then
                    AxSkype1.Client.Start(True, True)           'Wenn Wert "True"  dann Skype im Hintergrund starten
                End If
                SkypeButton.Enabled = True
            Catch xg As Exception

            End Try

            ' Only this path builds the full layout. Every other outcome of StartForm_Load ends in
            ' StartForm_Load_2.
            StartForm_Load_1()


        End If

        ' Internet can still be False here only when Check_Google was False, so this branch never
        ' runs after the one above.
        If Internet = False Then
            MessageBox.Show("Da keine Internetverbindung besteht können die aktuellen Updates nicht geladen werden. Diese müssen Sie ggf. manuell abfragen und laden. Link: www.relay-station.example. Sendebetrieb ist nur über Hamnet möglich", "Update Hinweis")
            ' The two checks together leave Label15 visible only when Button13's caption does not
            ' begin with "HAM-". "HAM-1" and "HAM-2" both end hidden, because the second check
            ' overrides the first.
            If Not Button13.Text = "HAM-1" Then
                Label15.Visible = True

            End If
            If Microsoft.VisualBasic.Left(Button13.Text, 4) = "HAM-" Then
                Label15.Visible = False

            End If

            ' Resets playback and the Skype timer to their stopped state, then switches to the
            ' reduced layout.
            Play = False
            AxVLCPlugin21.playlist.stop()
            SkypeButton.Enabled = False
            StartForm_Load_2()
        End If

        SysVolume = 100


    End Sub

    ''' <summary>
    ''' Reads the four config files of My Documents\ATV-config, one entry a line.
    ''' </summary>
    Friend Sub Load_Config()
        ' ReadAllLines throws when a file is missing, and nothing here catches it, so
        ' StartForm_Load stops at its first step. Each call replaces all four arrays, so calling
        ' it again reloads every file.
        lines = IO.File.ReadAllLines(pfad & "\ATV-config\Config.ini")
        lines9 = IO.File.ReadAllLines(pfad & "\ATV-config\HAMNET.ini")
        lines10 = IO.File.ReadAllLines(pfad & "\ATV-config\NETPING.ini")
        lines11 = IO.File.ReadAllLines(pfad & "\ATV-config\SKYPE.ini")
    End Sub

    Private Sub ping_internet()
        Check_Google = Erreichbar(0)
    End Sub

    Private Sub ping_evlerel()
        EVLEREL = Erreichbar(1)
    End Sub

    ''' <summary>
    ''' Pings the host of that NETPING.ini line; False where the ping fails.
    ''' </summary>
    Private Function Erreichbar(ByVal Zeile As Integer) As Boolean
        ' Ping throws for an unreachable or malformed host, and lines10(Zeile) throws when the
        ' array is too short. The Catch turns all of these into False, so callers only ever get a
        ' yes or no.
        Try
            Return My.Computer.Network.Ping(lines10(Zeile))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Start bank with Skype: captions, background pictures and title.
    ''' </summary>
    Private Sub StartForm_Load_1()
        ' Runs before the pictures and the title are set, so StartForm_Load_2 inherits the same
        ' start state.
        Bank()
        PictureBox11.Image = Form4.PictureBox2.Image
        PictureBox12.Image = Form4.PictureBox2.Image
        PictureBox16.Image = Form4.PictureBox2.Image
        Me.Text = " ATV Player Version " & Version & " by VALSAVIO / MELLERO "
    End Sub

    ''' <summary>
    ''' Start bank without Skype: as StartForm_Load_1, the call buttons disabled and the hint shown.
    ''' </summary>
    Private Sub StartForm_Load_2()
        ' Builds the shared layout first. It then only disables the four call buttons and shows
        ' Label2, which is the end state for every path without Skype and for the offline path.
        StartForm_Load_1()
        Button17.Enabled = False
        Button18.Enabled = False
        Button39.Enabled = False
        Button40.Enabled = False
        Label2.Visible = True
    End Sub

    Private Sub Stop_NSV()
        ' GetProcessesByName takes the name without ".exe" and returns every match. This kills
        ' every encoder Start_NSV launched when several buttons were green, and any other process
        ' of that name.
        For Each NSV As Process In Process.GetProcessesByName("NSVenc")
            NSV.Kill()
        Next
    End Sub





End Class
