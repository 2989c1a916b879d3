Public Class f16out_v1
    ''' <summary>
    ''' MyTryTime counts TimerTry ticks. It starts at 0 and is only ever incremented, so the
    ''' shutdown in TimerTry_Tick fires once, after a fixed number of ticks.
    ''' </summary>
    Dim MyTryTime As Integer
    Dim SPass As String
    Dim Opt1 As String
    Dim Opt2 As String
    Dim Opt3 As String
    ''' <summary>
    ''' COM, BAUD and ID hold the port number, baud rate and device ID as strings. They pass between
    ''' the AppMem file and the txtCom, txtBaud and txtID boxes.
    ''' </summary>
    Dim COM As String
    Dim BAUD As String
    Dim ID As String
    ''' <summary>
    ''' UPort holds the command built by the last button click, and Port sends it. Each click
    ''' handler sets it just before calling Port.
    ''' </summary>
    Dim UPort As String

    Private Sub f16out_v1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "QuanoNo.com: " & Me.Name

        ' Settings are loaded before the pass check because txtSPass.Text is filled from AppMem.
        Call LoadSettings()

        ' A pass field that matches the fixed value is locked. Otherwise it is overwritten with
        ' "Try" and the tick counter starts. MySaveSettings writes txtSPass.Text, so a later save
        ' stores "Try".
        If txtSPass.Text = "SDS070162" Then
            txtSPass.Enabled = False
        Else
            txtSPass.Text = "Try"
            TimerTry.Enabled = True
        End If
    End Sub

    Private Sub LoadSettings()
        ' Any error while reading, such as a missing AppMem file or too few fields, jumps to L1.
        On Error GoTo L1

        ' Fields are read in exactly the order MySaveSettings writes them: COM, BAUD, ID, three
        ' option fields, the pass field, then sixteen names. Changing either side alone shifts
        ' every later value.
        FileOpen(1, "AppMem", OpenMode.Input)
        Input(1, COM)
        Input(1, BAUD)
        Input(1, ID)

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

        FileClose(1)
' L0 is reached after a good read and also after the L1 fallback, so the three setting boxes are
' filled either way.
L0:     txtCom.Text = COM
        txtBaud.Text = BAUD
        txtID.Text = ID

        Exit Sub
' The defaults are port 1, 9600 baud and ID 1, and the numbers become strings on assignment. Text
' boxes read before the error keep what was read. Later ones keep the text they already had.
L1:     COM = 1
        BAUD = 9600
        ID = 1
        FileClose(1)
        GoTo L0
    End Sub
    Private Sub TimerTry_Tick(sender As Object, e As EventArgs) Handles TimerTry.Tick
        Dim TT As Integer
        MyTryTime = MyTryTime + 1
        TT = 60 * 12
        ' 60 * 12 = 720 ticks. Once MyTryTime reaches 720, End stops the whole application at
        ' once, without the usual form closing.
        If MyTryTime >= TT Then
            End
        End If
    End Sub
    ''' <summary>
    ''' The button colour stores the output state. Snow sends the high command and Lime sends the
    ''' low one; for example, with ID "1" a Snow Button1 sends "1O1H". If the colour is neither,
    ''' UPort keeps its previous value and Port resends the last command.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button1.BackColor = Color.Snow Then UPort = txtID.Text & "O1H"
        If Button1.BackColor = Color.Lime Then UPort = txtID.Text & "O1L"
        Call Port()
    End Sub

    ''' <summary>
    ''' Each remaining button handler follows the same pattern, and the number in the command
    ''' matches the button's number.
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
    ''' The text boxes are copied into COM, BAUD and ID first, so the fields match what is written.
    ''' </summary>
    Private Sub MySaveSettings()
        COM = txtCom.Text
        BAUD = txtBaud.Text
        ID = txtID.Text

        'Open file for output.
        FileOpen(1, "AppMem", OpenMode.Output, OpenAccess.Default)
        ' OpenMode.Output replaces the whole file. Write wraps each string in quotes and separates
        ' fields with commas, so a name that contains a comma still reads back as one field.
        Write(1, COM, BAUD, ID, txtOpt1.Text, txtOpt2.Text, txtOpt3.Text, txtSPass.Text)
        Write(1, txtName1.Text, txtName2.Text, txtName3.Text, txtName4.Text)
        Write(1, txtName5.Text, txtName6.Text, txtName7.Text, txtName8.Text)
        Write(1, txtName9.Text, txtName10.Text, txtName11.Text, txtName12.Text)
        Write(1, txtName13.Text, txtName14.Text, txtName15.Text, txtName16.Text)
        FileClose(1)
    End Sub

    Private Sub Port()
        Dim RecMes As String

        txtMsg.Text = "Send..."
        ' The handler is set after "Send..." is shown. From here on, a bad port name, non-numeric
        ' baud text, an open failure or a read timeout all end at L0.
        On Error GoTo L0

        ' For example, txtCom "3" gives port name "COM3". The baud text is converted implicitly,
        ' and text that cannot be converted raises an error.
        SerialPort1.PortName = "COM" + txtCom.Text
        SerialPort1.BaudRate = txtBaud.Text
        SerialPort1.Open()
        ' A bare carriage return goes out before the command, and the command itself ends with a
        ' carriage return.
        SerialPort1.Write(vbCr)

        SerialPort1.Write(UPort & vbCr)
        ' The 2000 ms timeout applies to the ReadLine below. If no complete line arrives in time,
        ' a timeout error sends control to L0.
        SerialPort1.ReadTimeout = 2000
        ' ReadLine waits for the port's NewLine sequence and returns the text before it. The raw
        ' reply is shown in txtMsg before any trimming.
        RecMes = SerialPort1.ReadLine
        txtMsg.Text = RecMes
        ' The last character is dropped before comparing, so "1O3H" plus one trailing character
        ' becomes "1O3H". An empty reply gives a length of -1, Left raises an error, and control
        ' goes to L0.
        RecMes = Microsoft.VisualBasic.Left(RecMes, Len(RecMes) - 1)

        ' A button's colour changes only when the reply equals the ID plus that button's command.
        ' H turns it Lime and L turns it Snow, so the next click sends the opposite command. Any
        ' other reply leaves every colour unchanged.
        If RecMes = txtID.Text & "O1H" Then Button1.BackColor = Color.Lime
        If RecMes = txtID.Text & "O1L" Then Button1.BackColor = Color.Snow
        If RecMes = txtID.Text & "O2H" Then Button2.BackColor = Color.Lime
        If RecMes = txtID.Text & "O2L" Then Button2.BackColor = Color.Snow
        If RecMes = txtID.Text & "O3H" Then Button3.BackColor = Color.Lime
        If RecMes = txtID.Text & "O3L" Then Button3.BackColor = Color.Snow
        If RecMes = txtID.Text & "O4H" Then Button4.BackColor = Color.Lime
        If RecMes = txtID.Text & "O4L" Then Button4.BackColor = Color.Snow
        If RecMes = txtID.Text & "O5H" Then Button5.BackColor = Color.Lime
        If RecMes = txtID.Text & "O5L" Then Button5.BackColor = Color.Snow
        If RecMes = txtID.Text & "O6H" Then Button6.BackColor = Color.Lime
        If RecMes = txtID.Text & "O6L" Then Button6.BackColor = Color.Snow
        If RecMes = txtID.Text & "O7H" Then Button7.BackColor = Color.Lime
        If RecMes = txtID.Text & "O7L" Then Button7.BackColor = Color.Snow
        If RecMes = txtID.Text & "O8H" Then Button8.BackColor = Color.Lime
        If RecMes = txtID.Text & "O8L" Then Button8.BackColor = Color.Snow
        If RecMes = txtID.Text & "O9H" Then Button9.BackColor = Color.Lime
        If RecMes = txtID.Text & "O9L" Then Button9.BackColor = Color.Snow
        If RecMes = txtID.Text & "O10H" Then Button10.BackColor = Color.Lime
        If RecMes = txtID.Text & "O10L" Then Button10.BackColor = Color.Snow
        If RecMes = txtID.Text & "O11H" Then Button11.BackColor = Color.Lime
        If RecMes = txtID.Text & "O11L" Then Button11.BackColor = Color.Snow
        If RecMes = txtID.Text & "O12H" Then Button12.BackColor = Color.Lime
        If RecMes = txtID.Text & "O12L" Then Button12.BackColor = Color.Snow
        If RecMes = txtID.Text & "O13H" Then Button13.BackColor = Color.Lime
        If RecMes = txtID.Text & "O13L" Then Button13.BackColor = Color.Snow
        If RecMes = txtID.Text & "O14H" Then Button14.BackColor = Color.Lime
        If RecMes = txtID.Text & "O14L" Then Button14.BackColor = Color.Snow
        If RecMes = txtID.Text & "O15H" Then Button15.BackColor = Color.Lime
        If RecMes = txtID.Text & "O15L" Then Button15.BackColor = Color.Snow
        If RecMes = txtID.Text & "O16H" Then Button16.BackColor = Color.Lime
        If RecMes = txtID.Text & "O16L" Then Button16.BackColor = Color.Snow

        ' The port is closed after every successful exchange so the next click can open it again,
        ' and Exit Sub skips the error text.
        SerialPort1.Close()
        Exit Sub
' Every failure shows this one message. The port is closed here too, so a failed attempt does not
' leave it open for the next click.
L0:     txtMsg.Text = "COM-BAUD-ID settings or Timeout Error!"
        SerialPort1.Close()
    End Sub

End Class
