<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRFC4ID_v2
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
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSPass = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtBaud = New System.Windows.Forms.TextBox()
        Me.txtCom = New System.Windows.Forms.TextBox()
        Me.cmdButSave = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtID1labelV2 = New System.Windows.Forms.TextBox()
        Me.txtID1labelV1 = New System.Windows.Forms.TextBox()
        Me.cmdID1v2 = New System.Windows.Forms.Button()
        Me.cmdID1v1 = New System.Windows.Forms.Button()
        Me.LabelID1v2 = New System.Windows.Forms.Label()
        Me.LabelID1v1 = New System.Windows.Forms.Label()
        Me.cmdID1out4OFF = New System.Windows.Forms.Button()
        Me.cmdID1out4ON = New System.Windows.Forms.Button()
        Me.cmdID1out3OFF = New System.Windows.Forms.Button()
        Me.cmdID1out3ON = New System.Windows.Forms.Button()
        Me.cmdID1out2OFF = New System.Windows.Forms.Button()
        Me.cmdID1out2ON = New System.Windows.Forms.Button()
        Me.cmdID1out1OFF = New System.Windows.Forms.Button()
        Me.cmdID1out1ON = New System.Windows.Forms.Button()
        Me.txtID1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtID2labelV2 = New System.Windows.Forms.TextBox()
        Me.txtID2labelV1 = New System.Windows.Forms.TextBox()
        Me.cmdID2v2 = New System.Windows.Forms.Button()
        Me.cmdID2v1 = New System.Windows.Forms.Button()
        Me.LabelID2v2 = New System.Windows.Forms.Label()
        Me.LabelID2v1 = New System.Windows.Forms.Label()
        Me.cmdID2out4OFF = New System.Windows.Forms.Button()
        Me.cmdID2out4ON = New System.Windows.Forms.Button()
        Me.cmdID2out3OFF = New System.Windows.Forms.Button()
        Me.cmdID2out3ON = New System.Windows.Forms.Button()
        Me.cmdID2out2OFF = New System.Windows.Forms.Button()
        Me.cmdID2out2ON = New System.Windows.Forms.Button()
        Me.cmdID2out1OFF = New System.Windows.Forms.Button()
        Me.cmdID2out1ON = New System.Windows.Forms.Button()
        Me.txtID2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtID3labelV2 = New System.Windows.Forms.TextBox()
        Me.txtID3labelV1 = New System.Windows.Forms.TextBox()
        Me.LabelID3v2 = New System.Windows.Forms.Label()
        Me.LabelID3v1 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtID3 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtID4labelV2 = New System.Windows.Forms.TextBox()
        Me.txtID4labelV1 = New System.Windows.Forms.TextBox()
        Me.LabelID4v2 = New System.Windows.Forms.Label()
        Me.LabelID4v1 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtID4 = New System.Windows.Forms.TextBox()
        Me.TimerTry = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMsg
        '
        Me.txtMsg.Enabled = False
        Me.txtMsg.Location = New System.Drawing.Point(12, 12)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(236, 20)
        Me.txtMsg.TabIndex = 0
        Me.txtMsg.Text = "msg"
        Me.txtMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSPass)
        Me.GroupBox1.Controls.Add(Me.txtID)
        Me.GroupBox1.Controls.Add(Me.txtBaud)
        Me.GroupBox1.Controls.Add(Me.txtCom)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 47)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COM:      BAUD:         Opt1:                         SPass:"
        '
        'txtSPass
        '
        Me.txtSPass.Location = New System.Drawing.Point(216, 19)
        Me.txtSPass.Name = "txtSPass"
        Me.txtSPass.Size = New System.Drawing.Size(95, 20)
        Me.txtSPass.TabIndex = 4
        Me.txtSPass.Text = "Try"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(111, 19)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(35, 20)
        Me.txtID.TabIndex = 3
        '
        'txtBaud
        '
        Me.txtBaud.Location = New System.Drawing.Point(51, 19)
        Me.txtBaud.Name = "txtBaud"
        Me.txtBaud.Size = New System.Drawing.Size(54, 20)
        Me.txtBaud.TabIndex = 2
        '
        'txtCom
        '
        Me.txtCom.Location = New System.Drawing.Point(6, 19)
        Me.txtCom.Name = "txtCom"
        Me.txtCom.Size = New System.Drawing.Size(39, 20)
        Me.txtCom.TabIndex = 1
        '
        'cmdButSave
        '
        Me.cmdButSave.Location = New System.Drawing.Point(254, 10)
        Me.cmdButSave.Name = "cmdButSave"
        Me.cmdButSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdButSave.TabIndex = 0
        Me.cmdButSave.Text = "Save"
        Me.cmdButSave.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtID1labelV2)
        Me.GroupBox3.Controls.Add(Me.txtID1labelV1)
        Me.GroupBox3.Controls.Add(Me.cmdID1v2)
        Me.GroupBox3.Controls.Add(Me.cmdID1v1)
        Me.GroupBox3.Controls.Add(Me.LabelID1v2)
        Me.GroupBox3.Controls.Add(Me.LabelID1v1)
        Me.GroupBox3.Controls.Add(Me.cmdID1out4OFF)
        Me.GroupBox3.Controls.Add(Me.cmdID1out4ON)
        Me.GroupBox3.Controls.Add(Me.cmdID1out3OFF)
        Me.GroupBox3.Controls.Add(Me.cmdID1out3ON)
        Me.GroupBox3.Controls.Add(Me.cmdID1out2OFF)
        Me.GroupBox3.Controls.Add(Me.cmdID1out2ON)
        Me.GroupBox3.Controls.Add(Me.cmdID1out1OFF)
        Me.GroupBox3.Controls.Add(Me.cmdID1out1ON)
        Me.GroupBox3.Controls.Add(Me.txtID1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 91)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(513, 104)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ID1:"
        '
        'txtID1labelV2
        '
        Me.txtID1labelV2.Location = New System.Drawing.Point(429, 22)
        Me.txtID1labelV2.Name = "txtID1labelV2"
        Me.txtID1labelV2.Size = New System.Drawing.Size(75, 20)
        Me.txtID1labelV2.TabIndex = 20
        Me.txtID1labelV2.Text = "MyLabelV02"
        Me.txtID1labelV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtID1labelV1
        '
        Me.txtID1labelV1.Location = New System.Drawing.Point(348, 22)
        Me.txtID1labelV1.Name = "txtID1labelV1"
        Me.txtID1labelV1.Size = New System.Drawing.Size(75, 20)
        Me.txtID1labelV1.TabIndex = 19
        Me.txtID1labelV1.Text = "MyLabelV01"
        Me.txtID1labelV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdID1v2
        '
        Me.cmdID1v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdID1v2.Location = New System.Drawing.Point(429, 74)
        Me.cmdID1v2.Name = "cmdID1v2"
        Me.cmdID1v2.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1v2.TabIndex = 18
        Me.cmdID1v2.Text = "V02?"
        Me.cmdID1v2.UseVisualStyleBackColor = True
        '
        'cmdID1v1
        '
        Me.cmdID1v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdID1v1.Location = New System.Drawing.Point(348, 74)
        Me.cmdID1v1.Name = "cmdID1v1"
        Me.cmdID1v1.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1v1.TabIndex = 17
        Me.cmdID1v1.Text = "V01?"
        Me.cmdID1v1.UseVisualStyleBackColor = True
        '
        'LabelID1v2
        '
        Me.LabelID1v2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelID1v2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID1v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID1v2.Location = New System.Drawing.Point(432, 45)
        Me.LabelID1v2.Name = "LabelID1v2"
        Me.LabelID1v2.Size = New System.Drawing.Size(72, 20)
        Me.LabelID1v2.TabIndex = 15
        Me.LabelID1v2.Text = "-"
        Me.LabelID1v2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelID1v1
        '
        Me.LabelID1v1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelID1v1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID1v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID1v1.Location = New System.Drawing.Point(348, 45)
        Me.LabelID1v1.Name = "LabelID1v1"
        Me.LabelID1v1.Size = New System.Drawing.Size(75, 20)
        Me.LabelID1v1.TabIndex = 14
        Me.LabelID1v1.Text = "-"
        Me.LabelID1v1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdID1out4OFF
        '
        Me.cmdID1out4OFF.Location = New System.Drawing.Point(249, 74)
        Me.cmdID1out4OFF.Name = "cmdID1out4OFF"
        Me.cmdID1out4OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out4OFF.TabIndex = 16
        Me.cmdID1out4OFF.Text = "Out4OFF"
        Me.cmdID1out4OFF.UseVisualStyleBackColor = True
        '
        'cmdID1out4ON
        '
        Me.cmdID1out4ON.Location = New System.Drawing.Point(249, 45)
        Me.cmdID1out4ON.Name = "cmdID1out4ON"
        Me.cmdID1out4ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out4ON.TabIndex = 15
        Me.cmdID1out4ON.Text = "Out4ON"
        Me.cmdID1out4ON.UseVisualStyleBackColor = True
        '
        'cmdID1out3OFF
        '
        Me.cmdID1out3OFF.Location = New System.Drawing.Point(168, 74)
        Me.cmdID1out3OFF.Name = "cmdID1out3OFF"
        Me.cmdID1out3OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out3OFF.TabIndex = 14
        Me.cmdID1out3OFF.Text = "Out3OFF"
        Me.cmdID1out3OFF.UseVisualStyleBackColor = True
        '
        'cmdID1out3ON
        '
        Me.cmdID1out3ON.Location = New System.Drawing.Point(168, 45)
        Me.cmdID1out3ON.Name = "cmdID1out3ON"
        Me.cmdID1out3ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out3ON.TabIndex = 13
        Me.cmdID1out3ON.Text = "Out3ON"
        Me.cmdID1out3ON.UseVisualStyleBackColor = True
        '
        'cmdID1out2OFF
        '
        Me.cmdID1out2OFF.Location = New System.Drawing.Point(87, 74)
        Me.cmdID1out2OFF.Name = "cmdID1out2OFF"
        Me.cmdID1out2OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out2OFF.TabIndex = 12
        Me.cmdID1out2OFF.Text = "Out2OFF"
        Me.cmdID1out2OFF.UseVisualStyleBackColor = True
        '
        'cmdID1out2ON
        '
        Me.cmdID1out2ON.Location = New System.Drawing.Point(87, 45)
        Me.cmdID1out2ON.Name = "cmdID1out2ON"
        Me.cmdID1out2ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out2ON.TabIndex = 11
        Me.cmdID1out2ON.Text = "Out2ON"
        Me.cmdID1out2ON.UseVisualStyleBackColor = True
        '
        'cmdID1out1OFF
        '
        Me.cmdID1out1OFF.Location = New System.Drawing.Point(6, 74)
        Me.cmdID1out1OFF.Name = "cmdID1out1OFF"
        Me.cmdID1out1OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out1OFF.TabIndex = 10
        Me.cmdID1out1OFF.Text = "Out1OFF"
        Me.cmdID1out1OFF.UseVisualStyleBackColor = True
        '
        'cmdID1out1ON
        '
        Me.cmdID1out1ON.Location = New System.Drawing.Point(6, 45)
        Me.cmdID1out1ON.Name = "cmdID1out1ON"
        Me.cmdID1out1ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID1out1ON.TabIndex = 9
        Me.cmdID1out1ON.Text = "Out1ON"
        Me.cmdID1out1ON.UseVisualStyleBackColor = True
        '
        'txtID1
        '
        Me.txtID1.Location = New System.Drawing.Point(6, 19)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.Size = New System.Drawing.Size(35, 20)
        Me.txtID1.TabIndex = 5
        Me.txtID1.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtID2labelV2)
        Me.GroupBox4.Controls.Add(Me.txtID2labelV1)
        Me.GroupBox4.Controls.Add(Me.cmdID2v2)
        Me.GroupBox4.Controls.Add(Me.cmdID2v1)
        Me.GroupBox4.Controls.Add(Me.LabelID2v2)
        Me.GroupBox4.Controls.Add(Me.LabelID2v1)
        Me.GroupBox4.Controls.Add(Me.cmdID2out4OFF)
        Me.GroupBox4.Controls.Add(Me.cmdID2out4ON)
        Me.GroupBox4.Controls.Add(Me.cmdID2out3OFF)
        Me.GroupBox4.Controls.Add(Me.cmdID2out3ON)
        Me.GroupBox4.Controls.Add(Me.cmdID2out2OFF)
        Me.GroupBox4.Controls.Add(Me.cmdID2out2ON)
        Me.GroupBox4.Controls.Add(Me.cmdID2out1OFF)
        Me.GroupBox4.Controls.Add(Me.cmdID2out1ON)
        Me.GroupBox4.Controls.Add(Me.txtID2)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 201)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(513, 108)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ID2:"
        '
        'txtID2labelV2
        '
        Me.txtID2labelV2.Location = New System.Drawing.Point(429, 25)
        Me.txtID2labelV2.Name = "txtID2labelV2"
        Me.txtID2labelV2.Size = New System.Drawing.Size(75, 20)
        Me.txtID2labelV2.TabIndex = 30
        Me.txtID2labelV2.Text = "MyLabelV02"
        Me.txtID2labelV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtID2labelV1
        '
        Me.txtID2labelV1.Location = New System.Drawing.Point(348, 25)
        Me.txtID2labelV1.Name = "txtID2labelV1"
        Me.txtID2labelV1.Size = New System.Drawing.Size(75, 20)
        Me.txtID2labelV1.TabIndex = 29
        Me.txtID2labelV1.Text = "MyLabelV01"
        Me.txtID2labelV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdID2v2
        '
        Me.cmdID2v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdID2v2.Location = New System.Drawing.Point(429, 77)
        Me.cmdID2v2.Name = "cmdID2v2"
        Me.cmdID2v2.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2v2.TabIndex = 28
        Me.cmdID2v2.Text = "V02?"
        Me.cmdID2v2.UseVisualStyleBackColor = True
        '
        'cmdID2v1
        '
        Me.cmdID2v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdID2v1.Location = New System.Drawing.Point(348, 77)
        Me.cmdID2v1.Name = "cmdID2v1"
        Me.cmdID2v1.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2v1.TabIndex = 27
        Me.cmdID2v1.Text = "V01?"
        Me.cmdID2v1.UseVisualStyleBackColor = True
        '
        'LabelID2v2
        '
        Me.LabelID2v2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelID2v2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID2v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID2v2.Location = New System.Drawing.Point(429, 48)
        Me.LabelID2v2.Name = "LabelID2v2"
        Me.LabelID2v2.Size = New System.Drawing.Size(75, 20)
        Me.LabelID2v2.TabIndex = 16
        Me.LabelID2v2.Text = "-"
        Me.LabelID2v2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelID2v1
        '
        Me.LabelID2v1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelID2v1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID2v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID2v1.Location = New System.Drawing.Point(348, 48)
        Me.LabelID2v1.Name = "LabelID2v1"
        Me.LabelID2v1.Size = New System.Drawing.Size(75, 20)
        Me.LabelID2v1.TabIndex = 15
        Me.LabelID2v1.Text = "-"
        Me.LabelID2v1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdID2out4OFF
        '
        Me.cmdID2out4OFF.Location = New System.Drawing.Point(249, 77)
        Me.cmdID2out4OFF.Name = "cmdID2out4OFF"
        Me.cmdID2out4OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out4OFF.TabIndex = 26
        Me.cmdID2out4OFF.Text = "Out4OFF"
        Me.cmdID2out4OFF.UseVisualStyleBackColor = True
        '
        'cmdID2out4ON
        '
        Me.cmdID2out4ON.Location = New System.Drawing.Point(249, 48)
        Me.cmdID2out4ON.Name = "cmdID2out4ON"
        Me.cmdID2out4ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out4ON.TabIndex = 25
        Me.cmdID2out4ON.Text = "Out4ON"
        Me.cmdID2out4ON.UseVisualStyleBackColor = True
        '
        'cmdID2out3OFF
        '
        Me.cmdID2out3OFF.Location = New System.Drawing.Point(168, 77)
        Me.cmdID2out3OFF.Name = "cmdID2out3OFF"
        Me.cmdID2out3OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out3OFF.TabIndex = 24
        Me.cmdID2out3OFF.Text = "Out3OFF"
        Me.cmdID2out3OFF.UseVisualStyleBackColor = True
        '
        'cmdID2out3ON
        '
        Me.cmdID2out3ON.Location = New System.Drawing.Point(168, 48)
        Me.cmdID2out3ON.Name = "cmdID2out3ON"
        Me.cmdID2out3ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out3ON.TabIndex = 23
        Me.cmdID2out3ON.Text = "Out3ON"
        Me.cmdID2out3ON.UseVisualStyleBackColor = True
        '
        'cmdID2out2OFF
        '
        Me.cmdID2out2OFF.Location = New System.Drawing.Point(87, 77)
        Me.cmdID2out2OFF.Name = "cmdID2out2OFF"
        Me.cmdID2out2OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out2OFF.TabIndex = 22
        Me.cmdID2out2OFF.Text = "Out2OFF"
        Me.cmdID2out2OFF.UseVisualStyleBackColor = True
        '
        'cmdID2out2ON
        '
        Me.cmdID2out2ON.Location = New System.Drawing.Point(87, 48)
        Me.cmdID2out2ON.Name = "cmdID2out2ON"
        Me.cmdID2out2ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out2ON.TabIndex = 21
        Me.cmdID2out2ON.Text = "Out2ON"
        Me.cmdID2out2ON.UseVisualStyleBackColor = True
        '
        'cmdID2out1OFF
        '
        Me.cmdID2out1OFF.Location = New System.Drawing.Point(6, 77)
        Me.cmdID2out1OFF.Name = "cmdID2out1OFF"
        Me.cmdID2out1OFF.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out1OFF.TabIndex = 20
        Me.cmdID2out1OFF.Text = "Out1OFF"
        Me.cmdID2out1OFF.UseVisualStyleBackColor = True
        '
        'cmdID2out1ON
        '
        Me.cmdID2out1ON.Location = New System.Drawing.Point(6, 48)
        Me.cmdID2out1ON.Name = "cmdID2out1ON"
        Me.cmdID2out1ON.Size = New System.Drawing.Size(75, 23)
        Me.cmdID2out1ON.TabIndex = 19
        Me.cmdID2out1ON.Text = "Out1ON"
        Me.cmdID2out1ON.UseVisualStyleBackColor = True
        '
        'txtID2
        '
        Me.txtID2.Location = New System.Drawing.Point(6, 19)
        Me.txtID2.Name = "txtID2"
        Me.txtID2.Size = New System.Drawing.Size(35, 20)
        Me.txtID2.TabIndex = 6
        Me.txtID2.Text = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtID3labelV2)
        Me.GroupBox2.Controls.Add(Me.txtID3labelV1)
        Me.GroupBox2.Controls.Add(Me.LabelID3v2)
        Me.GroupBox2.Controls.Add(Me.LabelID3v1)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.txtID3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 315)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(513, 104)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ID3:"
        '
        'txtID3labelV2
        '
        Me.txtID3labelV2.Location = New System.Drawing.Point(429, 22)
        Me.txtID3labelV2.Name = "txtID3labelV2"
        Me.txtID3labelV2.Size = New System.Drawing.Size(75, 20)
        Me.txtID3labelV2.TabIndex = 40
        Me.txtID3labelV2.Text = "MyLabelV02"
        Me.txtID3labelV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtID3labelV1
        '
        Me.txtID3labelV1.Location = New System.Drawing.Point(348, 22)
        Me.txtID3labelV1.Name = "txtID3labelV1"
        Me.txtID3labelV1.Size = New System.Drawing.Size(75, 20)
        Me.txtID3labelV1.TabIndex = 39
        Me.txtID3labelV1.Text = "MyLabelV01"
        Me.txtID3labelV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelID3v2
        '
        Me.LabelID3v2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelID3v2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID3v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID3v2.Location = New System.Drawing.Point(429, 45)
        Me.LabelID3v2.Name = "LabelID3v2"
        Me.LabelID3v2.Size = New System.Drawing.Size(75, 20)
        Me.LabelID3v2.TabIndex = 19
        Me.LabelID3v2.Text = "-"
        Me.LabelID3v2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelID3v1
        '
        Me.LabelID3v1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelID3v1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID3v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID3v1.Location = New System.Drawing.Point(348, 45)
        Me.LabelID3v1.Name = "LabelID3v1"
        Me.LabelID3v1.Size = New System.Drawing.Size(75, 20)
        Me.LabelID3v1.TabIndex = 18
        Me.LabelID3v1.Text = "-"
        Me.LabelID3v1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(429, 74)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 38
        Me.Button10.Text = "V02?"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(348, 74)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 37
        Me.Button9.Text = "V01?"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(249, 74)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 36
        Me.Button8.Text = "Out4OFF"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(249, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 35
        Me.Button7.Text = "Out4ON"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(168, 74)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 34
        Me.Button6.Text = "Out3OFF"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(168, 45)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 33
        Me.Button5.Text = "Out3ON"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(87, 74)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "Out2OFF"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(87, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Out2ON"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 74)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Out1OFF"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Out1ON"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtID3
        '
        Me.txtID3.Location = New System.Drawing.Point(6, 19)
        Me.txtID3.Name = "txtID3"
        Me.txtID3.Size = New System.Drawing.Size(35, 20)
        Me.txtID3.TabIndex = 7
        Me.txtID3.Text = "2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtID4labelV2)
        Me.GroupBox5.Controls.Add(Me.txtID4labelV1)
        Me.GroupBox5.Controls.Add(Me.LabelID4v2)
        Me.GroupBox5.Controls.Add(Me.LabelID4v1)
        Me.GroupBox5.Controls.Add(Me.Button20)
        Me.GroupBox5.Controls.Add(Me.Button19)
        Me.GroupBox5.Controls.Add(Me.Button18)
        Me.GroupBox5.Controls.Add(Me.Button17)
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.GroupBox5.Controls.Add(Me.Button15)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.txtID4)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 425)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(513, 108)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ID4:"
        '
        'txtID4labelV2
        '
        Me.txtID4labelV2.Location = New System.Drawing.Point(429, 26)
        Me.txtID4labelV2.Name = "txtID4labelV2"
        Me.txtID4labelV2.Size = New System.Drawing.Size(75, 20)
        Me.txtID4labelV2.TabIndex = 50
        Me.txtID4labelV2.Text = "MyLabelV02"
        Me.txtID4labelV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtID4labelV1
        '
        Me.txtID4labelV1.Location = New System.Drawing.Point(348, 26)
        Me.txtID4labelV1.Name = "txtID4labelV1"
        Me.txtID4labelV1.Size = New System.Drawing.Size(75, 20)
        Me.txtID4labelV1.TabIndex = 49
        Me.txtID4labelV1.Text = "MyLabelV01"
        Me.txtID4labelV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelID4v2
        '
        Me.LabelID4v2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelID4v2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID4v2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID4v2.Location = New System.Drawing.Point(429, 49)
        Me.LabelID4v2.Name = "LabelID4v2"
        Me.LabelID4v2.Size = New System.Drawing.Size(75, 20)
        Me.LabelID4v2.TabIndex = 20
        Me.LabelID4v2.Text = "-"
        Me.LabelID4v2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelID4v1
        '
        Me.LabelID4v1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelID4v1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelID4v1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID4v1.Location = New System.Drawing.Point(348, 49)
        Me.LabelID4v1.Name = "LabelID4v1"
        Me.LabelID4v1.Size = New System.Drawing.Size(75, 20)
        Me.LabelID4v1.TabIndex = 19
        Me.LabelID4v1.Text = "-"
        Me.LabelID4v1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(429, 74)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 48
        Me.Button20.Text = "V02?"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(348, 74)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 47
        Me.Button19.Text = "V01?"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(249, 74)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.TabIndex = 46
        Me.Button18.Text = "Out4OFF"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(249, 45)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 45
        Me.Button17.Text = "Out4ON"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(168, 74)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 44
        Me.Button16.Text = "Out3OFF"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(168, 45)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 43
        Me.Button15.Text = "Out3ON"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(87, 74)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 42
        Me.Button14.Text = "Out2OFF"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(87, 45)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 41
        Me.Button13.Text = "Out2ON"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(6, 74)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 40
        Me.Button12.Text = "Out1OFF"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(6, 45)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 39
        Me.Button11.Text = "Out1ON"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'txtID4
        '
        Me.txtID4.Location = New System.Drawing.Point(6, 19)
        Me.txtID4.Name = "txtID4"
        Me.txtID4.Size = New System.Drawing.Size(35, 20)
        Me.txtID4.TabIndex = 8
        Me.txtID4.Text = "3"
        '
        'TimerTry
        '
        Me.TimerTry.Interval = 10000
        '
        'fRFC4ID_v2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 539)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdButSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMsg)
        Me.Name = "fRFC4ID_v2"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents txtMsg As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtID As TextBox
    Friend WithEvents txtBaud As TextBox
    Friend WithEvents txtCom As TextBox
    Friend WithEvents cmdButSave As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtID1 As TextBox
    Friend WithEvents cmdID1out1OFF As Button
    Friend WithEvents cmdID1out1ON As Button
    Friend WithEvents cmdID1out2OFF As Button
    Friend WithEvents cmdID1out2ON As Button
    Friend WithEvents cmdID1out4OFF As Button
    Friend WithEvents cmdID1out4ON As Button
    Friend WithEvents cmdID1out3OFF As Button
    Friend WithEvents cmdID1out3ON As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents cmdID2out4OFF As Button
    Friend WithEvents cmdID2out4ON As Button
    Friend WithEvents cmdID2out3OFF As Button
    Friend WithEvents cmdID2out3ON As Button
    Friend WithEvents cmdID2out2OFF As Button
    Friend WithEvents cmdID2out2ON As Button
    Friend WithEvents cmdID2out1OFF As Button
    Friend WithEvents cmdID2out1ON As Button
    Friend WithEvents txtID2 As TextBox
    Friend WithEvents LabelID1v2 As Label
    Friend WithEvents LabelID1v1 As Label
    Friend WithEvents LabelID2v2 As Label
    Friend WithEvents LabelID2v1 As Label
    Friend WithEvents cmdID1v2 As Button
    Friend WithEvents cmdID1v1 As Button
    Friend WithEvents cmdID2v2 As Button
    Friend WithEvents cmdID2v1 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtID3 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents LabelID3v2 As Label
    Friend WithEvents LabelID3v1 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtID4 As TextBox
    Friend WithEvents Button18 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents LabelID4v2 As Label
    Friend WithEvents LabelID4v1 As Label
    Friend WithEvents TimerTry As Timer
    Friend WithEvents txtSPass As TextBox
    Friend WithEvents txtID1labelV1 As TextBox
    Friend WithEvents txtID1labelV2 As TextBox
    Friend WithEvents txtID2labelV2 As TextBox
    Friend WithEvents txtID2labelV1 As TextBox
    Friend WithEvents txtID3labelV2 As TextBox
    Friend WithEvents txtID3labelV1 As TextBox
    Friend WithEvents txtID4labelV2 As TextBox
    Friend WithEvents txtID4labelV1 As TextBox
End Class
