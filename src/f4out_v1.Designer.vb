<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f4out_v1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSPass = New System.Windows.Forms.TextBox()
        Me.txtOpt3 = New System.Windows.Forms.TextBox()
        Me.txtOpt2 = New System.Windows.Forms.TextBox()
        Me.txtOpt1 = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtBaud = New System.Windows.Forms.TextBox()
        Me.txtCom = New System.Windows.Forms.TextBox()
        Me.cmdButSave = New System.Windows.Forms.Button()
        Me.TimerTry = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtName1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtName3 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtName4 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMsg
        '
        Me.txtMsg.Enabled = False
        Me.txtMsg.Location = New System.Drawing.Point(12, 12)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(282, 20)
        Me.txtMsg.TabIndex = 0
        Me.txtMsg.Text = "msg"
        Me.txtMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSPass)
        Me.GroupBox1.Controls.Add(Me.txtOpt3)
        Me.GroupBox1.Controls.Add(Me.txtOpt2)
        Me.GroupBox1.Controls.Add(Me.txtOpt1)
        Me.GroupBox1.Controls.Add(Me.txtID)
        Me.GroupBox1.Controls.Add(Me.txtBaud)
        Me.GroupBox1.Controls.Add(Me.txtCom)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 47)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COM:      BAUD:         ID:         Opt1:     Opt2:     Opt3:     SPa" &
    "ss:"
        '
        'txtSPass
        '
        Me.txtSPass.Location = New System.Drawing.Point(274, 19)
        Me.txtSPass.Name = "txtSPass"
        Me.txtSPass.Size = New System.Drawing.Size(95, 20)
        Me.txtSPass.TabIndex = 8
        Me.txtSPass.Text = "Try"
        '
        'txtOpt3
        '
        Me.txtOpt3.Location = New System.Drawing.Point(233, 19)
        Me.txtOpt3.Name = "txtOpt3"
        Me.txtOpt3.Size = New System.Drawing.Size(35, 20)
        Me.txtOpt3.TabIndex = 7
        Me.txtOpt3.Text = "-"
        '
        'txtOpt2
        '
        Me.txtOpt2.Location = New System.Drawing.Point(192, 19)
        Me.txtOpt2.Name = "txtOpt2"
        Me.txtOpt2.Size = New System.Drawing.Size(35, 20)
        Me.txtOpt2.TabIndex = 6
        Me.txtOpt2.Text = "-"
        '
        'txtOpt1
        '
        Me.txtOpt1.Location = New System.Drawing.Point(152, 19)
        Me.txtOpt1.Name = "txtOpt1"
        Me.txtOpt1.Size = New System.Drawing.Size(35, 20)
        Me.txtOpt1.TabIndex = 5
        Me.txtOpt1.Text = "-"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(111, 19)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(35, 20)
        Me.txtID.TabIndex = 4
        '
        'txtBaud
        '
        Me.txtBaud.Location = New System.Drawing.Point(51, 19)
        Me.txtBaud.Name = "txtBaud"
        Me.txtBaud.Size = New System.Drawing.Size(54, 20)
        Me.txtBaud.TabIndex = 3
        '
        'txtCom
        '
        Me.txtCom.Location = New System.Drawing.Point(6, 19)
        Me.txtCom.Name = "txtCom"
        Me.txtCom.Size = New System.Drawing.Size(39, 20)
        Me.txtCom.TabIndex = 2
        '
        'cmdButSave
        '
        Me.cmdButSave.Location = New System.Drawing.Point(306, 12)
        Me.cmdButSave.Name = "cmdButSave"
        Me.cmdButSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdButSave.TabIndex = 1
        Me.cmdButSave.Text = "Save all"
        Me.cmdButSave.UseVisualStyleBackColor = True
        '
        'TimerTry
        '
        Me.TimerTry.Interval = 10000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtName1)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Out1:"
        '
        'txtName1
        '
        Me.txtName1.BackColor = System.Drawing.SystemColors.Info
        Me.txtName1.Location = New System.Drawing.Point(6, 19)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(75, 20)
        Me.txtName1.TabIndex = 17
        Me.txtName1.Text = "MyLabel1"
        Me.txtName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Snow
        Me.Button1.Location = New System.Drawing.Point(6, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "ON/OFF"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtName2)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Location = New System.Drawing.Point(108, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Out2:"
        '
        'txtName2
        '
        Me.txtName2.BackColor = System.Drawing.SystemColors.Info
        Me.txtName2.Location = New System.Drawing.Point(6, 19)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(75, 20)
        Me.txtName2.TabIndex = 18
        Me.txtName2.Text = "MyLabel2"
        Me.txtName2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Snow
        Me.Button2.Location = New System.Drawing.Point(6, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "ON/OFF"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtName3)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Location = New System.Drawing.Point(204, 100)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Out3:"
        '
        'txtName3
        '
        Me.txtName3.BackColor = System.Drawing.SystemColors.Info
        Me.txtName3.Location = New System.Drawing.Point(6, 19)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Size = New System.Drawing.Size(75, 20)
        Me.txtName3.TabIndex = 19
        Me.txtName3.Text = "MyLabel3"
        Me.txtName3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Snow
        Me.Button3.Location = New System.Drawing.Point(6, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "ON/OFF"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtName4)
        Me.GroupBox5.Controls.Add(Me.Button4)
        Me.GroupBox5.Location = New System.Drawing.Point(300, 100)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Out4:"
        '
        'txtName4
        '
        Me.txtName4.BackColor = System.Drawing.SystemColors.Info
        Me.txtName4.Location = New System.Drawing.Point(6, 19)
        Me.txtName4.Name = "txtName4"
        Me.txtName4.Size = New System.Drawing.Size(75, 20)
        Me.txtName4.TabIndex = 20
        Me.txtName4.Text = "MyLabel4"
        Me.txtName4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Snow
        Me.Button4.Location = New System.Drawing.Point(6, 45)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "ON/OFF"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'f4out_v1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 178)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdButSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMsg)
        Me.Name = "f4out_v1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtMsg As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtID As TextBox
    Friend WithEvents txtBaud As TextBox
    Friend WithEvents txtCom As TextBox
    Friend WithEvents cmdButSave As Button
    Friend WithEvents TimerTry As Timer
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtName1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtName2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtName3 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtName4 As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents txtOpt2 As TextBox
    Friend WithEvents txtOpt1 As TextBox
    Friend WithEvents txtOpt3 As TextBox
    Friend WithEvents txtSPass As TextBox
End Class
