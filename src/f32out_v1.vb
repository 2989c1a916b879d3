' Controls up to 32 outputs on a device reached over a serial port, with one button per output,
' and keeps the port settings and 32 labels in a file named AppMem. On load, LoadSettings fills
' the text boxes from that file, or falls back to port 1, 9600 baud and ID 1; cmdButSave writes
' the boxes back in the same field order. Each button click builds a command from the ID, its
' output number and its current color into UPort, then Port sends it and recolors whichever button
' the device's reply names. A button's color is thus both the shown state and the choice of the
' next command, and it changes only when a matching reply comes back.
Imports System.IO.Ports
Public Class f32out_v1
    ''' <summary>
    ''' Counts TimerTry ticks since the form loaded; it only advances when the pass check in the
    ''' Load handler fails.
    ''' </summary>
    Dim MyTryTime As Integer
    Dim SPass As String
    Dim Opt1, Opt2, Opt3 As String
    ''' <summary>
    ''' COM, BAUD and ID hold the port number, baud rate and device ID as strings, copied between
    ''' AppMem and the txtCom, txtBaud and txtID boxes; UPort holds the last command a button
    ''' handler built, for Port to send.
    ''' </summary>
    Dim COM, BAUD, ID, UPort As String
    Private Sub f32out_v1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "QuanoNo.com: " & Me.Name
        ' Must run before the check below, since it is what fills txtSPass from the file.
        Call LoadSettings()
        ' On a match with the fixed value the box is locked; otherwise it is replaced with "Try"
        ' and TimerTry starts. Because MySaveSettings stores txtSPass as it stands, saving in this
        ' state writes "Try" to the file, and the next load takes this branch again unless the
        ' value is typed in first.
        If txtSPass.Text = "SDS070162" Then
            txtSPass.Enabled = False
        Else
            txtSPass.Text = "Try"
            TimerTry.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Reads AppMem as a sequential file of 39 comma-delimited fields, in exactly the order
    ''' MySaveSettings writes them: port, baud, ID, three options, the pass text, then 32 names. Any
    ''' error, such as a missing file or too few fields, jumps to L1. Boxes filled before the error
    ''' keep what they got; the rest keep their designer text.
    ''' </summary>
    Private Sub LoadSettings()
        On Error GoTo L1
        ' File number 1 is also used by MySaveSettings, so it must be closed on every path out of
        ' here. The relative name resolves against the current directory.
        FileOpen(1, "AppMem", OpenMode.Input)
        Input(1, COM)
        Input(1, BAUD)
        Input(1, ID)
        ' From here on, fields go straight into controls rather than class fields, so they need no
        ' copy step at L0.
        Input(1, txtOpt1.Text)
        Input(1, txtOpt2.Text)
        Input(1, txtOpt3.Text)
        Input(1, txtSPass.Text)

        Input(1, txtName1.Text)
        Input(1, txtName2.Text)
        Input(1, txtName3.Text)
        Input(1, txtName4.Text)
        Input(1, txtName5.Text)
        Input(1, txtName6.Text)
        Input(1, txtName7.Text)
        Input(1, txtName8.Text)
        Input(1, txtName9.Text)
        Input(1, txtName10.Text)
        Input(1, txtName11.Text)
        Input(1, txtName12.Text)
        Input(1, txtName13.Text)
        Input(1, txtName14.Text)
        Input(1, txtName15.Text)
        Input(1, txtName16.Text)
        Input(1, txtName17.Text)
        Input(1, txtName18.Text)
        Input(1, txtName19.Text)
        Input(1, txtName20.Text)
        Input(1, txtName21.Text)
        Input(1, txtName22.Text)
        Input(1, txtName23.Text)
        Input(1, txtName24.Text)
        Input(1, txtName25.Text)
        Input(1, txtName26.Text)
        Input(1, txtName27.Text)
        Input(1, txtName28.Text)
        Input(1, txtName29.Text)
        Input(1, txtName30.Text)
        Input(1, txtName31.Text)
        Input(1, txtName32.Text)


        FileClose(1)
' Both the normal and the fallback path end here, so the three port boxes are filled from COM,
' BAUD and ID either way.
L0:
        txtCom.Text = COM
        txtBaud.Text = BAUD
        txtID.Text = ID
        Exit Sub
L1:
        ' Fallback defaults. The numbers are stored into String fields by implicit conversion, so
        ' COM becomes "1" and BAUD "9600", and they replace anything read before the error.
        COM = 1
        BAUD = 9600
        ID = 1
        ' Frees file number 1 for the next FileOpen in either method.
        FileClose(1)
        GoTo L0
    End Sub

    Private Sub TimerTry_Tick(sender As Object, e As EventArgs) Handles TimerTry.Tick
        ' Each tick adds one; at 720 ticks, End stops the whole application at once, so the trial
        ' lasts 720 times the timer's interval.
        MyTryTime = MyTryTime + 1
        If MyTryTime >= 720 Then End
    End Sub

    ''' <summary>
    ''' A Snow button sends H and a Lime button sends L. With txtID "1" and Button1 Snow, UPort
    ''' becomes "1O1H". If the back color is neither Snow nor Lime, UPort keeps whatever the last
    ''' click built and Port resends that command.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button1.BackColor = Color.Snow Then UPort = txtID.Text & "O1H"
        If Button1.BackColor = Color.Lime Then UPort = txtID.Text & "O1L"
        Call Port()
    End Sub
    ''' <summary>
    ''' Same pattern as Button1 with output number 2; every handler through Button32 differs only in
    ''' its number.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Button2.BackColor = Color.Snow Then UPort = txtID.Text & "O2H"
        If Button2.BackColor = Color.Lime Then UPort = txtID.Text & "O2L"
        Call Port()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Button3.BackColor = Color.Snow Then UPort = txtID.Text & "O3H"
        If Button3.BackColor = Color.Lime Then UPort = txtID.Text & "O3L"
        Call Port()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Button4.BackColor = Color.Snow Then UPort = txtID.Text & "O4H"
        If Button4.BackColor = Color.Lime Then UPort = txtID.Text & "O4L"
        Call Port()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Button5.BackColor = Color.Snow Then UPort = txtID.Text & "O5H"
        If Button5.BackColor = Color.Lime Then UPort = txtID.Text & "O5L"
        Call Port()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If Button6.BackColor = Color.Snow Then UPort = txtID.Text & "O6H"
        If Button6.BackColor = Color.Lime Then UPort = txtID.Text & "O6L"
        Call Port()
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Button9.BackColor = Color.Snow Then UPort = txtID.Text & "O9H"
        If Button9.BackColor = Color.Lime Then UPort = txtID.Text & "O9L"
        Call Port()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If Button10.BackColor = Color.Snow Then UPort = txtID.Text & "O10H"
        If Button10.BackColor = Color.Lime Then UPort = txtID.Text & "O10L"
        Call Port()
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Button11.BackColor = Color.Snow Then UPort = txtID.Text & "O11H"
        If Button11.BackColor = Color.Lime Then UPort = txtID.Text & "O11L"
        Call Port()
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If Button12.BackColor = Color.Snow Then UPort = txtID.Text & "O12H"
        If Button12.BackColor = Color.Lime Then UPort = txtID.Text & "O12L"
        Call Port()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        If Button13.BackColor = Color.Snow Then UPort = txtID.Text & "O13H"
        If Button13.BackColor = Color.Lime Then UPort = txtID.Text & "O13L"
        Call Port()
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If Button14.BackColor = Color.Snow Then UPort = txtID.Text & "O14H"
        If Button14.BackColor = Color.Lime Then UPort = txtID.Text & "O14L"
        Call Port()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If Button15.BackColor = Color.Snow Then UPort = txtID.Text & "O15H"
        If Button15.BackColor = Color.Lime Then UPort = txtID.Text & "O15L"
        Call Port()
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Button16.BackColor = Color.Snow Then UPort = txtID.Text & "O16H"
        If Button16.BackColor = Color.Lime Then UPort = txtID.Text & "O16L"
        Call Port()
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        If Button17.BackColor = Color.Snow Then UPort = txtID.Text & "O17H"
        If Button17.BackColor = Color.Lime Then UPort = txtID.Text & "O17L"
        Call Port()
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        If Button18.BackColor = Color.Snow Then UPort = txtID.Text & "O18H"
        If Button18.BackColor = Color.Lime Then UPort = txtID.Text & "O18L"
        Call Port()
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        If Button19.BackColor = Color.Snow Then UPort = txtID.Text & "O19H"
        If Button19.BackColor = Color.Lime Then UPort = txtID.Text & "O19L"
        Call Port()
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If Button20.BackColor = Color.Snow Then UPort = txtID.Text & "O20H"
        If Button20.BackColor = Color.Lime Then UPort = txtID.Text & "O20L"
        Call Port()
    End Sub
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        If Button21.BackColor = Color.Snow Then UPort = txtID.Text & "O21H"
        If Button21.BackColor = Color.Lime Then UPort = txtID.Text & "O21L"
        Call Port()
    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        If Button22.BackColor = Color.Snow Then UPort = txtID.Text & "O22H"
        If Button22.BackColor = Color.Lime Then UPort = txtID.Text & "O22L"
        Call Port()
    End Sub
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        If Button23.BackColor = Color.Snow Then UPort = txtID.Text & "O23H"
        If Button23.BackColor = Color.Lime Then UPort = txtID.Text & "O23L"
        Call Port()
    End Sub
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        If Button24.BackColor = Color.Snow Then UPort = txtID.Text & "O24H"
        If Button24.BackColor = Color.Lime Then UPort = txtID.Text & "O24L"
        Call Port()
    End Sub
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        If Button25.BackColor = Color.Snow Then UPort = txtID.Text & "O25H"
        If Button25.BackColor = Color.Lime Then UPort = txtID.Text & "O25L"
        Call Port()
    End Sub
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        If Button26.BackColor = Color.Snow Then UPort = txtID.Text & "O26H"
        If Button26.BackColor = Color.Lime Then UPort = txtID.Text & "O26L"
        Call Port()
    End Sub
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        If Button27.BackColor = Color.Snow Then UPort = txtID.Text & "O27H"
        If Button27.BackColor = Color.Lime Then UPort = txtID.Text & "O27L"
        Call Port()
    End Sub
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        If Button28.BackColor = Color.Snow Then UPort = txtID.Text & "O28H"
        If Button28.BackColor = Color.Lime Then UPort = txtID.Text & "O28L"
        Call Port()
    End Sub
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If Button29.BackColor = Color.Snow Then UPort = txtID.Text & "O29H"
        If Button29.BackColor = Color.Lime Then UPort = txtID.Text & "O29L"
        Call Port()
    End Sub
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        If Button30.BackColor = Color.Snow Then UPort = txtID.Text & "O30H"
        If Button30.BackColor = Color.Lime Then UPort = txtID.Text & "O30L"
        Call Port()
    End Sub
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        If Button31.BackColor = Color.Snow Then UPort = txtID.Text & "O31H"
        If Button31.BackColor = Color.Lime Then UPort = txtID.Text & "O31L"
        Call Port()
    End Sub
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        If Button32.BackColor = Color.Snow Then UPort = txtID.Text & "O32H"
        If Button32.BackColor = Color.Lime Then UPort = txtID.Text & "O32L"
        Call Port()
    End Sub


    ''' <summary>
    ''' Same pattern for output 7. Button7 and Button8 sit after Button32 in the file, which has no
    ''' effect on behavior.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If Button7.BackColor = Color.Snow Then UPort = txtID.Text & "O7H"
        If Button7.BackColor = Color.Lime Then UPort = txtID.Text & "O7L"
        Call Port()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If Button8.BackColor = Color.Snow Then UPort = txtID.Text & "O8H"
        If Button8.BackColor = Color.Lime Then UPort = txtID.Text & "O8L"
        Call Port()
    End Sub

    Private Sub cmdButSave_Click(sender As Object, e As EventArgs) Handles cmdButSave.Click
        Call MySaveSettings()
    End Sub

    ''' <summary>
    ''' Copies the three port boxes into COM, BAUD and ID first, then rewrites AppMem from scratch,
    ''' since Output mode replaces the file. Write quotes each string and separates fields with
    ''' commas, which Input in LoadSettings splits back field by field. The 39 values must keep this
    ''' order and count for the two methods to agree.
    ''' </summary>
    Private Sub MySaveSettings()
        COM = txtCom.Text
        BAUD = txtBaud.Text
        ID = txtID.Text

        FileOpen(1, "AppMem", OpenMode.Output)
        Write(1, COM, BAUD, ID, txtOpt1.Text, txtOpt2.Text, txtOpt3.Text, txtSPass.Text)
        Write(1, txtName1.Text, txtName2.Text, txtName3.Text, txtName4.Text)
        Write(1, txtName5.Text, txtName6.Text, txtName7.Text, txtName8.Text)
        Write(1, txtName9.Text, txtName10.Text, txtName11.Text, txtName12.Text)
        Write(1, txtName13.Text, txtName14.Text, txtName15.Text, txtName16.Text)
        Write(1, txtName17.Text, txtName18.Text, txtName19.Text, txtName20.Text)
        Write(1, txtName21.Text, txtName22.Text, txtName23.Text, txtName24.Text)
        Write(1, txtName25.Text, txtName26.Text, txtName27.Text, txtName28.Text)
        Write(1, txtName29.Text, txtName30.Text, txtName31.Text, txtName32.Text)

        FileClose(1)
    End Sub
    ''' <summary>
    ''' Sends the command in UPort and reads one reply line, opening and closing the port on every
    ''' call. Closing at the end of both paths matters because PortName cannot be set while the port
    ''' is open, so the next call would otherwise fail at the PortName line.
    ''' </summary>
    Private Sub Port()
        Dim Reply As String

        txtMsg.Text = "Send..."
        ' From here, any error goes to L0: a bad port name, non-numeric baud text, a port that
        ' won't open, or a read timeout.
        On Error GoTo L0
        SerialPort1.PortName = "COM" & txtCom.Text
        ' The text is converted to Integer implicitly; text such as "abc" throws and lands in L0.
        SerialPort1.BaudRate = txtBaud.Text
        SerialPort1.Open()
        ' The command is framed by carriage returns: a bare CR first, then UPort followed by CR.
        SerialPort1.Write(vbCr)
        SerialPort1.Write(UPort & vbCr)
        ' Set after the writes but before ReadLine, the only call it governs here. If no newline
        ' arrives within 2000 ms, ReadLine throws and the L0 message is shown.
        SerialPort1.ReadTimeout = 2000

        ' ReadLine reads up to the port's NewLine, "\n" by default, and drops it.
        Reply = SerialPort1.ReadLine
        txtMsg.Text = Reply
        ' txtMsg already shows the raw reply. This drops the last remaining character, so "1O3H" &
        ' vbCr becomes "1O3H". An empty reply gives a length of -1, which Left rejects with an
        ' error, ending in L0.
        Reply = Strings.Left(Reply, Len(Reply) - 1)

        ' Each pair maps the device's echo to a color: H makes the button Lime and L makes it
        ' Snow, so the next click on that button sends the opposite letter. With ID "1", the reply
        ' "1O3H" turns Button3 Lime. Any button can be updated, not only the one clicked; a reply
        ' matching none of the 64 strings changes no color.
        If Reply = txtID.Text & "O1H" Then Button1.BackColor = Color.Lime
        If Reply = txtID.Text & "O1L" Then Button1.BackColor = Color.Snow

        If Reply = txtID.Text & "O2H" Then Button2.BackColor = Color.Lime
        If Reply = txtID.Text & "O2L" Then Button2.BackColor = Color.Snow

        If Reply = txtID.Text & "O3H" Then Button3.BackColor = Color.Lime
        If Reply = txtID.Text & "O3L" Then Button3.BackColor = Color.Snow

        If Reply = txtID.Text & "O4H" Then Button4.BackColor = Color.Lime
        If Reply = txtID.Text & "O4L" Then Button4.BackColor = Color.Snow

        If Reply = txtID.Text & "O5H" Then Button5.BackColor = Color.Lime
        If Reply = txtID.Text & "O5L" Then Button5.BackColor = Color.Snow

        If Reply = txtID.Text & "O6H" Then Button6.BackColor = Color.Lime
        If Reply = txtID.Text & "O6L" Then Button6.BackColor = Color.Snow

        If Reply = txtID.Text & "O7H" Then Button7.BackColor = Color.Lime
        If Reply = txtID.Text & "O7L" Then Button7.BackColor = Color.Snow

        If Reply = txtID.Text & "O8H" Then Button8.BackColor = Color.Lime
        If Reply = txtID.Text & "O8L" Then Button8.BackColor = Color.Snow

        If Reply = txtID.Text & "O9H" Then Button9.BackColor = Color.Lime
        If Reply = txtID.Text & "O9L" Then Button9.BackColor = Color.Snow

        If Reply = txtID.Text & "O10H" Then Button10.BackColor = Color.Lime
        If Reply = txtID.Text & "O10L" Then Button10.BackColor = Color.Snow

        If Reply = txtID.Text & "O11H" Then Button11.BackColor = Color.Lime
        If Reply = txtID.Text & "O11L" Then Button11.BackColor = Color.Snow

        If Reply = txtID.Text & "O12H" Then Button12.BackColor = Color.Lime
        If Reply = txtID.Text & "O12L" Then Button12.BackColor = Color.Snow

        If Reply = txtID.Text & "O13H" Then Button13.BackColor = Color.Lime
        If Reply = txtID.Text & "O13L" Then Button13.BackColor = Color.Snow

        If Reply = txtID.Text & "O14H" Then Button14.BackColor = Color.Lime
        If Reply = txtID.Text & "O14L" Then Button14.BackColor = Color.Snow

        If Reply = txtID.Text & "O15H" Then Button15.BackColor = Color.Lime
        If Reply = txtID.Text & "O15L" Then Button15.BackColor = Color.Snow

        If Reply = txtID.Text & "O16H" Then Button16.BackColor = Color.Lime
        If Reply = txtID.Text & "O16L" Then Button16.BackColor = Color.Snow

        If Reply = txtID.Text & "O17H" Then Button17.BackColor = Color.Lime
        If Reply = txtID.Text & "O17L" Then Button17.BackColor = Color.Snow

        If Reply = txtID.Text & "O18H" Then Button18.BackColor = Color.Lime
        If Reply = txtID.Text & "O18L" Then Button18.BackColor = Color.Snow

        If Reply = txtID.Text & "O19H" Then Button19.BackColor = Color.Lime
        If Reply = txtID.Text & "O19L" Then Button19.BackColor = Color.Snow

        If Reply = txtID.Text & "O20H" Then Button20.BackColor = Color.Lime
        If Reply = txtID.Text & "O20L" Then Button20.BackColor = Color.Snow

        If Reply = txtID.Text & "O21H" Then Button21.BackColor = Color.Lime
        If Reply = txtID.Text & "O21L" Then Button21.BackColor = Color.Snow

        If Reply = txtID.Text & "O22H" Then Button22.BackColor = Color.Lime
        If Reply = txtID.Text & "O22L" Then Button22.BackColor = Color.Snow

        If Reply = txtID.Text & "O23H" Then Button23.BackColor = Color.Lime
        If Reply = txtID.Text & "O23L" Then Button23.BackColor = Color.Snow

        If Reply = txtID.Text & "O24H" Then Button24.BackColor = Color.Lime
        If Reply = txtID.Text & "O24L" Then Button24.BackColor = Color.Snow

        If Reply = txtID.Text & "O25H" Then Button25.BackColor = Color.Lime
        If Reply = txtID.Text & "O25L" Then Button25.BackColor = Color.Snow

        If Reply = txtID.Text & "O26H" Then Button26.BackColor = Color.Lime
        If Reply = txtID.Text & "O26L" Then Button26.BackColor = Color.Snow

        If Reply = txtID.Text & "O27H" Then Button27.BackColor = Color.Lime
        If Reply = txtID.Text & "O27L" Then Button27.BackColor = Color.Snow

        If Reply = txtID.Text & "O28H" Then Button28.BackColor = Color.Lime
        If Reply = txtID.Text & "O28L" Then Button28.BackColor = Color.Snow

        If Reply = txtID.Text & "O29H" Then Button29.BackColor = Color.Lime
        If Reply = txtID.Text & "O29L" Then Button29.BackColor = Color.Snow

        If Reply = txtID.Text & "O30H" Then Button30.BackColor = Color.Lime
        If Reply = txtID.Text & "O30L" Then Button30.BackColor = Color.Snow

        If Reply = txtID.Text & "O31H" Then Button31.BackColor = Color.Lime
        If Reply = txtID.Text & "O31L" Then Button31.BackColor = Color.Snow

        If Reply = txtID.Text & "O32H" Then Button32.BackColor = Color.Lime
        If Reply = txtID.Text & "O32L" Then Button32.BackColor = Color.Snow


        ' Closing on success lets the next call set PortName again.
        SerialPort1.Close()
        Exit Sub
L0:
        ' Replaces "Send..." with a fixed message and closes the port so a later call can reopen
        ' it; button colors stay as they were.
        txtMsg.Text = "COM-BAUD-ID settings or Timeout Error!"
        SerialPort1.Close()
    End Sub
End Class
