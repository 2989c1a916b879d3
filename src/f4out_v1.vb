''' <summary>
''' Drives a four-output device on a serial port: each of four buttons sends an on or off command
''' for its output, then recolours itself from the device's echoed reply. Port, baud, ID, option,
''' password and name fields persist in the file AppMem, which MySaveSettings writes and
''' LoadSettings reads back on load. Unless the stored password matches a fixed code, the password
''' box is reset and TimerTry ends the program after 720 ticks.
''' </summary>
Public Class f4out_v1

    'Load all settings from Memory
    'For firs time Save all
    Dim MyTryTime As Integer

    Private Sub f4out_v1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "devicetools.example: " & Me.Name
        LoadSettings()

        If txtSPass.Text = "SDS070162" Then
            txtSPass.Enabled = False
        Else : txtSPass.Text = "Try"
            TimerTry.Enabled = True
        End If


    End Sub


    'Load Settings
    Dim COM, BAUD, ID, SPass As String
    Dim Opt1, Opt2, Opt3 As String

    ''' <summary>
    ''' Fields are read in the exact order MySaveSettings writes them. COM, BAUD and ID pass through
    ''' the string fields and reach their text boxes at L0; the rest load straight into their boxes.
    ''' </summary>
    Private Sub LoadSettings()
        On Error GoTo L1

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
        FileClose(1)

L0:
        txtCom.Text = COM
        txtBaud.Text = BAUD
        txtID.Text = ID
        Exit Sub

' Any read error lands here, such as no AppMem file on a first run. The defaults become the
' strings "1", "9600" and "1", and L0 then shows them.
L1:
        COM = 1
        BAUD = 9600
        ID = 1
        FileClose(1)
        GoTo L0


    End Sub


    Private Sub TimerTry_Tick(sender As Object, e As EventArgs) Handles TimerTry.Tick
        MyTryTime = MyTryTime + 1
        If MyTryTime >= 720 Then End
    End Sub

    ' ---- on-off checkbox----
    Dim UPort As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Snow marks an output as off and Lime as on, so the command asks for the opposite state.
        ' With ID 3 and Button1 Snow, UPort is "3O1H".
        If Button1.BackColor = Color.Snow Then UPort = txtID.Text & "O1H"
        If Button1.BackColor = Color.Lime Then UPort = txtID.Text & "O1L"
        Port()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Button2.BackColor = Color.Snow Then UPort = txtID.Text & "O2H"
        If Button2.BackColor = Color.Lime Then UPort = txtID.Text & "O2L"
        Port()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Button3.BackColor = Color.Snow Then UPort = txtID.Text & "O3H"
        If Button3.BackColor = Color.Lime Then UPort = txtID.Text & "O3L"
        Port()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Button4.BackColor = Color.Snow Then UPort = txtID.Text & "O4H"
        If Button4.BackColor = Color.Lime Then UPort = txtID.Text & "O4L"
        Port()
    End Sub


    'Save Settings
    Private Sub cmdButSave_Click(sender As Object, e As EventArgs) Handles cmdButSave.Click
        MySaveSettings()
    End Sub

    Private Sub MySaveSettings()
        COM = txtCom.Text
        BAUD = txtBaud.Text
        ID = txtID.Text
        FileOpen(1, "AppMem", OpenMode.Output)
        ' Write emits quoted, comma-separated fields, so their order must match the Input calls in
        ' LoadSettings.
        Write(1, COM, BAUD, ID, txtOpt1.Text, txtOpt2.Text, txtOpt3.Text, txtSPass.Text)
        Write(1, txtName1.Text, txtName2.Text, txtName3.Text, txtName4.Text)
        FileClose(1)
    End Sub


    ' *** Write to 16outBOX Protocol  ****
    Private Sub Port()
        txtMsg.Text = "Send..."
        ' Non-numeric baud text, a failed open, a read timeout after 2000 ms and an empty reply
        ' all jump to L0.
        On Error GoTo L0
        SerialPort1.PortName = "COM" & txtCom.Text
        SerialPort1.BaudRate = txtBaud.Text
        SerialPort1.Open()
        SerialPort1.Write(vbCr)
        SerialPort1.Write(UPort & vbCr)
        SerialPort1.ReadTimeout = 2000
        Dim LastData As String = SerialPort1.ReadLine
        txtMsg.Text = LastData
        ' This drops the reply's final character. For example, "3O1H" plus one trailing character
        ' becomes "3O1H", which turns Button1 Lime. A reply that matches no pattern leaves the
        ' buttons unchanged.
        LastData = Microsoft.VisualBasic.Left(LastData, Len(LastData) - 1)
        If LastData = txtID.Text & "O1H" Then Button1.BackColor = Color.Lime
        If LastData = txtID.Text & "O1L" Then Button1.BackColor = Color.Snow
        If LastData = txtID.Text & "O2H" Then Button2.BackColor = Color.Lime
        If LastData = txtID.Text & "O2L" Then Button2.BackColor = Color.Snow
        If LastData = txtID.Text & "O3H" Then Button3.BackColor = Color.Lime
        If LastData = txtID.Text & "O3L" Then Button3.BackColor = Color.Snow
        If LastData = txtID.Text & "O4H" Then Button4.BackColor = Color.Lime
        If LastData = txtID.Text & "O4L" Then Button4.BackColor = Color.Snow
        SerialPort1.Close()
        Exit Sub

L0:  'Possible Error
        txtMsg.Text = "COM-BAUD-ID settings or Timeout Error!"
        SerialPort1.Close()


    End Sub

End Class
