<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f16out_v1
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
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtName5 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtName6 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtName7 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtName8 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtName9 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtName10 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtName11 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.txtName12 = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txtName13 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.txtName14 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.txtName15 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.txtName16 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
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
        Me.GroupBox1.Text = "COM:      BAUD:         ID:         Opt1:     Opt2:     Opt3:     SPass:" &
    ""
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
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtName5)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 180)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Out5:"
        '
        'txtName5
        '
        Me.txtName5.BackColor = System.Drawing.SystemColors.Info
        Me.txtName5.Location = New System.Drawing.Point(6, 19)
        Me.txtName5.Name = "txtName5"
        Me.txtName5.Size = New System.Drawing.Size(75, 20)
        Me.txtName5.TabIndex = 21
        Me.txtName5.Text = "MyLabel5"
        Me.txtName5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Snow
        Me.Button5.Location = New System.Drawing.Point(6, 45)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "ON/OFF"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtName6)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Location = New System.Drawing.Point(108, 180)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Out6:"
        '
        'txtName6
        '
        Me.txtName6.BackColor = System.Drawing.SystemColors.Info
        Me.txtName6.Location = New System.Drawing.Point(6, 19)
        Me.txtName6.Name = "txtName6"
        Me.txtName6.Size = New System.Drawing.Size(75, 20)
        Me.txtName6.TabIndex = 22
        Me.txtName6.Text = "MyLabel6"
        Me.txtName6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Snow
        Me.Button6.Location = New System.Drawing.Point(6, 45)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "ON/OFF"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtName7)
        Me.GroupBox8.Controls.Add(Me.Button7)
        Me.GroupBox8.Location = New System.Drawing.Point(204, 180)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox8.TabIndex = 20
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Out7:"
        '
        'txtName7
        '
        Me.txtName7.BackColor = System.Drawing.SystemColors.Info
        Me.txtName7.Location = New System.Drawing.Point(6, 19)
        Me.txtName7.Name = "txtName7"
        Me.txtName7.Size = New System.Drawing.Size(75, 20)
        Me.txtName7.TabIndex = 23
        Me.txtName7.Text = "MyLabel7"
        Me.txtName7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Snow
        Me.Button7.Location = New System.Drawing.Point(6, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 15
        Me.Button7.Text = "ON/OFF"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtName8)
        Me.GroupBox9.Controls.Add(Me.Button8)
        Me.GroupBox9.Location = New System.Drawing.Point(300, 180)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox9.TabIndex = 21
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Out8:"
        '
        'txtName8
        '
        Me.txtName8.BackColor = System.Drawing.SystemColors.Info
        Me.txtName8.Location = New System.Drawing.Point(6, 19)
        Me.txtName8.Name = "txtName8"
        Me.txtName8.Size = New System.Drawing.Size(75, 20)
        Me.txtName8.TabIndex = 24
        Me.txtName8.Text = "MyLabel8"
        Me.txtName8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Snow
        Me.Button8.Location = New System.Drawing.Point(6, 45)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 16
        Me.Button8.Text = "ON/OFF"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtName9)
        Me.GroupBox10.Controls.Add(Me.Button9)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 260)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox10.TabIndex = 22
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Out9:"
        '
        'txtName9
        '
        Me.txtName9.BackColor = System.Drawing.SystemColors.Info
        Me.txtName9.Location = New System.Drawing.Point(6, 19)
        Me.txtName9.Name = "txtName9"
        Me.txtName9.Size = New System.Drawing.Size(75, 20)
        Me.txtName9.TabIndex = 24
        Me.txtName9.Text = "MyLabel9"
        Me.txtName9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Snow
        Me.Button9.Location = New System.Drawing.Point(6, 45)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 16
        Me.Button9.Text = "ON/OFF"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtName10)
        Me.GroupBox11.Controls.Add(Me.Button10)
        Me.GroupBox11.Location = New System.Drawing.Point(114, 260)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox11.TabIndex = 23
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Out10:"
        '
        'txtName10
        '
        Me.txtName10.BackColor = System.Drawing.SystemColors.Info
        Me.txtName10.Location = New System.Drawing.Point(6, 19)
        Me.txtName10.Name = "txtName10"
        Me.txtName10.Size = New System.Drawing.Size(75, 20)
        Me.txtName10.TabIndex = 24
        Me.txtName10.Text = "MyLabel10"
        Me.txtName10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Snow
        Me.Button10.Location = New System.Drawing.Point(6, 45)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 16
        Me.Button10.Text = "ON/OFF"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtName11)
        Me.GroupBox12.Controls.Add(Me.Button11)
        Me.GroupBox12.Location = New System.Drawing.Point(210, 260)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox12.TabIndex = 24
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Out11:"
        '
        'txtName11
        '
        Me.txtName11.BackColor = System.Drawing.SystemColors.Info
        Me.txtName11.Location = New System.Drawing.Point(6, 19)
        Me.txtName11.Name = "txtName11"
        Me.txtName11.Size = New System.Drawing.Size(75, 20)
        Me.txtName11.TabIndex = 24
        Me.txtName11.Text = "MyLabel11"
        Me.txtName11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Snow
        Me.Button11.Location = New System.Drawing.Point(6, 45)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 16
        Me.Button11.Text = "ON/OFF"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtName12)
        Me.GroupBox13.Controls.Add(Me.Button12)
        Me.GroupBox13.Location = New System.Drawing.Point(306, 260)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox13.TabIndex = 25
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Out12:"
        '
        'txtName12
        '
        Me.txtName12.BackColor = System.Drawing.SystemColors.Info
        Me.txtName12.Location = New System.Drawing.Point(6, 19)
        Me.txtName12.Name = "txtName12"
        Me.txtName12.Size = New System.Drawing.Size(75, 20)
        Me.txtName12.TabIndex = 24
        Me.txtName12.Text = "MyLabel12"
        Me.txtName12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Snow
        Me.Button12.Location = New System.Drawing.Point(6, 45)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "ON/OFF"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtName13)
        Me.GroupBox14.Controls.Add(Me.Button13)
        Me.GroupBox14.Location = New System.Drawing.Point(12, 340)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox14.TabIndex = 26
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Out13:"
        '
        'txtName13
        '
        Me.txtName13.BackColor = System.Drawing.SystemColors.Info
        Me.txtName13.Location = New System.Drawing.Point(6, 19)
        Me.txtName13.Name = "txtName13"
        Me.txtName13.Size = New System.Drawing.Size(75, 20)
        Me.txtName13.TabIndex = 24
        Me.txtName13.Text = "MyLabel13"
        Me.txtName13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Snow
        Me.Button13.Location = New System.Drawing.Point(6, 45)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 16
        Me.Button13.Text = "ON/OFF"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.txtName14)
        Me.GroupBox15.Controls.Add(Me.Button14)
        Me.GroupBox15.Location = New System.Drawing.Point(114, 340)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox15.TabIndex = 27
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Out14:"
        '
        'txtName14
        '
        Me.txtName14.BackColor = System.Drawing.SystemColors.Info
        Me.txtName14.Location = New System.Drawing.Point(6, 19)
        Me.txtName14.Name = "txtName14"
        Me.txtName14.Size = New System.Drawing.Size(75, 20)
        Me.txtName14.TabIndex = 24
        Me.txtName14.Text = "MyLabel14"
        Me.txtName14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Snow
        Me.Button14.Location = New System.Drawing.Point(6, 45)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "ON/OFF"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.txtName15)
        Me.GroupBox16.Controls.Add(Me.Button15)
        Me.GroupBox16.Location = New System.Drawing.Point(210, 340)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox16.TabIndex = 28
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Out15:"
        '
        'txtName15
        '
        Me.txtName15.BackColor = System.Drawing.SystemColors.Info
        Me.txtName15.Location = New System.Drawing.Point(6, 19)
        Me.txtName15.Name = "txtName15"
        Me.txtName15.Size = New System.Drawing.Size(75, 20)
        Me.txtName15.TabIndex = 24
        Me.txtName15.Text = "MyLabel15"
        Me.txtName15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Snow
        Me.Button15.Location = New System.Drawing.Point(6, 45)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 16
        Me.Button15.Text = "ON/OFF"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.txtName16)
        Me.GroupBox17.Controls.Add(Me.Button16)
        Me.GroupBox17.Location = New System.Drawing.Point(306, 340)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(90, 74)
        Me.GroupBox17.TabIndex = 29
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Out16:"
        '
        'txtName16
        '
        Me.txtName16.BackColor = System.Drawing.SystemColors.Info
        Me.txtName16.Location = New System.Drawing.Point(6, 19)
        Me.txtName16.Name = "txtName16"
        Me.txtName16.Size = New System.Drawing.Size(75, 20)
        Me.txtName16.TabIndex = 24
        Me.txtName16.Text = "MyLabel16"
        Me.txtName16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Snow
        Me.Button16.Location = New System.Drawing.Point(6, 45)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 16
        Me.Button16.Text = "ON/OFF"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'f16out_v1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 420)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdButSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMsg)
        Me.Name = "f16out_v1"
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
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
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
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents txtName5 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents txtName6 As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents txtName7 As TextBox
    Friend WithEvents Button7 As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents txtName8 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents txtOpt2 As TextBox
    Friend WithEvents txtOpt1 As TextBox
    Friend WithEvents txtOpt3 As TextBox
    Friend WithEvents txtSPass As TextBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents txtName9 As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents txtName10 As TextBox
    Friend WithEvents Button10 As Button
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents txtName11 As TextBox
    Friend WithEvents Button11 As Button
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents txtName12 As TextBox
    Friend WithEvents Button12 As Button
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents txtName13 As TextBox
    Friend WithEvents Button13 As Button
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents txtName14 As TextBox
    Friend WithEvents Button14 As Button
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents txtName15 As TextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents txtName16 As TextBox
    Friend WithEvents Button16 As Button
End Class
