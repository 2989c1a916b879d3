Namespace My
    Partial Friend Class MyApplication
        ' Each form is a whole panel: the first command-line argument names the one to open.
        Protected Overrides Sub OnCreateMainForm()
            Dim FormName As String = ""
            If Me.CommandLineArgs.Count > 0 Then FormName = Me.CommandLineArgs(0)
            Select Case FormName
                Case "f4out_v1" : Me.MainForm = My.Forms.f4out_v1
                Case "f8out_v1" : Me.MainForm = My.Forms.f8out_v1
                Case "f16out_v1" : Me.MainForm = My.Forms.f16out_v1
                Case "fRFC4ID_v2" : Me.MainForm = My.Forms.fRFC4ID_v2
                Case Else : Me.MainForm = My.Forms.f32out_v1
            End Select
        End Sub
    End Class
End Namespace
