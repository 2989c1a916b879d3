Imports System.IO
Imports System.Threading.Tasks

''' <summary>
''' The test plays the board on the far end of a pseudo-terminal pair, whose near end is COM1 in
''' the test's folder, so that it reads the exact bytes a panel sends.
''' </summary>
Public Class SerialTests
    Inherits PanelTest

    ''' <summary>
    ''' Field initializers run after the base constructor, so socat starts inside Folder and creates
    ''' the COM1 and BOARD-END links there; raw with echo off passes bytes unchanged and echoes
    ''' nothing back.
    ''' </summary>
    Private ReadOnly Socat As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM1 pty,raw,echo=0,link=BOARD-END") With
        {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
    Private ReadOnly BoardIn, BoardOut As FileStream

    Public Sub New()
        ' socat creates the links on its own schedule, so this polls every 20 ms until both exist;
        ' it never ends if socat cannot start.
        Do Until File.Exists(Path.Combine(Folder, "COM1")) AndAlso File.Exists(Path.Combine(Folder, "BOARD-END"))
            Threading.Thread.Sleep(20)
        Loop
        ' Apart, since a stream that reads and writes sends back what it last read.
        BoardIn = New FileStream(Path.Combine(Folder, "BOARD-END"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        ' FileShare.ReadWrite lets this second handle open the device that BoardIn already holds.
        BoardOut = New FileStream(Path.Combine(Folder, "BOARD-END"), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
    End Sub

    ''' <summary>
    ''' Reads what the panel sends up to the end of its first non-empty command, answers it with
    ''' Answer and CR LF (Nothing: no answer), and gives back the bytes read.
    ''' </summary>
    Private Function Board(Answer As String) As Task(Of String)
        ' ReadByte blocks until the panel writes, so the read runs on a worker while the test
        ' thread presses the button.
        Return Task.Run(Function()
                            Dim Sent = "", b As Integer
                            Do
                                b = BoardIn.ReadByte()
                                ' End of stream hands back whatever arrived so far.
                                If b < 0 Then Return Sent
                                Sent &= ChrW(b)
                            Loop Until b = 13 AndAlso Sent.Trim(vbCr).Length > 0
                            ' With no answer the board stays silent, and the panel runs into its
                            ' timeout.
                            If Answer IsNot Nothing Then
                                Dim Bytes = Text.Encoding.ASCII.GetBytes(Answer & vbCrLf)
                                BoardOut.Write(Bytes, 0, Bytes.Length)
                                BoardOut.Flush()
                            End If
                            Return Sent
                        End Function)
    End Function

    Private Function Click(f As Form, ButtonName As String, Answer As String) As String
        ' The reader starts before the click, so it is already waiting when the panel writes.
        Dim Sent = Board(Answer)
        Press(f, ButtonName)
        ' Blocks until a whole command has been read, and waits for good if the panel sends
        ' nothing.
        Return Sent.Result
    End Function

    <Theory>
    <InlineData(GetType(f4out_v1), 4)>
    <InlineData(GetType(f8out_v1), 8)>
    <InlineData(GetType(f16out_v1), 16)>
    <InlineData(GetType(f32out_v1), 32)>
    Public Sub AButtonSwitchesItsOutputAndShowsTheEchoedState(FormType As Type, N As Integer)
        Dim f = Open(FormType)
        Dim Output = Field(f, "Button" & N)

        ' The panel sends CR, ID 1 from the default txtID, O, the output number, H, then CR, and
        ' turns the button Lime after the matching echo.
        Assert.Equal(vbCr & "1O" & N & "H" & vbCr, Click(f, Output.Name, "1O" & N & "H"))
        Assert.Equal(Color.Lime, Output.BackColor)
        Assert.Equal(vbCr & "1O" & N & "L" & vbCr, Click(f, Output.Name, "1O" & N & "L"))
        Assert.Equal(Color.Snow, Output.BackColor)

        ' An answer from another board is shown, but it is not this board's state.
        Click(f, Output.Name, "2O" & N & "H")
        ' The reply was "2O<N>H" CR LF, and the message box shows it up to and including the CR.
        Assert.Equal("2O" & N & "H" & vbCr, Field(f, "txtMsg").Text)
        ' The button is still Snow from the previous L command.
        Assert.Equal(Color.Snow, Output.BackColor)
    End Sub

    <Fact>
    Public Sub FourBoardPanelEnablesTheOppositeButtonAndFillsTheValueLabels()
        Dim f = Open(GetType(fRFC4ID_v2))

        ' The first board's ID defaults to 0, so this button's command begins with 0.
        Assert.Equal(vbCr & "0O1H" & vbCr, Click(f, "cmdID1out1ON", "0O1H"))
        Assert.False(Field(f, "cmdID1out1ON").Enabled)
        Assert.True(Field(f, "cmdID1out1OFF").Enabled)
        Assert.Equal(vbCr & "0O1L" & vbCr, Click(f, "cmdID1out1OFF", "0O1L"))
        Assert.True(Field(f, "cmdID1out1ON").Enabled)
        Assert.False(Field(f, "cmdID1out1OFF").Enabled)

        Assert.Equal(vbCr & "3O4H" & vbCr, Click(f, "Button17", "3O4H"))
        Assert.False(Field(f, "Button17").Enabled)
        Assert.True(Field(f, "Button18").Enabled)

        ' Board ID 2 is the third board, so its V01 value, the part after "=", lands in
        ' LabelID3v1.
        Assert.Equal(vbCr & "2V01" & vbCr, Click(f, "Button9", "2V01=23.5"))
        Assert.Equal("23.5", Field(f, "LabelID3v1").Text)
        Assert.Equal(vbCr & "1V02" & vbCr, Click(f, "cmdID2v2", "1V02=7"))
        Assert.Equal("7", Field(f, "LabelID2v2").Text)
    End Sub

    <Theory>
    <InlineData(GetType(f4out_v1), "Button1")>
    <InlineData(GetType(f8out_v1), "Button1")>
    <InlineData(GetType(f16out_v1), "Button1")>
    <InlineData(GetType(f32out_v1), "Button1")>
    <InlineData(GetType(fRFC4ID_v2), "cmdID1out1ON")>
    Public Sub NoAnswerABadBaudOrAMissingPortShowTheErrorAndChangeNoButton(FormType As Type, ButtonName As String)
        Dim f = Open(FormType)
        Dim Before = Buttons(f)
        ' The same text is expected for all three failures.
        Const Failed = "COM-BAUD-ID settings or Timeout Error!"

        Click(f, ButtonName, Nothing)
        Assert.Equal(Failed, Field(f, "txtMsg").Text)

        ' A baud that is not a number.
        Field(f, "txtBaud").Text = "fast"
        Press(f, ButtonName)
        Assert.Equal(Failed, Field(f, "txtMsg").Text)

        Field(f, "txtBaud").Text = "9600"
        ' Only COM1 exists in the folder, so port 9 cannot be opened.
        Field(f, "txtCom").Text = "9"
        Press(f, ButtonName)
        Assert.Equal(Failed, Field(f, "txtMsg").Text)
        ' Name, colour and enabled state of every button must match the snapshot taken before the
        ' three failures.
        Assert.Equal(Before, Buttons(f))
    End Sub

    Private Shared Function Buttons(f As Form) As String
        ' Joined into one string, so a failed Assert.Equal shows every button at once.
        Return String.Join(" ", AllControls(f).OfType(Of Button).Select(Function(b) b.Name & b.BackColor.Name & b.Enabled))
    End Function

    Public Overrides Sub Dispose()
        ' socat is stopped and waited for before the streams close and the base Dispose deletes
        ' the folder that holds its links.
        Socat.Kill()
        Socat.WaitForExit()
        BoardIn.Dispose()
        BoardOut.Dispose()
        MyBase.Dispose()
    End Sub
End Class
