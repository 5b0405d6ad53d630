<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DAEnetIP3_Demo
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDOAtATime = New System.Windows.Forms.CheckBox()
        Me.bnSetDO = New System.Windows.Forms.Button()
        Me.cbDO15 = New System.Windows.Forms.CheckBox()
        Me.cbDO14 = New System.Windows.Forms.CheckBox()
        Me.cbDO13 = New System.Windows.Forms.CheckBox()
        Me.cbDO12 = New System.Windows.Forms.CheckBox()
        Me.cbDO11 = New System.Windows.Forms.CheckBox()
        Me.cbDO10 = New System.Windows.Forms.CheckBox()
        Me.cbDO9 = New System.Windows.Forms.CheckBox()
        Me.cbDO8 = New System.Windows.Forms.CheckBox()
        Me.cbDO7 = New System.Windows.Forms.CheckBox()
        Me.cbDO6 = New System.Windows.Forms.CheckBox()
        Me.cbDO5 = New System.Windows.Forms.CheckBox()
        Me.cbDO4 = New System.Windows.Forms.CheckBox()
        Me.cbDO3 = New System.Windows.Forms.CheckBox()
        Me.cbDO2 = New System.Windows.Forms.CheckBox()
        Me.cbDO1 = New System.Windows.Forms.CheckBox()
        Me.cbDO0 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bnGetDO = New System.Windows.Forms.Button()
        Me.cbDOState15 = New System.Windows.Forms.CheckBox()
        Me.cbDOState14 = New System.Windows.Forms.CheckBox()
        Me.cbDOState13 = New System.Windows.Forms.CheckBox()
        Me.cbDOState12 = New System.Windows.Forms.CheckBox()
        Me.cbDOState11 = New System.Windows.Forms.CheckBox()
        Me.cbDOState10 = New System.Windows.Forms.CheckBox()
        Me.cbDOState9 = New System.Windows.Forms.CheckBox()
        Me.cbDOState8 = New System.Windows.Forms.CheckBox()
        Me.cbDOState7 = New System.Windows.Forms.CheckBox()
        Me.cbDOState6 = New System.Windows.Forms.CheckBox()
        Me.cbDOState5 = New System.Windows.Forms.CheckBox()
        Me.cbDOState4 = New System.Windows.Forms.CheckBox()
        Me.cbDOState3 = New System.Windows.Forms.CheckBox()
        Me.cbDOState2 = New System.Windows.Forms.CheckBox()
        Me.cbDOState1 = New System.Windows.Forms.CheckBox()
        Me.cbDOState0 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bnGetAI = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbVinRange = New System.Windows.Forms.ComboBox()
        Me.cbVin = New System.Windows.Forms.CheckBox()
        Me.labAinVal7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pbAin7 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pbAin6 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pbAin5 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pbAin4 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pbAin3 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pbAin2 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pbAin1 = New System.Windows.Forms.ProgressBar()
        Me.labAinVal0 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pbAin0 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bnGetDI = New System.Windows.Forms.Button()
        Me.cbDI7 = New System.Windows.Forms.CheckBox()
        Me.cbDI6 = New System.Windows.Forms.CheckBox()
        Me.cbDI5 = New System.Windows.Forms.CheckBox()
        Me.cbDI4 = New System.Windows.Forms.CheckBox()
        Me.cbDI3 = New System.Windows.Forms.CheckBox()
        Me.cbDI2 = New System.Windows.Forms.CheckBox()
        Me.cbDI1 = New System.Windows.Forms.CheckBox()
        Me.cbDI0 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.bnClose = New System.Windows.Forms.Button()
        Me.bnOpen = New System.Windows.Forms.Button()
        Me.tfSerAddr = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tfComBaud = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tfComName = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.bnClearLog = New System.Windows.Forms.Button()
        Me.rtLog = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbDOAtATime)
        Me.GroupBox1.Controls.Add(Me.bnSetDO)
        Me.GroupBox1.Controls.Add(Me.cbDO15)
        Me.GroupBox1.Controls.Add(Me.cbDO14)
        Me.GroupBox1.Controls.Add(Me.cbDO13)
        Me.GroupBox1.Controls.Add(Me.cbDO12)
        Me.GroupBox1.Controls.Add(Me.cbDO11)
        Me.GroupBox1.Controls.Add(Me.cbDO10)
        Me.GroupBox1.Controls.Add(Me.cbDO9)
        Me.GroupBox1.Controls.Add(Me.cbDO8)
        Me.GroupBox1.Controls.Add(Me.cbDO7)
        Me.GroupBox1.Controls.Add(Me.cbDO6)
        Me.GroupBox1.Controls.Add(Me.cbDO5)
        Me.GroupBox1.Controls.Add(Me.cbDO4)
        Me.GroupBox1.Controls.Add(Me.cbDO3)
        Me.GroupBox1.Controls.Add(Me.cbDO2)
        Me.GroupBox1.Controls.Add(Me.cbDO1)
        Me.GroupBox1.Controls.Add(Me.cbDO0)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 284)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set Digital Outputs (PortA)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(66, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "PortA_2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "PortA_1"
        '
        'cbDOAtATime
        '
        Me.cbDOAtATime.AutoSize = True
        Me.cbDOAtATime.Location = New System.Drawing.Point(12, 220)
        Me.cbDOAtATime.Name = "cbDOAtATime"
        Me.cbDOAtATime.Size = New System.Drawing.Size(74, 17)
        Me.cbDOAtATime.TabIndex = 17
        Me.cbDOAtATime.Text = "Set all DO"
        Me.cbDOAtATime.UseVisualStyleBackColor = True
        '
        'bnSetDO
        '
        Me.bnSetDO.Location = New System.Drawing.Point(12, 243)
        Me.bnSetDO.Name = "bnSetDO"
        Me.bnSetDO.Size = New System.Drawing.Size(114, 24)
        Me.bnSetDO.TabIndex = 16
        Me.bnSetDO.Text = "Set DO"
        Me.bnSetDO.UseVisualStyleBackColor = True
        '
        'cbDO15
        '
        Me.cbDO15.AutoSize = True
        Me.cbDO15.Location = New System.Drawing.Point(69, 197)
        Me.cbDO15.Name = "cbDO15"
        Me.cbDO15.Size = New System.Drawing.Size(57, 17)
        Me.cbDO15.TabIndex = 15
        Me.cbDO15.Text = "DO 15"
        Me.cbDO15.UseVisualStyleBackColor = True
        '
        'cbDO14
        '
        Me.cbDO14.AutoSize = True
        Me.cbDO14.Location = New System.Drawing.Point(69, 174)
        Me.cbDO14.Name = "cbDO14"
        Me.cbDO14.Size = New System.Drawing.Size(57, 17)
        Me.cbDO14.TabIndex = 14
        Me.cbDO14.Text = "DO 14"
        Me.cbDO14.UseVisualStyleBackColor = True
        '
        'cbDO13
        '
        Me.cbDO13.AutoSize = True
        Me.cbDO13.Location = New System.Drawing.Point(69, 151)
        Me.cbDO13.Name = "cbDO13"
        Me.cbDO13.Size = New System.Drawing.Size(57, 17)
        Me.cbDO13.TabIndex = 13
        Me.cbDO13.Text = "DO 13"
        Me.cbDO13.UseVisualStyleBackColor = True
        '
        'cbDO12
        '
        Me.cbDO12.AutoSize = True
        Me.cbDO12.Location = New System.Drawing.Point(69, 128)
        Me.cbDO12.Name = "cbDO12"
        Me.cbDO12.Size = New System.Drawing.Size(57, 17)
        Me.cbDO12.TabIndex = 12
        Me.cbDO12.Text = "DO 12"
        Me.cbDO12.UseVisualStyleBackColor = True
        '
        'cbDO11
        '
        Me.cbDO11.AutoSize = True
        Me.cbDO11.Location = New System.Drawing.Point(69, 105)
        Me.cbDO11.Name = "cbDO11"
        Me.cbDO11.Size = New System.Drawing.Size(57, 17)
        Me.cbDO11.TabIndex = 11
        Me.cbDO11.Text = "DO 11"
        Me.cbDO11.UseVisualStyleBackColor = True
        '
        'cbDO10
        '
        Me.cbDO10.AutoSize = True
        Me.cbDO10.Location = New System.Drawing.Point(69, 82)
        Me.cbDO10.Name = "cbDO10"
        Me.cbDO10.Size = New System.Drawing.Size(57, 17)
        Me.cbDO10.TabIndex = 10
        Me.cbDO10.Text = "DO 10"
        Me.cbDO10.UseVisualStyleBackColor = True
        '
        'cbDO9
        '
        Me.cbDO9.AutoSize = True
        Me.cbDO9.Location = New System.Drawing.Point(69, 59)
        Me.cbDO9.Name = "cbDO9"
        Me.cbDO9.Size = New System.Drawing.Size(51, 17)
        Me.cbDO9.TabIndex = 9
        Me.cbDO9.Text = "DO 9"
        Me.cbDO9.UseVisualStyleBackColor = True
        '
        'cbDO8
        '
        Me.cbDO8.AutoSize = True
        Me.cbDO8.Location = New System.Drawing.Point(69, 36)
        Me.cbDO8.Name = "cbDO8"
        Me.cbDO8.Size = New System.Drawing.Size(51, 17)
        Me.cbDO8.TabIndex = 8
        Me.cbDO8.Text = "DO 8"
        Me.cbDO8.UseVisualStyleBackColor = True
        '
        'cbDO7
        '
        Me.cbDO7.AutoSize = True
        Me.cbDO7.Location = New System.Drawing.Point(12, 197)
        Me.cbDO7.Name = "cbDO7"
        Me.cbDO7.Size = New System.Drawing.Size(51, 17)
        Me.cbDO7.TabIndex = 7
        Me.cbDO7.Text = "DO 7"
        Me.cbDO7.UseVisualStyleBackColor = True
        '
        'cbDO6
        '
        Me.cbDO6.AutoSize = True
        Me.cbDO6.Location = New System.Drawing.Point(12, 174)
        Me.cbDO6.Name = "cbDO6"
        Me.cbDO6.Size = New System.Drawing.Size(51, 17)
        Me.cbDO6.TabIndex = 6
        Me.cbDO6.Text = "DO 6"
        Me.cbDO6.UseVisualStyleBackColor = True
        '
        'cbDO5
        '
        Me.cbDO5.AutoSize = True
        Me.cbDO5.Location = New System.Drawing.Point(12, 151)
        Me.cbDO5.Name = "cbDO5"
        Me.cbDO5.Size = New System.Drawing.Size(51, 17)
        Me.cbDO5.TabIndex = 5
        Me.cbDO5.Text = "DO 5"
        Me.cbDO5.UseVisualStyleBackColor = True
        '
        'cbDO4
        '
        Me.cbDO4.AutoSize = True
        Me.cbDO4.Location = New System.Drawing.Point(12, 128)
        Me.cbDO4.Name = "cbDO4"
        Me.cbDO4.Size = New System.Drawing.Size(51, 17)
        Me.cbDO4.TabIndex = 4
        Me.cbDO4.Text = "DO 4"
        Me.cbDO4.UseVisualStyleBackColor = True
        '
        'cbDO3
        '
        Me.cbDO3.AutoSize = True
        Me.cbDO3.Location = New System.Drawing.Point(12, 105)
        Me.cbDO3.Name = "cbDO3"
        Me.cbDO3.Size = New System.Drawing.Size(51, 17)
        Me.cbDO3.TabIndex = 3
        Me.cbDO3.Text = "DO 3"
        Me.cbDO3.UseVisualStyleBackColor = True
        '
        'cbDO2
        '
        Me.cbDO2.AutoSize = True
        Me.cbDO2.Location = New System.Drawing.Point(12, 82)
        Me.cbDO2.Name = "cbDO2"
        Me.cbDO2.Size = New System.Drawing.Size(51, 17)
        Me.cbDO2.TabIndex = 2
        Me.cbDO2.Text = "DO 2"
        Me.cbDO2.UseVisualStyleBackColor = True
        '
        'cbDO1
        '
        Me.cbDO1.AutoSize = True
        Me.cbDO1.Location = New System.Drawing.Point(12, 59)
        Me.cbDO1.Name = "cbDO1"
        Me.cbDO1.Size = New System.Drawing.Size(51, 17)
        Me.cbDO1.TabIndex = 1
        Me.cbDO1.Text = "DO 1"
        Me.cbDO1.UseVisualStyleBackColor = True
        '
        'cbDO0
        '
        Me.cbDO0.AutoSize = True
        Me.cbDO0.Location = New System.Drawing.Point(12, 36)
        Me.cbDO0.Name = "cbDO0"
        Me.cbDO0.Size = New System.Drawing.Size(51, 17)
        Me.cbDO0.TabIndex = 0
        Me.cbDO0.Text = "DO 0"
        Me.cbDO0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.bnGetDO)
        Me.GroupBox2.Controls.Add(Me.cbDOState15)
        Me.GroupBox2.Controls.Add(Me.cbDOState14)
        Me.GroupBox2.Controls.Add(Me.cbDOState13)
        Me.GroupBox2.Controls.Add(Me.cbDOState12)
        Me.GroupBox2.Controls.Add(Me.cbDOState11)
        Me.GroupBox2.Controls.Add(Me.cbDOState10)
        Me.GroupBox2.Controls.Add(Me.cbDOState9)
        Me.GroupBox2.Controls.Add(Me.cbDOState8)
        Me.GroupBox2.Controls.Add(Me.cbDOState7)
        Me.GroupBox2.Controls.Add(Me.cbDOState6)
        Me.GroupBox2.Controls.Add(Me.cbDOState5)
        Me.GroupBox2.Controls.Add(Me.cbDOState4)
        Me.GroupBox2.Controls.Add(Me.cbDOState3)
        Me.GroupBox2.Controls.Add(Me.cbDOState2)
        Me.GroupBox2.Controls.Add(Me.cbDOState1)
        Me.GroupBox2.Controls.Add(Me.cbDOState0)
        Me.GroupBox2.Location = New System.Drawing.Point(197, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 284)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Get Digital Outputs (PortA)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(66, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "PortA_2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "PortA_1"
        '
        'bnGetDO
        '
        Me.bnGetDO.Location = New System.Drawing.Point(12, 243)
        Me.bnGetDO.Name = "bnGetDO"
        Me.bnGetDO.Size = New System.Drawing.Size(114, 24)
        Me.bnGetDO.TabIndex = 16
        Me.bnGetDO.Text = "Get DO"
        Me.bnGetDO.UseVisualStyleBackColor = True
        '
        'cbDOState15
        '
        Me.cbDOState15.AutoSize = True
        Me.cbDOState15.Location = New System.Drawing.Point(69, 197)
        Me.cbDOState15.Name = "cbDOState15"
        Me.cbDOState15.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState15.TabIndex = 15
        Me.cbDOState15.Text = "DO 15"
        Me.cbDOState15.UseVisualStyleBackColor = True
        '
        'cbDOState14
        '
        Me.cbDOState14.AutoSize = True
        Me.cbDOState14.Location = New System.Drawing.Point(69, 174)
        Me.cbDOState14.Name = "cbDOState14"
        Me.cbDOState14.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState14.TabIndex = 14
        Me.cbDOState14.Text = "DO 14"
        Me.cbDOState14.UseVisualStyleBackColor = True
        '
        'cbDOState13
        '
        Me.cbDOState13.AutoSize = True
        Me.cbDOState13.Location = New System.Drawing.Point(69, 151)
        Me.cbDOState13.Name = "cbDOState13"
        Me.cbDOState13.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState13.TabIndex = 13
        Me.cbDOState13.Text = "DO 13"
        Me.cbDOState13.UseVisualStyleBackColor = True
        '
        'cbDOState12
        '
        Me.cbDOState12.AutoSize = True
        Me.cbDOState12.Location = New System.Drawing.Point(69, 128)
        Me.cbDOState12.Name = "cbDOState12"
        Me.cbDOState12.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState12.TabIndex = 12
        Me.cbDOState12.Text = "DO 12"
        Me.cbDOState12.UseVisualStyleBackColor = True
        '
        'cbDOState11
        '
        Me.cbDOState11.AutoSize = True
        Me.cbDOState11.Location = New System.Drawing.Point(69, 105)
        Me.cbDOState11.Name = "cbDOState11"
        Me.cbDOState11.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState11.TabIndex = 11
        Me.cbDOState11.Text = "DO 11"
        Me.cbDOState11.UseVisualStyleBackColor = True
        '
        'cbDOState10
        '
        Me.cbDOState10.AutoSize = True
        Me.cbDOState10.Location = New System.Drawing.Point(69, 82)
        Me.cbDOState10.Name = "cbDOState10"
        Me.cbDOState10.Size = New System.Drawing.Size(57, 17)
        Me.cbDOState10.TabIndex = 10
        Me.cbDOState10.Text = "DO 10"
        Me.cbDOState10.UseVisualStyleBackColor = True
        '
        'cbDOState9
        '
        Me.cbDOState9.AutoSize = True
        Me.cbDOState9.Location = New System.Drawing.Point(69, 59)
        Me.cbDOState9.Name = "cbDOState9"
        Me.cbDOState9.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState9.TabIndex = 9
        Me.cbDOState9.Text = "DO 9"
        Me.cbDOState9.UseVisualStyleBackColor = True
        '
        'cbDOState8
        '
        Me.cbDOState8.AutoSize = True
        Me.cbDOState8.Location = New System.Drawing.Point(69, 36)
        Me.cbDOState8.Name = "cbDOState8"
        Me.cbDOState8.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState8.TabIndex = 8
        Me.cbDOState8.Text = "DO 8"
        Me.cbDOState8.UseVisualStyleBackColor = True
        '
        'cbDOState7
        '
        Me.cbDOState7.AutoSize = True
        Me.cbDOState7.Location = New System.Drawing.Point(12, 197)
        Me.cbDOState7.Name = "cbDOState7"
        Me.cbDOState7.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState7.TabIndex = 7
        Me.cbDOState7.Text = "DO 7"
        Me.cbDOState7.UseVisualStyleBackColor = True
        '
        'cbDOState6
        '
        Me.cbDOState6.AutoSize = True
        Me.cbDOState6.Location = New System.Drawing.Point(12, 174)
        Me.cbDOState6.Name = "cbDOState6"
        Me.cbDOState6.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState6.TabIndex = 6
        Me.cbDOState6.Text = "DO 6"
        Me.cbDOState6.UseVisualStyleBackColor = True
        '
        'cbDOState5
        '
        Me.cbDOState5.AutoSize = True
        Me.cbDOState5.Location = New System.Drawing.Point(12, 151)
        Me.cbDOState5.Name = "cbDOState5"
        Me.cbDOState5.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState5.TabIndex = 5
        Me.cbDOState5.Text = "DO 5"
        Me.cbDOState5.UseVisualStyleBackColor = True
        '
        'cbDOState4
        '
        Me.cbDOState4.AutoSize = True
        Me.cbDOState4.Location = New System.Drawing.Point(12, 128)
        Me.cbDOState4.Name = "cbDOState4"
        Me.cbDOState4.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState4.TabIndex = 4
        Me.cbDOState4.Text = "DO 4"
        Me.cbDOState4.UseVisualStyleBackColor = True
        '
        'cbDOState3
        '
        Me.cbDOState3.AutoSize = True
        Me.cbDOState3.Location = New System.Drawing.Point(12, 105)
        Me.cbDOState3.Name = "cbDOState3"
        Me.cbDOState3.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState3.TabIndex = 3
        Me.cbDOState3.Text = "DO 3"
        Me.cbDOState3.UseVisualStyleBackColor = True
        '
        'cbDOState2
        '
        Me.cbDOState2.AutoSize = True
        Me.cbDOState2.Location = New System.Drawing.Point(12, 82)
        Me.cbDOState2.Name = "cbDOState2"
        Me.cbDOState2.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState2.TabIndex = 2
        Me.cbDOState2.Text = "DO 2"
        Me.cbDOState2.UseVisualStyleBackColor = True
        '
        'cbDOState1
        '
        Me.cbDOState1.AutoSize = True
        Me.cbDOState1.Location = New System.Drawing.Point(12, 59)
        Me.cbDOState1.Name = "cbDOState1"
        Me.cbDOState1.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState1.TabIndex = 1
        Me.cbDOState1.Text = "DO 1"
        Me.cbDOState1.UseVisualStyleBackColor = True
        '
        'cbDOState0
        '
        Me.cbDOState0.AutoSize = True
        Me.cbDOState0.Location = New System.Drawing.Point(12, 36)
        Me.cbDOState0.Name = "cbDOState0"
        Me.cbDOState0.Size = New System.Drawing.Size(51, 17)
        Me.cbDOState0.TabIndex = 0
        Me.cbDOState0.Text = "DO 0"
        Me.cbDOState0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bnGetAI)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cmbVinRange)
        Me.GroupBox3.Controls.Add(Me.cbVin)
        Me.GroupBox3.Controls.Add(Me.labAinVal7)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.pbAin7)
        Me.GroupBox3.Controls.Add(Me.labAinVal6)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.pbAin6)
        Me.GroupBox3.Controls.Add(Me.labAinVal5)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.pbAin5)
        Me.GroupBox3.Controls.Add(Me.labAinVal4)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.pbAin4)
        Me.GroupBox3.Controls.Add(Me.labAinVal3)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.pbAin3)
        Me.GroupBox3.Controls.Add(Me.labAinVal2)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.pbAin2)
        Me.GroupBox3.Controls.Add(Me.labAinVal1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.pbAin1)
        Me.GroupBox3.Controls.Add(Me.labAinVal0)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.pbAin0)
        Me.GroupBox3.Location = New System.Drawing.Point(380, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(439, 283)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Analog Inputs (PortC)"
        '
        'bnGetAI
        '
        Me.bnGetAI.Location = New System.Drawing.Point(9, 243)
        Me.bnGetAI.Name = "bnGetAI"
        Me.bnGetAI.Size = New System.Drawing.Size(139, 24)
        Me.bnGetAI.TabIndex = 47
        Me.bnGetAI.Text = "Get AI"
        Me.bnGetAI.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(419, 249)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "V"
        '
        'cmbVinRange
        '
        Me.cmbVinRange.FormattingEnabled = True
        Me.cmbVinRange.Items.AddRange(New Object() {"2.5", "10"})
        Me.cmbVinRange.Location = New System.Drawing.Point(356, 244)
        Me.cmbVinRange.Name = "cmbVinRange"
        Me.cmbVinRange.Size = New System.Drawing.Size(57, 21)
        Me.cmbVinRange.TabIndex = 45
        Me.cmbVinRange.Text = "2.5"
        '
        'cbVin
        '
        Me.cbVin.AutoSize = True
        Me.cbVin.Location = New System.Drawing.Point(154, 248)
        Me.cbVin.Name = "cbVin"
        Me.cbVin.Size = New System.Drawing.Size(196, 17)
        Me.cbVin.TabIndex = 42
        Me.cbVin.Text = "Show as Voltage, Vin is from 0 up to"
        Me.cbVin.UseVisualStyleBackColor = True
        '
        'labAinVal7
        '
        Me.labAinVal7.AutoSize = True
        Me.labAinVal7.Location = New System.Drawing.Point(291, 197)
        Me.labAinVal7.Name = "labAinVal7"
        Me.labAinVal7.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal7.TabIndex = 41
        Me.labAinVal7.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 201)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 13)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "AI 7"
        '
        'pbAin7
        '
        Me.pbAin7.Location = New System.Drawing.Point(38, 198)
        Me.pbAin7.Maximum = 1023
        Me.pbAin7.Name = "pbAin7"
        Me.pbAin7.Size = New System.Drawing.Size(240, 16)
        Me.pbAin7.Step = 1
        Me.pbAin7.TabIndex = 39
        '
        'labAinVal6
        '
        Me.labAinVal6.AutoSize = True
        Me.labAinVal6.Location = New System.Drawing.Point(291, 174)
        Me.labAinVal6.Name = "labAinVal6"
        Me.labAinVal6.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal6.TabIndex = 38
        Me.labAinVal6.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "AI 6"
        '
        'pbAin6
        '
        Me.pbAin6.Location = New System.Drawing.Point(38, 175)
        Me.pbAin6.Maximum = 1023
        Me.pbAin6.Name = "pbAin6"
        Me.pbAin6.Size = New System.Drawing.Size(240, 16)
        Me.pbAin6.Step = 1
        Me.pbAin6.TabIndex = 36
        '
        'labAinVal5
        '
        Me.labAinVal5.AutoSize = True
        Me.labAinVal5.Location = New System.Drawing.Point(291, 151)
        Me.labAinVal5.Name = "labAinVal5"
        Me.labAinVal5.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal5.TabIndex = 35
        Me.labAinVal5.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "AI 5"
        '
        'pbAin5
        '
        Me.pbAin5.Location = New System.Drawing.Point(38, 152)
        Me.pbAin5.Maximum = 1023
        Me.pbAin5.Name = "pbAin5"
        Me.pbAin5.Size = New System.Drawing.Size(240, 16)
        Me.pbAin5.Step = 1
        Me.pbAin5.TabIndex = 33
        '
        'labAinVal4
        '
        Me.labAinVal4.AutoSize = True
        Me.labAinVal4.Location = New System.Drawing.Point(291, 128)
        Me.labAinVal4.Name = "labAinVal4"
        Me.labAinVal4.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal4.TabIndex = 32
        Me.labAinVal4.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 132)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "AI 4"
        '
        'pbAin4
        '
        Me.pbAin4.Location = New System.Drawing.Point(38, 129)
        Me.pbAin4.Maximum = 1023
        Me.pbAin4.Name = "pbAin4"
        Me.pbAin4.Size = New System.Drawing.Size(240, 16)
        Me.pbAin4.Step = 1
        Me.pbAin4.TabIndex = 30
        '
        'labAinVal3
        '
        Me.labAinVal3.AutoSize = True
        Me.labAinVal3.Location = New System.Drawing.Point(291, 105)
        Me.labAinVal3.Name = "labAinVal3"
        Me.labAinVal3.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal3.TabIndex = 29
        Me.labAinVal3.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "AI 3"
        '
        'pbAin3
        '
        Me.pbAin3.Location = New System.Drawing.Point(38, 106)
        Me.pbAin3.Maximum = 1023
        Me.pbAin3.Name = "pbAin3"
        Me.pbAin3.Size = New System.Drawing.Size(240, 16)
        Me.pbAin3.Step = 1
        Me.pbAin3.TabIndex = 27
        '
        'labAinVal2
        '
        Me.labAinVal2.AutoSize = True
        Me.labAinVal2.Location = New System.Drawing.Point(291, 82)
        Me.labAinVal2.Name = "labAinVal2"
        Me.labAinVal2.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal2.TabIndex = 26
        Me.labAinVal2.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "AI 2"
        '
        'pbAin2
        '
        Me.pbAin2.Location = New System.Drawing.Point(38, 83)
        Me.pbAin2.Maximum = 1023
        Me.pbAin2.Name = "pbAin2"
        Me.pbAin2.Size = New System.Drawing.Size(240, 16)
        Me.pbAin2.Step = 1
        Me.pbAin2.TabIndex = 24
        '
        'labAinVal1
        '
        Me.labAinVal1.AutoSize = True
        Me.labAinVal1.Location = New System.Drawing.Point(291, 59)
        Me.labAinVal1.Name = "labAinVal1"
        Me.labAinVal1.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal1.TabIndex = 23
        Me.labAinVal1.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "AI 1"
        '
        'pbAin1
        '
        Me.pbAin1.Location = New System.Drawing.Point(38, 60)
        Me.pbAin1.Maximum = 1023
        Me.pbAin1.Name = "pbAin1"
        Me.pbAin1.Size = New System.Drawing.Size(240, 17)
        Me.pbAin1.Step = 1
        Me.pbAin1.TabIndex = 21
        '
        'labAinVal0
        '
        Me.labAinVal0.AutoSize = True
        Me.labAinVal0.Location = New System.Drawing.Point(291, 36)
        Me.labAinVal0.Name = "labAinVal0"
        Me.labAinVal0.Size = New System.Drawing.Size(13, 13)
        Me.labAinVal0.TabIndex = 20
        Me.labAinVal0.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "AI 0"
        '
        'pbAin0
        '
        Me.pbAin0.Location = New System.Drawing.Point(38, 36)
        Me.pbAin0.Maximum = 1023
        Me.pbAin0.Name = "pbAin0"
        Me.pbAin0.Size = New System.Drawing.Size(240, 17)
        Me.pbAin0.Step = 1
        Me.pbAin0.TabIndex = 18
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bnGetDI)
        Me.GroupBox4.Controls.Add(Me.cbDI7)
        Me.GroupBox4.Controls.Add(Me.cbDI6)
        Me.GroupBox4.Controls.Add(Me.cbDI5)
        Me.GroupBox4.Controls.Add(Me.cbDI4)
        Me.GroupBox4.Controls.Add(Me.cbDI3)
        Me.GroupBox4.Controls.Add(Me.cbDI2)
        Me.GroupBox4.Controls.Add(Me.cbDI1)
        Me.GroupBox4.Controls.Add(Me.cbDI0)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 295)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(416, 78)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Digital Inputs (PortB)"
        '
        'bnGetDI
        '
        Me.bnGetDI.Location = New System.Drawing.Point(12, 45)
        Me.bnGetDI.Name = "bnGetDI"
        Me.bnGetDI.Size = New System.Drawing.Size(114, 24)
        Me.bnGetDI.TabIndex = 17
        Me.bnGetDI.Text = "Get DI"
        Me.bnGetDI.UseVisualStyleBackColor = True
        '
        'cbDI7
        '
        Me.cbDI7.AutoSize = True
        Me.cbDI7.Location = New System.Drawing.Point(366, 22)
        Me.cbDI7.Name = "cbDI7"
        Me.cbDI7.Size = New System.Drawing.Size(46, 17)
        Me.cbDI7.TabIndex = 7
        Me.cbDI7.Text = "DI 7"
        Me.cbDI7.UseVisualStyleBackColor = True
        '
        'cbDI6
        '
        Me.cbDI6.AutoSize = True
        Me.cbDI6.Location = New System.Drawing.Point(315, 22)
        Me.cbDI6.Name = "cbDI6"
        Me.cbDI6.Size = New System.Drawing.Size(46, 17)
        Me.cbDI6.TabIndex = 6
        Me.cbDI6.Text = "DI 6"
        Me.cbDI6.UseVisualStyleBackColor = True
        '
        'cbDI5
        '
        Me.cbDI5.AutoSize = True
        Me.cbDI5.Location = New System.Drawing.Point(271, 22)
        Me.cbDI5.Name = "cbDI5"
        Me.cbDI5.Size = New System.Drawing.Size(46, 17)
        Me.cbDI5.TabIndex = 5
        Me.cbDI5.Text = "DI 5"
        Me.cbDI5.UseVisualStyleBackColor = True
        '
        'cbDI4
        '
        Me.cbDI4.AutoSize = True
        Me.cbDI4.Location = New System.Drawing.Point(220, 22)
        Me.cbDI4.Name = "cbDI4"
        Me.cbDI4.Size = New System.Drawing.Size(46, 17)
        Me.cbDI4.TabIndex = 4
        Me.cbDI4.Text = "DI 4"
        Me.cbDI4.UseVisualStyleBackColor = True
        '
        'cbDI3
        '
        Me.cbDI3.AutoSize = True
        Me.cbDI3.Location = New System.Drawing.Point(168, 22)
        Me.cbDI3.Name = "cbDI3"
        Me.cbDI3.Size = New System.Drawing.Size(46, 17)
        Me.cbDI3.TabIndex = 3
        Me.cbDI3.Text = "DI 3"
        Me.cbDI3.UseVisualStyleBackColor = True
        '
        'cbDI2
        '
        Me.cbDI2.AutoSize = True
        Me.cbDI2.Location = New System.Drawing.Point(117, 22)
        Me.cbDI2.Name = "cbDI2"
        Me.cbDI2.Size = New System.Drawing.Size(46, 17)
        Me.cbDI2.TabIndex = 2
        Me.cbDI2.Text = "DI 2"
        Me.cbDI2.UseVisualStyleBackColor = True
        '
        'cbDI1
        '
        Me.cbDI1.AutoSize = True
        Me.cbDI1.Location = New System.Drawing.Point(65, 22)
        Me.cbDI1.Name = "cbDI1"
        Me.cbDI1.Size = New System.Drawing.Size(46, 17)
        Me.cbDI1.TabIndex = 1
        Me.cbDI1.Text = "DI 1"
        Me.cbDI1.UseVisualStyleBackColor = True
        '
        'cbDI0
        '
        Me.cbDI0.AutoSize = True
        Me.cbDI0.Location = New System.Drawing.Point(14, 22)
        Me.cbDI0.Name = "cbDI0"
        Me.cbDI0.Size = New System.Drawing.Size(46, 17)
        Me.cbDI0.TabIndex = 0
        Me.cbDI0.Text = "DI 0"
        Me.cbDI0.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.bnClose)
        Me.GroupBox5.Controls.Add(Me.bnOpen)
        Me.GroupBox5.Controls.Add(Me.tfSerAddr)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.tfComBaud)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.tfComName)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(436, 295)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(383, 77)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Settings"
        '
        'bnClose
        '
        Me.bnClose.Location = New System.Drawing.Point(245, 45)
        Me.bnClose.Name = "bnClose"
        Me.bnClose.Size = New System.Drawing.Size(79, 24)
        Me.bnClose.TabIndex = 7
        Me.bnClose.Text = "Close"
        Me.bnClose.UseVisualStyleBackColor = True
        '
        'bnOpen
        '
        Me.bnOpen.Location = New System.Drawing.Point(156, 45)
        Me.bnOpen.Name = "bnOpen"
        Me.bnOpen.Size = New System.Drawing.Size(79, 24)
        Me.bnOpen.TabIndex = 6
        Me.bnOpen.Text = "Open"
        Me.bnOpen.UseVisualStyleBackColor = True
        '
        'tfSerAddr
        '
        Me.tfSerAddr.Location = New System.Drawing.Point(88, 44)
        Me.tfSerAddr.Name = "tfSerAddr"
        Me.tfSerAddr.Size = New System.Drawing.Size(47, 20)
        Me.tfSerAddr.TabIndex = 5
        Me.tfSerAddr.Text = "00"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 51)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Serial Address"
        '
        'tfComBaud
        '
        Me.tfComBaud.FormattingEnabled = True
        Me.tfComBaud.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "14400", "19200", "38400", "56000"})
        Me.tfComBaud.Location = New System.Drawing.Point(224, 11)
        Me.tfComBaud.Name = "tfComBaud"
        Me.tfComBaud.Size = New System.Drawing.Size(100, 21)
        Me.tfComBaud.TabIndex = 3
        Me.tfComBaud.Text = "9600"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(153, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Baud Rate"
        '
        'tfComName
        '
        Me.tfComName.Location = New System.Drawing.Point(63, 14)
        Me.tfComName.Name = "tfComName"
        Me.tfComName.Size = New System.Drawing.Size(72, 20)
        Me.tfComName.TabIndex = 1
        Me.tfComName.Text = "COM1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Com Port"
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 100
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.bnClearLog)
        Me.GroupBox6.Controls.Add(Me.rtLog)
        Me.GroupBox6.Location = New System.Drawing.Point(834, 7)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(209, 366)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Log"
        '
        'bnClearLog
        '
        Me.bnClearLog.Location = New System.Drawing.Point(6, 328)
        Me.bnClearLog.Name = "bnClearLog"
        Me.bnClearLog.Size = New System.Drawing.Size(192, 29)
        Me.bnClearLog.TabIndex = 1
        Me.bnClearLog.Text = "Clear"
        Me.bnClearLog.UseVisualStyleBackColor = True
        '
        'rtLog
        '
        Me.rtLog.Location = New System.Drawing.Point(6, 15)
        Me.rtLog.Name = "rtLog"
        Me.rtLog.Size = New System.Drawing.Size(193, 307)
        Me.rtLog.TabIndex = 0
        Me.rtLog.Text = ""
        '
        'DAEnetIP3_Demo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1050, 381)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "DAEnetIP3_Demo"
        Me.Text = "DAEnetIP3 SOIP Demo"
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbDOAtATime As System.Windows.Forms.CheckBox
    Friend WithEvents bnSetDO As System.Windows.Forms.Button
    Friend WithEvents cbDO15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bnGetDO As System.Windows.Forms.Button
    Friend WithEvents cbDOState15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDOState0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents labAinVal7 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pbAin7 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pbAin6 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pbAin5 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pbAin4 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pbAin3 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pbAin2 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbAin1 As System.Windows.Forms.ProgressBar
    Friend WithEvents labAinVal0 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pbAin0 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents bnGetDI As System.Windows.Forms.Button
    Friend WithEvents cbDI7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDI0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents cbVin As System.Windows.Forms.CheckBox
    Friend WithEvents bnClose As System.Windows.Forms.Button
    Friend WithEvents bnOpen As System.Windows.Forms.Button
    Friend WithEvents tfSerAddr As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tfComBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tfComName As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rtLog As System.Windows.Forms.RichTextBox
    Friend WithEvents bnClearLog As System.Windows.Forms.Button
    Friend WithEvents cmbVinRange As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bnGetAI As System.Windows.Forms.Button

End Class
