''' <summary>
''' Drives eight outputs on a device over a serial port from a form, with the port settings, option
''' fields and output names kept in the AppMem file. LoadSettings fills the form at load, and
''' MySaveSettings writes it back in the same field order. Each ButtonN_Click builds a command in
''' UPort from the ID, the output number and H or L, picked by the button's colour. Port then sends
''' it and recolours the buttons from the device's echoed reply. Unless txtSPass holds one fixed
''' text, TimerTry ends the application after 720 ticks.
''' </summary>
Public Class f8out_v1
    ''' <summary>
    ''' Counts TimerTry ticks. It is never reset, so the countdown runs for the whole session.
    ''' </summary>
    Dim MyTryTime As Integer
    ''' <summary>
    ''' UPort is written by a ButtonN_Click handler and read by Port, so it must be set before Port
    ''' is called.
    ''' </summary>
    Dim SPass, Opt1, Opt2, Opt3, COM, BAUD, ID, UPort As String


    Private Sub f8out_v1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "vendor.example: " & Me.Name
        LoadSettings()

        ' Any other text, including what AppMem held, is replaced with "Try". Since MySaveSettings
        ' writes txtSPass back, a later save stores "Try".
        If txtSPass.Text = "UNLOCK_CODE_PLACEHOLDER" Then
            txtSPass.Enabled = False
        Else
            txtSPass.Text = "Try"
            TimerTry.Enabled = True
        End If

    End Sub

    Private Sub LoadSettings()
        On Error GoTo L1
        ' Fields must be read in the same order MySaveSettings writes them. Any failure, such as
        ' no AppMem file, jumps to L1. Text boxes read before it keep their values, and COM, BAUD
        ' and ID get their defaults.
        FileOpen(1, "AppMem", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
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

        FileClose(1)
' Both the success and the failure paths pass through here, so the text boxes always show COM,
' BAUD and ID.
L0:
        txtCom.Text = COM
        txtBaud.Text = BAUD
        txtID.Text = ID
        Exit Sub
L1:
        ' The numbers become strings because the fields are String. The defaults give port COM1,
        ' 9600 baud and ID 1.
        COM = 1
        BAUD = 9600
        ID = 1

        ' This closes file 1 in case the error came after FileOpen succeeded.
        FileClose(1)
        GoTo L0
    End Sub
    Private Sub TimerTry_Tick(sender As Object, e As EventArgs) Handles TimerTry.Tick

        MyTryTime += 1
        ' End stops the whole application at once, without running the form's closing events.
        If MyTryTime >= 720 Then
            End
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Snow means the output is off, so ID "3" on a Snow button sends "3O1H" and on a Lime
        ' button sends "3O1L". With any other colour UPort keeps its last value, and Port resends
        ' the previous command.
        If Button1.BackColor = Color.Snow Then UPort = txtID.Text + "O1H"
        If Button1.BackColor = Color.Lime Then UPort = txtID.Text + "O1L"
        Port()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Button2.BackColor = Color.Snow Then UPort = txtID.Text + "O2H"
        If Button2.BackColor = Color.Lime Then UPort = txtID.Text + "O2L"
        Port()
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Button3.BackColor = Color.Snow Then UPort = txtID.Text + "O3H"
        If Button3.BackColor = Color.Lime Then UPort = txtID.Text + "O3L"
        Port()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Button4.BackColor = Color.Snow Then UPort = txtID.Text + "O4H"
        If Button4.BackColor = Color.Lime Then UPort = txtID.Text + "O4L"
        Port()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Button5.BackColor = Color.Snow Then UPort = txtID.Text + "O5H"
        If Button5.BackColor = Color.Lime Then UPort = txtID.Text + "O5L"
        Port()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If Button6.BackColor = Color.Snow Then UPort = txtID.Text + "O6H"
        If Button6.BackColor = Color.Lime Then UPort = txtID.Text + "O6L"
        Port()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If Button7.BackColor = Color.Snow Then UPort = txtID.Text + "O7H"
        If Button7.BackColor = Color.Lime Then UPort = txtID.Text + "O7L"
        Port()
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If Button8.BackColor = Color.Snow Then UPort = txtID.Text + "O8H"
        If Button8.BackColor = Color.Lime Then UPort = txtID.Text + "O8L"
        Port()
    End Sub

    Private Sub cmdButSave_Click(sender As Object, e As EventArgs) Handles cmdButSave.Click
        MySaveSettings()
    End Sub
    Private Sub MySaveSettings()
        COM = txtCom.Text
        BAUD = txtBaud.Text
        ID = txtID.Text
        FileOpen(1, "AppMem", OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
        ' Write emits quoted, comma-separated fields. Input reads them field by field, so this
        ' split into three lines doesn't matter, only the order does.
        Write(1, COM, BAUD, ID, txtOpt1.Text, txtOpt2.Text, txtOpt3.Text, txtSPass.Text)
        Write(1, txtName1.Text, txtName2.Text, txtName3.Text, txtName4.Text)
        Write(1, txtName5.Text, txtName6.Text, txtName7.Text, txtName8.Text)
        FileClose(1)

    End Sub


    Private Sub Port()

        txtMsg.Text = "Send..."
        ' Any error below jumps to L0, such as a bad port name, a non-numeric baud, a failed Open
        ' or a ReadLine timeout.
        On Error GoTo L0

        SerialPort1.PortName = "COM" + txtCom.Text
        SerialPort1.BaudRate = txtBaud.Text
        SerialPort1.Open()
        ' A lone carriage return goes out before the command itself.
        SerialPort1.Write(vbCr)

        SerialPort1.Write(UPort & vbCr)
        ' ReadLine waits 2000 ms at most, and a timeout raises an error that lands at L0.
        SerialPort1.ReadTimeout = 2000
        Dim Reply As String
        Reply = SerialPort1.ReadLine
        txtMsg.Text = Reply

        ' ReadLine leaves the reply's trailing character in place, so one character is cut: "3O1H"
        ' plus a carriage return becomes "3O1H".
        Reply = Strings.Left(Reply, Len(Reply) - 1)
        ' Only an echo of the ID plus a command changes a colour. H turns the button Lime and L
        ' turns it Snow, so the next click sends the opposite command. Any other reply is shown
        ' but changes no colour.
        If Reply = txtID.Text + "O1H" Then Button1.BackColor = Color.Lime
        If Reply = txtID.Text + "O1L" Then Button1.BackColor = Color.Snow
        If Reply = txtID.Text + "O2H" Then Button2.BackColor = Color.Lime
        If Reply = txtID.Text + "O2L" Then Button2.BackColor = Color.Snow
        If Reply = txtID.Text + "O3H" Then Button3.BackColor = Color.Lime
        If Reply = txtID.Text + "O3L" Then Button3.BackColor = Color.Snow
        If Reply = txtID.Text + "O4H" Then Button4.BackColor = Color.Lime
        If Reply = txtID.Text + "O4L" Then Button4.BackColor = Color.Snow
        If Reply = txtID.Text + "O5H" Then Button5.BackColor = Color.Lime
        If Reply = txtID.Text + "O5L" Then Button5.BackColor = Color.Snow
        If Reply = txtID.Text + "O6H" Then Button6.BackColor = Color.Lime
        If Reply = txtID.Text + "O6L" Then Button6.BackColor = Color.Snow
        If Reply = txtID.Text + "O7H" Then Button7.BackColor = Color.Lime
        If Reply = txtID.Text + "O7L" Then Button7.BackColor = Color.Snow
        If Reply = txtID.Text + "O8H" Then Button8.BackColor = Color.Lime
        If Reply = txtID.Text + "O8L" Then Button8.BackColor = Color.Snow

        ' The port is opened and closed for every command, so no connection stays open between
        ' clicks.
        SerialPort1.Close()

        Exit Sub
L0:
        txtMsg.Text = "COM-BAUD-ID settings or Timeout Error!"

        SerialPort1.Close()
    End Sub

End Class
