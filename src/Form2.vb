' Edits four text files in the ATV-config folder under the user's Documents folder through one
' text box. On load the form shows Config.ini, and each of Button3 to Button6 loads its own file
' and marks itself LimeGreen. Button1 writes the text box back to the file whose button is
' LimeGreen. After a write, Timer1 runs once to reset Button1's colour and call StartForm's
' Load_Config and then Bank. Button2 reloads Config.ini and hides the form instead of closing it.
Imports System.IO

Public Class Form2
    Private pfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Private n As Integer
    Dim URL_Adr(96) As String


    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This handler also covers errors raised inside Load_Config, which has none of its own, so
        ' a missing Config.ini leaves the text box unchanged instead of stopping the load.
        On Error Resume Next
        Me.TopMost = True
        Me.Enabled = True

        Call Load_Config()
    End Sub

    Private Sub Load_Config()
        ' With no handler here, a missing or locked file raises an error to the caller. When the
        ' call comes from Button2_Click, nothing catches that error.
        Dim SDat As StreamReader = New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\Config.ini")
        TextBox1.Text = SDat.ReadToEnd

        SDat.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call Load_Config()
        ' Hiding keeps this form instance and its button colours, so the next time it is shown the
        ' last selection is still marked.
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' The button colour is the only record of which file is selected. If no selector is
        ' LimeGreen, Button1 writes nothing and the timer never starts.
        If Button3.BackColor = Color.LimeGreen Then
            ' StreamWriter replaces the whole file, or creates it if it is absent. A missing
            ' ATV-config folder raises an unhandled error here.
            Dim SDat As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\Config.ini")

            SDat.Write(TextBox1.Text)
            SDat.Close()
            Button1.BackColor = Color.GreenYellow
            ' The GreenYellow colour stays until the timer's next tick turns it back to White.
            Timer1.Enabled = True
        End If
        If Button4.BackColor = Color.LimeGreen Then
            Dim SDat As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\HAMNET.ini")

            SDat.Write(TextBox1.Text)
            SDat.Close()
            Button1.BackColor = Color.GreenYellow
            Timer1.Enabled = True
        End If
        If Button5.BackColor = Color.LimeGreen Then
            Dim SDat As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\NETPING.ini")

            SDat.Write(TextBox1.Text)
            SDat.Close()
            Button1.BackColor = Color.GreenYellow
            Timer1.Enabled = True
        End If
        If Button6.BackColor = Color.LimeGreen Then
            Dim SDat As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\SKYPE.ini")

            SDat.Write(TextBox1.Text)
            SDat.Close()
            Button1.BackColor = Color.GreenYellow
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes each save produce exactly one tick.
        Timer1.Enabled = False
        Button1.BackColor = Color.White
        StartForm.Load_Config()

        StartForm.Bank()
    End Sub

    ''' <summary>
    ''' Each selector sets the others White before turning itself LimeGreen, so at most one file is
    ''' written on Save. The text box is emptied first, so where the file is missing it stays empty,
    ''' and Save creates the file from what is typed there.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' If the file is missing, creating SDat fails and SDat stays Nothing. The ReadToEnd and
        ' Close calls then fail too and are skipped as well.
        On Error Resume Next
        Button4.BackColor = Color.White
        Button5.BackColor = Color.White
        Button6.BackColor = Color.White
        Button3.BackColor = Color.LimeGreen
        TextBox1.Text = ""
        Dim SDat As StreamReader = New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\Config.ini")
        TextBox1.Text = SDat.ReadToEnd

        SDat.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error Resume Next
        Button3.BackColor = Color.White
        Button5.BackColor = Color.White
        Button6.BackColor = Color.White
        Button4.BackColor = Color.LimeGreen
        TextBox1.Text = ""
        Dim SDat As StreamReader = New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\HAMNET.ini")
        TextBox1.Text = SDat.ReadToEnd

        SDat.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        On Error Resume Next
        Button3.BackColor = Color.White
        Button4.BackColor = Color.White
        Button6.BackColor = Color.White
        Button5.BackColor = Color.LimeGreen
        TextBox1.Text = ""
        Dim SDat As StreamReader = New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\NETPING.ini")
        TextBox1.Text = SDat.ReadToEnd

        SDat.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Button3.BackColor = Color.White
        Button4.BackColor = Color.White
        Button5.BackColor = Color.White
        Button6.BackColor = Color.LimeGreen
        TextBox1.Text = ""
        Dim SDat As StreamReader = New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ATV-config\SKYPE.ini")
        TextBox1.Text = SDat.ReadToEnd

        SDat.Close()
    End Sub

    Private Sub Transparentes_label2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Transparentes_label2.MouseClick
        ' Only a right-click acts, and only while Button4 (HAMNET.ini) is selected; it shows Form4
        ' minimized.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Button4.BackColor = Color.LimeGreen Then

                Form4.Enabled = True
                Form4.Visible = True
                Form4.WindowState = FormWindowState.Minimized
            End If
        End If
    End Sub
End Class
