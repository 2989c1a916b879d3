''' <summary>
''' A Windows form that drives relay boards over a serial port. Settings and the four board IDs and
''' their labels are loaded from the "AppMem" file on load and written back on Save. Each button
''' handler puts a board ID plus a command suffix into the shared UPort field and calls Port. Port
''' sends that command, reads one reply line and uses it to toggle the ON/OFF button pair or fill a
''' value label. Unless the stored code matches a fixed string, a timer closes the program after 720
''' ticks.
''' </summary>
Public Class fRFC4ID_v2
    ''' <summary>
    ''' Tick count for TimerTry; it starts at zero and is never reset while the form is open.
    ''' </summary>
    Dim MyTryTime As Integer
    Dim COM As String
    Dim BAUD As String
    Dim ID As String
    ''' <summary>
    ''' Command text for the next Port call, such as "1O1H". Every handler sets it just before
    ''' calling Port, which reads nothing else to know what to send.
    ''' </summary>
    Dim UPort As String
    Private Sub fRFC4ID_v2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "relaydesk.example: " & Me.Name

        LoadSettings()
        ' Everything after Else belongs to the Else branch, so a non-matching code both sets the
        ' box to "Try" and starts the timer. Since MySaveSettings writes this box back to the
        ' file, saving in this state stores "Try".
        If txtSPass.Text = "UNLOCK_CODE_PLACEHOLDER" Then txtSPass.Enabled = False Else txtSPass.Text = "Try" : TimerTry.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads 16 fields from "AppMem" in the order MySaveSettings writes them. A missing file or too
    ''' few fields jumps to L1. There COM, BAUD, ID and the four board IDs get defaults, but any
    ''' label texts read before the error are kept.
    ''' </summary>
    Private Sub LoadSettings()
        On Error GoTo L1
        FileOpen(1, "AppMem", OpenMode.Input)
        Input(1, COM)
        Input(1, BAUD)
        Input(1, ID)
        Input(1, txtSPass.Text)
        Input(1, txtID1.Text)
        Input(1, txtID2.Text)
        Input(1, txtID3.Text)
        Input(1, txtID4.Text)
        Input(1, txtID1labelV1.Text)
        Input(1, txtID1labelV2.Text)
        Input(1, txtID2labelV1.Text)
        Input(1, txtID2labelV2.Text)
        Input(1, txtID3labelV1.Text)
        Input(1, txtID3labelV2.Text)
        Input(1, txtID4labelV1.Text)
        Input(1, txtID4labelV2.Text)
        FileClose(1)
L0:
        txtCom.Text = COM
        txtBaud.Text = BAUD
        txtID.Text = ID

        Exit Sub
L1:
        ' COM and BAUD are strings, so these numbers become "1" and "9600" through implicit
        ' conversion.
        COM = 1
        BAUD = 9600
        ID = ""
        txtID1.Text = "0"
        txtID2.Text = "1"
        txtID3.Text = "2"
        txtID4.Text = "3"
        ' FileClose here also covers an error that happened after FileOpen succeeded, so file
        ' number 1 is not left open.
        FileClose(1)
        GoTo L0
    End Sub
    Private Sub cmdButSave_Click(sender As Object, e As EventArgs) Handles cmdButSave.Click
        Call MySaveSettings()
    End Sub

    ''' <summary>
    ''' Writes four comma-delimited records of four fields each. Input in LoadSettings reads them
    ''' back field by field, so the order here and there must stay the same.
    ''' </summary>
    Private Sub MySaveSettings()
        COM = txtCom.Text
        BAUD = txtBaud.Text
        ID = txtID.Text
        FileOpen(1, "AppMem", OpenMode.Output)
        Write(1, COM, BAUD, ID, txtSPass.Text)
        Write(1, txtID1.Text, txtID2.Text, txtID3.Text, txtID4.Text)
        Write(1, txtID1labelV1.Text, txtID1labelV2.Text, txtID2labelV1.Text, txtID2labelV2.Text)
        Write(1, txtID3labelV1.Text, txtID3labelV2.Text, txtID4labelV1.Text, txtID4labelV2.Text)
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Opens the port for each command and closes it again, so the settings in the text boxes take
    ''' effect on the next click. A bad port name, a non-numeric baud text or no reply within 1000
    ''' ms ends at L0.
    ''' </summary>
    Private Sub Port()
        Dim Reply As String

        txtMsg.Text = "Send..."
        On Error GoTo L0
        Me.SerialPort1.PortName = "COM" & txtCom.Text
        Me.SerialPort1.BaudRate = txtBaud.Text
        Me.SerialPort1.Open()
        ' A bare carriage return goes out before the command, then the command is sent terminated
        ' by its own carriage return.
        Me.SerialPort1.Write(vbCr)
        Me.SerialPort1.Write(UPort & vbCr)

        Me.SerialPort1.ReadTimeout = 1000
        ' ReadLine stops at the port's NewLine, which is "\n" by default.
        Reply = Me.SerialPort1.ReadLine()

        txtMsg.Text = Reply

        ' Drops the last character of the line, for example a carriage return left before the
        ' newline. An empty line gives length -1, which raises an error and lands at L0.
        Reply = Microsoft.VisualBasic.Left(Reply, Len(Reply) - 1)
        ' report to relay board (ID1 ON=1O1H OFF=1O1L, ID2 ON=2O1H OFF=2O1L, ID3 ON=3O1H OFF=3O1L,
        ' ID1 ON=1O2H OFF=1O2L, ID2 ON=2O2H OFF=2O2L, ID3 ON=3O2H OFF=3O2L,
        ' ID1 ON=1O3H OFF=1O3L, ID2 ON=2O3H OFF=2O3L, ID3 ON=3O3H OFF=3O3L,
        ' ID1 ON=1O4H OFF=1O4L, ID2 ON=2O4H OFF=2O4L, ID3 ON=3O4H OFF=3O4L)
        If Len(Reply) = 4 Then
            ' Example: with txtID1 = "1", the reply "1O1H" disables this board's output 1 ON
            ' button and enables OFF. The length-4 test means these matches only fire for
            ' one-character IDs.
            If Reply = txtID1.Text & "O1H" Then cmdID1out1ON.Enabled = False : cmdID1out1OFF.Enabled = True
            If Reply = txtID1.Text & "O1L" Then cmdID1out1OFF.Enabled = False : cmdID1out1ON.Enabled = True
            If Reply = txtID1.Text & "O2H" Then cmdID1out2ON.Enabled = False : cmdID1out2OFF.Enabled = True
            If Reply = txtID1.Text & "O2L" Then cmdID1out2OFF.Enabled = False : cmdID1out2ON.Enabled = True
            If Reply = txtID1.Text & "O3H" Then cmdID1out3ON.Enabled = False : cmdID1out3OFF.Enabled = True
            If Reply = txtID1.Text & "O3L" Then cmdID1out3OFF.Enabled = False : cmdID1out3ON.Enabled = True
            If Reply = txtID1.Text & "O4H" Then cmdID1out4ON.Enabled = False : cmdID1out4OFF.Enabled = True
            If Reply = txtID1.Text & "O4L" Then cmdID1out4OFF.Enabled = False : cmdID1out4ON.Enabled = True

            If Reply = txtID2.Text & "O1H" Then cmdID2out1ON.Enabled = False : cmdID2out1OFF.Enabled = True
            If Reply = txtID2.Text & "O1L" Then cmdID2out1OFF.Enabled = False : cmdID2out1ON.Enabled = True
            If Reply = txtID2.Text & "O2H" Then cmdID2out2ON.Enabled = False : cmdID2out2OFF.Enabled = True
            If Reply = txtID2.Text & "O2L" Then cmdID2out2OFF.Enabled = False : cmdID2out2ON.Enabled = True
            If Reply = txtID2.Text & "O3H" Then cmdID2out3ON.Enabled = False : cmdID2out3OFF.Enabled = True
            If Reply = txtID2.Text & "O3L" Then cmdID2out3OFF.Enabled = False : cmdID2out3ON.Enabled = True
            If Reply = txtID2.Text & "O4H" Then cmdID2out4ON.Enabled = False : cmdID2out4OFF.Enabled = True
            If Reply = txtID2.Text & "O4L" Then cmdID2out4OFF.Enabled = False : cmdID2out4ON.Enabled = True

            ' Board 3 uses Button1-Button8, with odd buttons as ON (H) and even buttons as OFF (L)
            ' for outputs 1-4.
            If Reply = txtID3.Text & "O1H" Then Button1.Enabled = False : Button2.Enabled = True
            If Reply = txtID3.Text & "O1L" Then Button2.Enabled = False : Button1.Enabled = True
            If Reply = txtID3.Text & "O2H" Then Button3.Enabled = False : Button4.Enabled = True
            If Reply = txtID3.Text & "O2L" Then Button4.Enabled = False : Button3.Enabled = True
            If Reply = txtID3.Text & "O3H" Then Button5.Enabled = False : Button6.Enabled = True
            If Reply = txtID3.Text & "O3L" Then Button6.Enabled = False : Button5.Enabled = True
            If Reply = txtID3.Text & "O4H" Then Button7.Enabled = False : Button8.Enabled = True
            If Reply = txtID3.Text & "O4L" Then Button8.Enabled = False : Button7.Enabled = True

            ' Board 4 uses Button11-Button18 with the same odd ON / even OFF pairing.
            If Reply = txtID4.Text & "O1H" Then Button11.Enabled = False : Button12.Enabled = True
            If Reply = txtID4.Text & "O1L" Then Button12.Enabled = False : Button11.Enabled = True
            If Reply = txtID4.Text & "O2H" Then Button13.Enabled = False : Button14.Enabled = True
            If Reply = txtID4.Text & "O2L" Then Button14.Enabled = False : Button13.Enabled = True
            If Reply = txtID4.Text & "O3H" Then Button15.Enabled = False : Button16.Enabled = True
            If Reply = txtID4.Text & "O3L" Then Button16.Enabled = False : Button15.Enabled = True
            If Reply = txtID4.Text & "O4H" Then Button17.Enabled = False : Button18.Enabled = True
            If Reply = txtID4.Text & "O4L" Then Button18.Enabled = False : Button17.Enabled = True

        ElseIf Len(Reply) > 4 Then
            'report to label
            Dim ValueName As String
            ' Example: the reply "1V01=23.5" gives ValueName "1V01=" and Reply "23.5", which is
            ' shown in LabelID1v1. A reply with no matching prefix changes no label.
            ValueName = Microsoft.VisualBasic.Left(Reply, 5)
            Reply = Microsoft.VisualBasic.Right(Reply, Len(Reply) - 5)
            If ValueName = txtID1.Text & "V01=" Then LabelID1v1.Text = Reply
            If ValueName = txtID1.Text & "V02=" Then LabelID1v2.Text = Reply
            If ValueName = txtID2.Text & "V01=" Then LabelID2v1.Text = Reply
            If ValueName = txtID2.Text & "V02=" Then LabelID2v2.Text = Reply
            If ValueName = txtID3.Text & "V01=" Then LabelID3v1.Text = Reply
            If ValueName = txtID3.Text & "V02=" Then LabelID3v2.Text = Reply
            If ValueName = txtID4.Text & "V01=" Then LabelID4v1.Text = Reply
            If ValueName = txtID4.Text & "V02=" Then LabelID4v2.Text = Reply
        End If

        Me.SerialPort1.Close()
        Exit Sub
L0:
        ' Only txtMsg reports the failure; button states and labels stay as they were.
        txtMsg.Text = "COM-BAUD-ID settings or Timeout Error!"
        Me.SerialPort1.Close()
    End Sub
    ''' <summary>
    ''' The handlers below differ only in the ID box and suffix. "OnH" switches output n on, "OnL"
    ''' switches it off, and "V01"/"V02" ask for a value that the &gt;4 branch of Port shows.
    ''' </summary>
    Private Sub cmdID1out1ON_Click(sender As Object, e As EventArgs) Handles cmdID1out1ON.Click
        UPort = txtID1.Text & "O1H"
        Call Port()
    End Sub

    Private Sub cmdID1out1OFF_Click(sender As Object, e As EventArgs) Handles cmdID1out1OFF.Click
        UPort = txtID1.Text & "O1L"
        Call Port()
    End Sub

    Private Sub cmdID1out2ON_Click(sender As Object, e As EventArgs) Handles cmdID1out2ON.Click
        UPort = txtID1.Text & "O2H"
        Call Port()
    End Sub
    Private Sub cmdID1out2OFF_Click(sender As Object, e As EventArgs) Handles cmdID1out2OFF.Click
        UPort = txtID1.Text & "O2L"
        Call Port()
    End Sub
    Private Sub cmdID1out3ON_Click(sender As Object, e As EventArgs) Handles cmdID1out3ON.Click
        UPort = txtID1.Text & "O3H"
        Call Port()
    End Sub
    Private Sub cmdID1out3OFF_Click(sender As Object, e As EventArgs) Handles cmdID1out3OFF.Click
        UPort = txtID1.Text & "O3L"
        Call Port()
    End Sub
    Private Sub cmdID1out4ON_Click(sender As Object, e As EventArgs) Handles cmdID1out4ON.Click
        UPort = txtID1.Text & "O4H"
        Call Port()
    End Sub
    Private Sub cmdID1out4OFF_Click(sender As Object, e As EventArgs) Handles cmdID1out4OFF.Click
        UPort = txtID1.Text & "O4L"
        Call Port()
    End Sub
    Private Sub cmdID2out1ON_Click(sender As Object, e As EventArgs) Handles cmdID2out1ON.Click
        UPort = txtID2.Text & "O1H"
        Call Port()
    End Sub

    Private Sub cmdID2out1OFF_Click(sender As Object, e As EventArgs) Handles cmdID2out1OFF.Click
        UPort = txtID2.Text & "O1L"
        Call Port()
    End Sub

    Private Sub cmdID2out2ON_Click(sender As Object, e As EventArgs) Handles cmdID2out2ON.Click
        UPort = txtID2.Text & "O2H"
        Call Port()
    End Sub
    Private Sub cmdID2out3ON_Click(sender As Object, e As EventArgs) Handles cmdID2out3ON.Click
        UPort = txtID2.Text & "O3H"
        Call Port()
    End Sub

    Private Sub cmdID2out4ON_Click(sender As Object, e As EventArgs) Handles cmdID2out4ON.Click
        UPort = txtID2.Text & "O4H"
        Call Port()
    End Sub
    ''' <summary>
    ''' Button1 sends output 1 ON to board 3; the reply then disables Button1 and enables Button2.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        UPort = txtID3.Text & "O1H"
        Call Port()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        UPort = txtID3.Text & "O2H"
        Call Port()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        UPort = txtID3.Text & "O3H"
        Call Port()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        UPort = txtID3.Text & "O4H"
        Call Port()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        UPort = txtID3.Text & "O1L"
        Call Port()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        UPort = txtID3.Text & "O2L"
        Call Port()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        UPort = txtID3.Text & "O3L"
        Call Port()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        UPort = txtID3.Text & "O4L"
        Call Port()
    End Sub

    ''' <summary>
    ''' Asks board 3 for value 1; a reply such as "3V01=..." fills LabelID3v1.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        UPort = txtID3.Text & "V01"
        Call Port()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        UPort = txtID3.Text & "V02"
        Call Port()
    End Sub

    ''' <summary>
    ''' Button11 sends output 1 ON to board 4, paired with Button12 for OFF.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        UPort = txtID4.Text & "O1H"
        Call Port()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        UPort = txtID4.Text & "O2H"
        Call Port()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        UPort = txtID4.Text & "O3H"
        Call Port()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        UPort = txtID4.Text & "O4H"
        Call Port()
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        UPort = txtID4.Text & "O1L"
        Call Port()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        UPort = txtID4.Text & "O2L"
        Call Port()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        UPort = txtID4.Text & "O3L"
        Call Port()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        UPort = txtID4.Text & "O4L"
        Call Port()
    End Sub

    ''' <summary>
    ''' Asks board 4 for value 1; the reply fills LabelID4v1.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        UPort = txtID4.Text & "V01"
        Call Port()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        UPort = txtID4.Text & "V02"
        Call Port()
    End Sub

    ''' <summary>
    ''' This handler and the next two complete board 2's OFF buttons for outputs 2-4.
    ''' </summary>
    Private Sub cmdID2out2OFF_Click(sender As Object, e As EventArgs) Handles cmdID2out2OFF.Click
        UPort = txtID2.Text & "O2L"
        Call Port()
    End Sub

    Private Sub cmdID2out3OFF_Click(sender As Object, e As EventArgs) Handles cmdID2out3OFF.Click
        UPort = txtID2.Text & "O3L"
        Call Port()
    End Sub

    Private Sub cmdID2out4OFF_Click(sender As Object, e As EventArgs) Handles cmdID2out4OFF.Click
        UPort = txtID2.Text & "O4L"
        Call Port()
    End Sub

    ''' <summary>
    ''' Requests board 1 value 1, which is shown in LabelID1v1 when the reply prefix is the board ID
    ''' followed by "V01=".
    ''' </summary>
    Private Sub cmdID1v1_Click(sender As Object, e As EventArgs) Handles cmdID1v1.Click
        UPort = txtID1.Text & "V01"
        Call Port()
    End Sub

    ''' <summary>
    ''' Runs only when the load-time check enabled the timer. The real time of 720 ticks depends on
    ''' the timer's Interval.
    ''' </summary>
    Private Sub TimerTry_Tick(sender As Object, e As EventArgs) Handles TimerTry.Tick
        MyTryTime = MyTryTime + 1
        ' End stops the program at once, without going through the normal form close.
        If MyTryTime >= 720 Then End
    End Sub

    Private Sub cmdID1v2_Click(sender As Object, e As EventArgs) Handles cmdID1v2.Click
        UPort = txtID1.Text & "V02"
        Call Port()
    End Sub

    ''' <summary>
    ''' Requests board 2 value 1, which is shown in LabelID2v1.
    ''' </summary>
    Private Sub cmdID2v1_Click(sender As Object, e As EventArgs) Handles cmdID2v1.Click
        UPort = txtID2.Text & "V01"
        Call Port()
    End Sub

    Private Sub cmdID2v2_Click(sender As Object, e As EventArgs) Handles cmdID2v2.Click
        UPort = txtID2.Text & "V02"
        Call Port()
    End Sub
End Class
