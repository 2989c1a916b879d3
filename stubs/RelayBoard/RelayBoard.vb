' RelayBoard: a stand-in for the relay boards on the serial bus, for trying the panels without
' hardware. It opens BOARD-END in the current folder, the far end of a pseudo-terminal pair whose
' near end is COM1, and reads CR-terminated commands. For each board ID it serves it keeps 32
' outputs: "<ID>O<n>H" switches output n on, "<ID>O<n>L" off, and the answer is the same text;
' "<ID>V01" and "<ID>V02" are answered "<ID>V01=<value>". Every answer ends with CR LF. A command
' for another ID, or one it does not know, gets no answer.
' Arguments: the IDs it serves (default 0 1 2 3), and values such as 2V01=23.5 (not given: 0).
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Module RelayBoard
    Sub Main(Args As String())
        Dim Outputs As New Dictionary(Of String, Boolean())
        Dim Values As New Dictionary(Of String, String)
        For Each Arg In Args
            If Arg.Contains("=") Then
                Values(Arg.Substring(0, Arg.IndexOf("="))) = Arg.Substring(Arg.IndexOf("=") + 1)
            Else
                Outputs(Arg) = New Boolean(32) {}
            End If
        Next
        If Outputs.Count = 0 Then
            For Each ID In {"0", "1", "2", "3"}
                Outputs(ID) = New Boolean(32) {}
            Next
        End If

        ' Apart, since a stream that reads and writes sends back what it last read.
        Dim BoardIn As New FileStream("BOARD-END", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim BoardOut As New FileStream("BOARD-END", FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim Command As New StringBuilder
        Do
            Dim b = BoardIn.ReadByte()
            If b < 0 Then Exit Do
            If b <> 13 Then
                Command.Append(ChrW(b))
                Continue Do
            End If
            Dim Said = Command.ToString()
            Command.Clear()
            If Said = "" Then Continue Do

            Dim Answer As String = Nothing, Shown As String = ""
            Dim Switch = Regex.Match(Said, "^(.+)O([1-9]|[12][0-9]|3[0-2])([HL])$")
            Dim Value = Regex.Match(Said, "^(.+)V0[12]$")
            If Switch.Success AndAlso Outputs.ContainsKey(Switch.Groups(1).Value) Then
                Dim Board = Outputs(Switch.Groups(1).Value)
                Board(CInt(Switch.Groups(2).Value)) = Switch.Groups(3).Value = "H"
                Answer = Said
                Shown = "   (on: " & String.Join(" ", Enumerable.Range(1, 32).Where(Function(n) Board(n))) & ")"
            ElseIf Value.Success AndAlso Outputs.ContainsKey(Value.Groups(1).Value) Then
                Answer = Said & "=" & If(Values.ContainsKey(Said), Values(Said), "0")
            End If

            If Answer Is Nothing Then
                Console.WriteLine(Said & " -> no answer")
            Else
                Dim Bytes = Encoding.ASCII.GetBytes(Answer & vbCrLf)
                BoardOut.Write(Bytes, 0, Bytes.Length)
                BoardOut.Flush()
                Console.WriteLine(Said & " -> " & Answer & Shown)
            End If
        Loop
    End Sub
End Module
