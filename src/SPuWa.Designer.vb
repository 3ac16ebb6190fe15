<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SPuWa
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
        Me.But_Connect = New System.Windows.Forms.Button()
        Me.TB_Port = New System.Windows.Forms.TextBox()
        Me.Timer_System = New System.Windows.Forms.Timer(Me.components)
        Me.TB_AliveCounter = New System.Windows.Forms.TextBox()
        Me.TB_W1 = New System.Windows.Forms.TextBox()
        Me.TB_W2 = New System.Windows.Forms.TextBox()
        Me.But_Run = New System.Windows.Forms.Button()
        Me.But_SetZero = New System.Windows.Forms.Button()
        Me.But_CalibrateFront = New System.Windows.Forms.Button()
        Me.TB_W1zero = New System.Windows.Forms.TextBox()
        Me.TB_W2zero = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_W1base = New System.Windows.Forms.TextBox()
        Me.TB_W2base = New System.Windows.Forms.TextBox()
        Me.TB_WR1weight = New System.Windows.Forms.TextBox()
        Me.TB_WR2weight = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_CalTime = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_MechData_CalWeight = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB_MechData_A2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB_MechData_A1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_SP = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB_TotalWeight = New System.Windows.Forms.TextBox()
        Me.But_CalibrateBack = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'But_Connect
        '
        Me.But_Connect.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.But_Connect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Connect.Location = New System.Drawing.Point(23, 17)
        Me.But_Connect.Name = "But_Connect"
        Me.But_Connect.Size = New System.Drawing.Size(121, 38)
        Me.But_Connect.TabIndex = 0
        Me.But_Connect.Text = "AutoConnect"
        Me.But_Connect.UseVisualStyleBackColor = False
        '
        'TB_Port
        '
        Me.TB_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Port.Location = New System.Drawing.Point(213, 25)
        Me.TB_Port.Name = "TB_Port"
        Me.TB_Port.Size = New System.Drawing.Size(70, 22)
        Me.TB_Port.TabIndex = 1
        Me.TB_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer_System
        '
        Me.Timer_System.Interval = 50
        '
        'TB_AliveCounter
        '
        Me.TB_AliveCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_AliveCounter.Location = New System.Drawing.Point(213, 79)
        Me.TB_AliveCounter.Name = "TB_AliveCounter"
        Me.TB_AliveCounter.Size = New System.Drawing.Size(70, 22)
        Me.TB_AliveCounter.TabIndex = 2
        Me.TB_AliveCounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_W1
        '
        Me.TB_W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W1.Location = New System.Drawing.Point(93, 43)
        Me.TB_W1.Name = "TB_W1"
        Me.TB_W1.Size = New System.Drawing.Size(110, 22)
        Me.TB_W1.TabIndex = 2
        Me.TB_W1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_W2
        '
        Me.TB_W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W2.Location = New System.Drawing.Point(240, 43)
        Me.TB_W2.Name = "TB_W2"
        Me.TB_W2.Size = New System.Drawing.Size(110, 22)
        Me.TB_W2.TabIndex = 2
        Me.TB_W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'But_Run
        '
        Me.But_Run.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.But_Run.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Run.Location = New System.Drawing.Point(23, 73)
        Me.But_Run.Name = "But_Run"
        Me.But_Run.Size = New System.Drawing.Size(121, 38)
        Me.But_Run.TabIndex = 3
        Me.But_Run.Text = "Run"
        Me.But_Run.UseVisualStyleBackColor = False
        '
        'But_SetZero
        '
        Me.But_SetZero.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.But_SetZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_SetZero.Location = New System.Drawing.Point(314, 17)
        Me.But_SetZero.Name = "But_SetZero"
        Me.But_SetZero.Size = New System.Drawing.Size(259, 38)
        Me.But_SetZero.TabIndex = 4
        Me.But_SetZero.Text = "Set Zero"
        Me.But_SetZero.UseVisualStyleBackColor = False
        '
        'But_CalibrateFront
        '
        Me.But_CalibrateFront.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.But_CalibrateFront.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_CalibrateFront.Location = New System.Drawing.Point(316, 79)
        Me.But_CalibrateFront.Name = "But_CalibrateFront"
        Me.But_CalibrateFront.Size = New System.Drawing.Size(110, 38)
        Me.But_CalibrateFront.TabIndex = 5
        Me.But_CalibrateFront.Text = "Calibrate Front"
        Me.But_CalibrateFront.UseVisualStyleBackColor = False
        '
        'TB_W1zero
        '
        Me.TB_W1zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W1zero.Location = New System.Drawing.Point(93, 71)
        Me.TB_W1zero.Name = "TB_W1zero"
        Me.TB_W1zero.Size = New System.Drawing.Size(110, 22)
        Me.TB_W1zero.TabIndex = 7
        Me.TB_W1zero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_W2zero
        '
        Me.TB_W2zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W2zero.Location = New System.Drawing.Point(240, 71)
        Me.TB_W2zero.Name = "TB_W2zero"
        Me.TB_W2zero.Size = New System.Drawing.Size(110, 22)
        Me.TB_W2zero.TabIndex = 8
        Me.TB_W2zero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "RAW Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Zero Data"
        '
        'TB_W1base
        '
        Me.TB_W1base.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W1base.Location = New System.Drawing.Point(93, 99)
        Me.TB_W1base.Name = "TB_W1base"
        Me.TB_W1base.Size = New System.Drawing.Size(110, 22)
        Me.TB_W1base.TabIndex = 7
        Me.TB_W1base.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_W2base
        '
        Me.TB_W2base.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_W2base.Location = New System.Drawing.Point(240, 99)
        Me.TB_W2base.Name = "TB_W2base"
        Me.TB_W2base.Size = New System.Drawing.Size(110, 22)
        Me.TB_W2base.TabIndex = 8
        Me.TB_W2base.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_WR1weight
        '
        Me.TB_WR1weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_WR1weight.Location = New System.Drawing.Point(93, 148)
        Me.TB_WR1weight.Name = "TB_WR1weight"
        Me.TB_WR1weight.Size = New System.Drawing.Size(110, 26)
        Me.TB_WR1weight.TabIndex = 11
        Me.TB_WR1weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_WR2weight
        '
        Me.TB_WR2weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_WR2weight.Location = New System.Drawing.Point(240, 148)
        Me.TB_WR2weight.Name = "TB_WR2weight"
        Me.TB_WR2weight.Size = New System.Drawing.Size(110, 26)
        Me.TB_WR2weight.TabIndex = 12
        Me.TB_WR2weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Weight"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(118, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Front"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(264, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Back"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TB_CalTime)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TB_MechData_CalWeight)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TB_MechData_A2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TB_MechData_A1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(23, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 312)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mech. Data"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(107, 271)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "sec"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 237)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 16)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Calibration Time"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_CalTime
        '
        Me.TB_CalTime.Location = New System.Drawing.Point(35, 268)
        Me.TB_CalTime.Name = "TB_CalTime"
        Me.TB_CalTime.Size = New System.Drawing.Size(66, 22)
        Me.TB_CalTime.TabIndex = 24
        Me.TB_CalTime.Text = "10"
        Me.TB_CalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(107, 206)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "g"
        '
        'TB_MechData_CalWeight
        '
        Me.TB_MechData_CalWeight.Location = New System.Drawing.Point(35, 203)
        Me.TB_MechData_CalWeight.Name = "TB_MechData_CalWeight"
        Me.TB_MechData_CalWeight.Size = New System.Drawing.Size(66, 22)
        Me.TB_MechData_CalWeight.TabIndex = 22
        Me.TB_MechData_CalWeight.Text = "520,7"
        Me.TB_MechData_CalWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Calibration weight"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(107, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "mm"
        '
        'TB_MechData_A2
        '
        Me.TB_MechData_A2.Location = New System.Drawing.Point(35, 129)
        Me.TB_MechData_A2.Name = "TB_MechData_A2"
        Me.TB_MechData_A2.Size = New System.Drawing.Size(66, 22)
        Me.TB_MechData_A2.TabIndex = 19
        Me.TB_MechData_A2.Text = "140"
        Me.TB_MechData_A2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(23, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "distance btw. supports"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_MechData_A1
        '
        Me.TB_MechData_A1.Location = New System.Drawing.Point(35, 56)
        Me.TB_MechData_A1.Name = "TB_MechData_A1"
        Me.TB_MechData_A1.Size = New System.Drawing.Size(66, 22)
        Me.TB_MechData_A1.TabIndex = 17
        Me.TB_MechData_A1.Text = "30"
        Me.TB_MechData_A1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(107, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "mm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Stop to 1. support"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TB_SP)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TB_TotalWeight)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TB_W1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TB_W2)
        Me.GroupBox2.Controls.Add(Me.TB_W1zero)
        Me.GroupBox2.Controls.Add(Me.TB_W1base)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TB_W2zero)
        Me.GroupBox2.Controls.Add(Me.TB_WR2weight)
        Me.GroupBox2.Controls.Add(Me.TB_W2base)
        Me.GroupBox2.Controls.Add(Me.TB_WR1weight)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(223, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(407, 312)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 102)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 16)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Diff Data"
        '
        'TB_SP
        '
        Me.TB_SP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SP.Location = New System.Drawing.Point(180, 248)
        Me.TB_SP.Name = "TB_SP"
        Me.TB_SP.Size = New System.Drawing.Size(168, 29)
        Me.TB_SP.TabIndex = 19
        Me.TB_SP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 202)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Total Weight"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 20)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Centre of Gravity"
        '
        'TB_TotalWeight
        '
        Me.TB_TotalWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TotalWeight.Location = New System.Drawing.Point(180, 197)
        Me.TB_TotalWeight.Name = "TB_TotalWeight"
        Me.TB_TotalWeight.Size = New System.Drawing.Size(168, 29)
        Me.TB_TotalWeight.TabIndex = 16
        Me.TB_TotalWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'But_CalibrateBack
        '
        Me.But_CalibrateBack.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.But_CalibrateBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_CalibrateBack.Location = New System.Drawing.Point(463, 79)
        Me.But_CalibrateBack.Name = "But_CalibrateBack"
        Me.But_CalibrateBack.Size = New System.Drawing.Size(110, 38)
        Me.But_CalibrateBack.TabIndex = 18
        Me.But_CalibrateBack.Text = "Calibrate Back"
        Me.But_CalibrateBack.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(173, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 16)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Port:"
        '
        'SPuWa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(640, 472)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.But_CalibrateBack)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TB_AliveCounter)
        Me.Controls.Add(Me.But_CalibrateFront)
        Me.Controls.Add(Me.But_SetZero)
        Me.Controls.Add(Me.But_Run)
        Me.Controls.Add(Me.TB_Port)
        Me.Controls.Add(Me.But_Connect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SPuWa"
        Me.Text = "SPuWa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents But_Connect As Button
    Friend WithEvents TB_Port As TextBox
    Friend WithEvents Timer_System As Timer
    Friend WithEvents TB_AliveCounter As TextBox
    Friend WithEvents TB_W1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_W2 As System.Windows.Forms.TextBox
    Friend WithEvents But_Run As System.Windows.Forms.Button
    Friend WithEvents But_SetZero As System.Windows.Forms.Button
    Friend WithEvents But_CalibrateFront As System.Windows.Forms.Button
    Friend WithEvents TB_W1zero As System.Windows.Forms.TextBox
    Friend WithEvents TB_W2zero As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_W1base As System.Windows.Forms.TextBox
    Friend WithEvents TB_W2base As System.Windows.Forms.TextBox
    Friend WithEvents TB_WR1weight As System.Windows.Forms.TextBox
    Friend WithEvents TB_WR2weight As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_MechData_CalWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_MechData_A2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB_MechData_A1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_SP As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_TotalWeight As System.Windows.Forms.TextBox
    Friend WithEvents But_CalibrateBack As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label14 As Label
    Friend WithEvents TB_CalTime As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
End Class
