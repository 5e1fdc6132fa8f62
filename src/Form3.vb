' Lets the user choose the video input of the Skype control on StartForm and edit the
' USB_Config.ini file under Documents\ATV-config. Buttons 1 to 4 each pass their own caption as
' the device name. Button5 swaps those buttons for an editor (TextBox1 with Button6 and Button7),
' and Button7 swaps them back. Every button handler first calls Button_Start, so only the newest
' choice stays highlighted.
Imports System.IO
Public Class Form3
    Dim pfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartForm.USB_Bank()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Errors here are skipped, so the button still turns green and beeps even if the Skype
        ' setting fails.
        On Error Resume Next
        Button_Start()
        Button1.BackColor = Color.GreenYellow
        StartForm.AxSkype1.Settings.VideoIn = Button1.Text
        Beep()
    End Sub
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        Button_Start()
        Button2.BackColor = Color.GreenYellow
        StartForm.AxSkype1.Settings.VideoIn = Button2.Text
        Beep()
    End Sub


    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        Button_Start()
        Button3.BackColor = Color.GreenYellow
        StartForm.AxSkype1.Settings.VideoIn = Button3.Text
        Beep()
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        Button_Start()
        Button4.BackColor = Color.GreenYellow
        StartForm.AxSkype1.Settings.VideoIn = Button4.Text
        Beep()
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        Button_Start()
        ' The device buttons are hidden so the form shows only one mode at a time.
        Button1.Visible = False
        Button2.Visible = False
        Button3.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Button6.Visible = True
        Button7.Visible = True
        TextBox1.Visible = True
        ' If the file cannot be opened, Reader stays Nothing and On Error Resume Next skips the
        ' read and close; the editor then closes again, so no old text can be saved over the file,
        ' and the Video options still open.
        Dim Reader As New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ATV-config\USB_Config.ini")
        TextBox1.Text = Reader.ReadToEnd
        Reader.Close()
        If Err.Number <> 0 Then Button7_Click_1(sender, e)
        StartForm.AxSkype1.Client.OpenOptionsDialog("Video")
    End Sub

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        On Error Resume Next
        Button_Start()
        ' This overwrites the whole file with the text box contents; if it cannot be created,
        ' nothing below runs, so Save shows no success.
        Dim Writer As New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ATV-config\USB_Config.ini")
        Writer.Write(TextBox1.Text)
        Writer.Close()
        ' Err.Number also catches errors from Write and Close, not only from opening the file.
        If Err.Number <> 0 Then Exit Sub
        ' StartForm.USB_Bank is called again so StartForm reads the saved file, as it does when
        ' this form loads.
        StartForm.USB_Bank()
        Button6.BackColor = Color.GreenYellow
        Button6.ForeColor = Color.Green
        ' Timer1 turns Button6 white again on its first tick, but the green text colour stays
        ' until the next Button_Start.
        Timer1.Enabled = True
        StartForm.AxSkype1.Client.OpenVideoTestDialog()
        StartForm.AxSkype1.Show()
    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        ' Button5 also calls this when loading fails, so it must not depend on the editor's state.
        Button_Start()
        Button1.Visible = True
        Button2.Visible = True
        Button3.Visible = True
        Button4.Visible = True
        Button5.Visible = True
        TextBox1.Visible = False
        Button6.Visible = False
        Button7.Visible = False
    End Sub
    Private Sub Button_Start()
        Button1.BackColor = Color.White
        Button2.BackColor = Color.White
        Button3.BackColor = Color.White
        Button4.BackColor = Color.White
        Button5.BackColor = Color.White
        Button6.BackColor = Color.White
        Button7.BackColor = Color.White
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Button6.BackColor = Color.White
        ' Disabling the timer makes each save flash only once.
        Timer1.Enabled = False
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Stops the StartForm VLC playback and sets StartForm.ConnectStream enabled.
        StartForm.AxVLCPlugin21.playlist.stop()
        StartForm.ConnectStream.Enabled = True
    End Sub
End Class
