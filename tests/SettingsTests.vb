Imports System.IO

Public Class SettingsTests
    Inherits PanelTest

    <Theory>
    <MemberData(NameOf(Panels), MemberType:=GetType(PanelTest))>
    Public Sub StartWithoutAppMemGetsDefaultsAndRunsTheTrial(FormType As Type)
        ' The folder is new, so no AppMem exists when Load runs.
        AssertDefaultPortAndTrial(Open(FormType))
    End Sub

    ''' <summary>COM 1, BAUD 9600, ID 1 (four boards: no ID, boards 0 to 3), and the trial running.</summary>
    Private Shared Sub AssertDefaultPortAndTrial(f As Form)
        Assert.Equal("1", Field(f, "txtCom").Text)
        Assert.Equal("9600", Field(f, "txtBaud").Text)
        If TypeOf f Is fRFC4ID_v2 Then
            Assert.Equal("", Field(f, "txtID").Text)
            ' Compares the four texts in order with the four defaults.
            Assert.Equal({"0", "1", "2", "3"}, {"txtID1", "txtID2", "txtID3", "txtID4"}.Select(Function(n) Field(f, n).Text))
        Else
            Assert.Equal("1", Field(f, "txtID").Text)
        End If
        Assert.Equal("Try", Field(f, "txtSPass").Text)
        ' A start with defaults leaves the trial timer running.
        Assert.True(TimerTry(f).Enabled)
    End Sub

    <Theory>
    <MemberData(NameOf(Panels), MemberType:=GetType(PanelTest))>
    Public Sub SavedFieldsComeBackInANewInstance(FormType As Type)
        ' Every text box but the message and the unlock code is a saved field.
        Dim f = Open(FormType)
        ' The list keeps the controls of f; g is then checked by the same names.
        Dim Boxes = AllControls(f).OfType(Of TextBox).Where(Function(b) b.Name <> "txtMsg" AndAlso b.Name <> "txtSPass").ToList()
        For Each b In Boxes
            ' Each value holds a comma and a space, so the check passes only if Save and Load keep
            ' a comma inside a single field.
            b.Text = "v, " & b.Name
        Next
        Press(f, "cmdButSave")

        ' A second instance reads the saved AppMem in its Load.
        Dim g = Open(FormType)
        For Each b In Boxes
            Assert.Equal("v, " & b.Name, Field(g, b.Name).Text)
        Next
    End Sub

    ''' <summary>
    ''' Each AppMem is one line of quoted fields that stops right after the field for ReadName;
    ''' UnreadName is the field after it, which the file never reaches.
    ''' </summary>
    <Theory>
    <InlineData(GetType(f4out_v1), """5"",""19200"",""7"",""a"",""b"",""c"",""Code"",""N1""", "txtName1", "N1", "txtName2", "MyLabel2")>
    <InlineData(GetType(f8out_v1), """5"",""19200"",""7"",""a"",""b"",""c"",""Code"",""N1""", "txtName1", "N1", "txtName2", "MyLabel2")>
    <InlineData(GetType(f16out_v1), """5"",""19200"",""7"",""a"",""b"",""c"",""Code"",""N1""", "txtName1", "N1", "txtName2", "MyLabel2")>
    <InlineData(GetType(f32out_v1), """5"",""19200"",""7"",""a"",""b"",""c"",""Code"",""N1""", "txtName1", "N1", "txtName2", "MyLabel2")>
    <InlineData(GetType(fRFC4ID_v2), """5"",""19200"",""7"",""Code"",""9"",""8"",""7"",""6"",""L1""", "txtID1labelV1", "L1", "txtID1labelV2", "MyLabelV02")>
    Public Sub AnAppMemThatEndsEarlyKeepsWhatWasReadAndResetsThePort(FormType As Type, AppMem As String, ReadName As String, ReadValue As String, UnreadName As String, UnreadValue As String)
        ' The current folder is the test's folder, so this is the AppMem the panel reads.
        File.WriteAllText("AppMem", AppMem & vbCrLf)
        Dim f = Open(FormType)

        ' The last field in the file is still applied.
        Assert.Equal(ReadValue, Field(f, ReadName).Text)
        ' The field after the end of the file keeps its designer default.
        Assert.Equal(UnreadValue, Field(f, UnreadName).Text)
        ' Only the panels other than the four-board one have the three option boxes.
        If Not TypeOf f Is fRFC4ID_v2 Then
            Assert.Equal({"a", "b", "c"}, {"txtOpt1", "txtOpt2", "txtOpt3"}.Select(Function(n) Field(f, n).Text))
        End If
        ' Although the file gives 5, 19200 and 7, port, baud and ID go back to their defaults, and
        ' the trial runs even though the file holds a code.
        AssertDefaultPortAndTrial(f)

        ' The short file is closed again, so Save can write it whole.
        Press(f, "cmdButSave")
        ' Save writes the whole file again, starting with the default port and baud.
        Assert.StartsWith("""1"",""9600"",", File.ReadAllText("AppMem"))
    End Sub
End Class
