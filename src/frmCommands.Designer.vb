Partial Class frmCommands
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblStatusBar = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Label31 = New System.Windows.Forms.Label
        Me.tbIn7IntJumpTo = New System.Windows.Forms.TextBox
        Me.tbIn6IntJumpTo = New System.Windows.Forms.TextBox
        Me.tbIn5IntJumpTo = New System.Windows.Forms.TextBox
        Me.lblIn7IntJumpTo = New System.Windows.Forms.Label
        Me.lblIn6IntJumpTo = New System.Windows.Forms.Label
        Me.lblIn5IntJumpTo = New System.Windows.Forms.Label
        Me.lblIn7IntOff = New System.Windows.Forms.Label
        Me.lblIn7IntOn = New System.Windows.Forms.Label
        Me.cbIn7IntOff = New System.Windows.Forms.CheckBox
        Me.cbIn7IntOn = New System.Windows.Forms.CheckBox
        Me.rbActivateIn7Int = New System.Windows.Forms.RadioButton
        Me.lblIn6IntOff = New System.Windows.Forms.Label
        Me.lblIn6IntOn = New System.Windows.Forms.Label
        Me.cbIn6IntOff = New System.Windows.Forms.CheckBox
        Me.cbIn6IntOn = New System.Windows.Forms.CheckBox
        Me.rbActivateIn6Int = New System.Windows.Forms.RadioButton
        Me.lblIn5IntOff = New System.Windows.Forms.Label
        Me.lblIn5IntOn = New System.Windows.Forms.Label
        Me.cbIn5IntOff = New System.Windows.Forms.CheckBox
        Me.cbIn5IntOn = New System.Windows.Forms.CheckBox
        Me.rbActivateIn5Int = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtWait = New System.Windows.Forms.TextBox
        Me.txtAsciiSend = New System.Windows.Forms.TextBox
        Me.txtComment2 = New System.Windows.Forms.TextBox
        Me.txtInnerLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtInnerLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtOuterLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtOuterLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtLabel = New System.Windows.Forms.TextBox
        Me.txtGoto = New System.Windows.Forms.TextBox
        Me.optQuit = New System.Windows.Forms.RadioButton
        Me.optWait = New System.Windows.Forms.RadioButton
        Me.optAsciiSend = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.optInnerLoop = New System.Windows.Forms.RadioButton
        Me.optOuterLoop = New System.Windows.Forms.RadioButton
        Me.optReturn = New System.Windows.Forms.RadioButton
        Me.optLabel = New System.Windows.Forms.RadioButton
        Me.optGoto = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cbPullUpDown = New System.Windows.Forms.ComboBox
        Me.rbInPullUpDown = New System.Windows.Forms.RadioButton
        Me.txtInput8 = New System.Windows.Forms.TextBox
        Me.txtInput7 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtComment1 = New System.Windows.Forms.TextBox
        Me.txtOutputValue = New System.Windows.Forms.TextBox
        Me.txtOutputNumber = New System.Windows.Forms.TextBox
        Me.txtOutput8 = New System.Windows.Forms.TextBox
        Me.txtOutput7 = New System.Windows.Forms.TextBox
        Me.txtOutput6 = New System.Windows.Forms.TextBox
        Me.txtOutput5 = New System.Windows.Forms.TextBox
        Me.txtOutput4 = New System.Windows.Forms.TextBox
        Me.txtOutput3 = New System.Windows.Forms.TextBox
        Me.txtOutput2 = New System.Windows.Forms.TextBox
        Me.txtOutput1 = New System.Windows.Forms.TextBox
        Me.txtInput6 = New System.Windows.Forms.TextBox
        Me.txtInput5 = New System.Windows.Forms.TextBox
        Me.txtInput4 = New System.Windows.Forms.TextBox
        Me.txtInput3 = New System.Windows.Forms.TextBox
        Me.txtInput2 = New System.Windows.Forms.TextBox
        Me.txtInputValue = New System.Windows.Forms.TextBox
        Me.txtInputNumber = New System.Windows.Forms.TextBox
        Me.txtInput1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.optOutputBit = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.optOutputRegister = New System.Windows.Forms.RadioButton
        Me.optIfThenBit = New System.Windows.Forms.RadioButton
        Me.optIfThenReg = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtComment3 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cbUREqual = New System.Windows.Forms.ComboBox
        Me.cbURLess = New System.Windows.Forms.ComboBox
        Me.cbURGreater = New System.Windows.Forms.ComboBox
        Me.tbUREqual = New System.Windows.Forms.TextBox
        Me.tbURLess = New System.Windows.Forms.TextBox
        Me.tbURGreater = New System.Windows.Forms.TextBox
        Me.rbUREqual = New System.Windows.Forms.RadioButton
        Me.cbDecUR = New System.Windows.Forms.ComboBox
        Me.cbIncUR = New System.Windows.Forms.ComboBox
        Me.rbURLess = New System.Windows.Forms.RadioButton
        Me.rbURGreater = New System.Windows.Forms.RadioButton
        Me.tbLoadUR4 = New System.Windows.Forms.TextBox
        Me.rbLoadUR4 = New System.Windows.Forms.RadioButton
        Me.rbDecUR = New System.Windows.Forms.RadioButton
        Me.rbIncUR = New System.Windows.Forms.RadioButton
        Me.tbLoadUR3 = New System.Windows.Forms.TextBox
        Me.rbLoadUR3 = New System.Windows.Forms.RadioButton
        Me.tbLoadUR2 = New System.Windows.Forms.TextBox
        Me.rbLoadUR2 = New System.Windows.Forms.RadioButton
        Me.tbLoadUR1 = New System.Windows.Forms.TextBox
        Me.rbLoadUR1 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblAngEqualValue = New System.Windows.Forms.Label
        Me.lblInputAngEqual = New System.Windows.Forms.Label
        Me.cbInputAngEqual = New System.Windows.Forms.ComboBox
        Me.lblAngLessValue = New System.Windows.Forms.Label
        Me.lblInputAngLess = New System.Windows.Forms.Label
        Me.cbInputAngLess = New System.Windows.Forms.ComboBox
        Me.lblAngGreaterValue = New System.Windows.Forms.Label
        Me.lblInputAngGreater = New System.Windows.Forms.Label
        Me.cbInputAngGreater = New System.Windows.Forms.ComboBox
        Me.tbAngEqualValue = New System.Windows.Forms.TextBox
        Me.rbAngEqual = New System.Windows.Forms.RadioButton
        Me.tbAngLessValue = New System.Windows.Forms.TextBox
        Me.rbAngLess = New System.Windows.Forms.RadioButton
        Me.tbAngGreaterValue = New System.Windows.Forms.TextBox
        Me.rbAngGreater = New System.Windows.Forms.RadioButton
        Me.rbNumAngIn = New System.Windows.Forms.RadioButton
        Me.cbNumAngIn = New System.Windows.Forms.ComboBox
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(276, 523)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(108, 46)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(458, 523)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(108, 46)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblStatusBar
        '
        Me.lblStatusBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatusBar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusBar.ForeColor = System.Drawing.Color.Red
        Me.lblStatusBar.Location = New System.Drawing.Point(12, 500)
        Me.lblStatusBar.Name = "lblStatusBar"
        Me.lblStatusBar.Size = New System.Drawing.Size(892, 20)
        Me.lblStatusBar.TabIndex = 3
        Me.lblStatusBar.Text = "Please select a command"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Splitter1)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.tbIn7IntJumpTo)
        Me.TabPage3.Controls.Add(Me.tbIn6IntJumpTo)
        Me.TabPage3.Controls.Add(Me.tbIn5IntJumpTo)
        Me.TabPage3.Controls.Add(Me.lblIn7IntJumpTo)
        Me.TabPage3.Controls.Add(Me.lblIn6IntJumpTo)
        Me.TabPage3.Controls.Add(Me.lblIn5IntJumpTo)
        Me.TabPage3.Controls.Add(Me.lblIn7IntOff)
        Me.TabPage3.Controls.Add(Me.lblIn7IntOn)
        Me.TabPage3.Controls.Add(Me.cbIn7IntOff)
        Me.TabPage3.Controls.Add(Me.cbIn7IntOn)
        Me.TabPage3.Controls.Add(Me.rbActivateIn7Int)
        Me.TabPage3.Controls.Add(Me.lblIn6IntOff)
        Me.TabPage3.Controls.Add(Me.lblIn6IntOn)
        Me.TabPage3.Controls.Add(Me.cbIn6IntOff)
        Me.TabPage3.Controls.Add(Me.cbIn6IntOn)
        Me.TabPage3.Controls.Add(Me.rbActivateIn6Int)
        Me.TabPage3.Controls.Add(Me.lblIn5IntOff)
        Me.TabPage3.Controls.Add(Me.lblIn5IntOn)
        Me.TabPage3.Controls.Add(Me.cbIn5IntOff)
        Me.TabPage3.Controls.Add(Me.cbIn5IntOn)
        Me.TabPage3.Controls.Add(Me.rbActivateIn5Int)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.txtWait)
        Me.TabPage3.Controls.Add(Me.txtAsciiSend)
        Me.TabPage3.Controls.Add(Me.txtComment2)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtLabel)
        Me.TabPage3.Controls.Add(Me.txtGoto)
        Me.TabPage3.Controls.Add(Me.optQuit)
        Me.TabPage3.Controls.Add(Me.optWait)
        Me.TabPage3.Controls.Add(Me.optAsciiSend)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.optInnerLoop)
        Me.TabPage3.Controls.Add(Me.optOuterLoop)
        Me.TabPage3.Controls.Add(Me.optReturn)
        Me.TabPage3.Controls.Add(Me.optLabel)
        Me.TabPage3.Controls.Add(Me.optGoto)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(888, 447)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Goto, For Loops and Interrupt Commands"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 447)
        Me.Splitter1.TabIndex = 169
        Me.Splitter1.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(571, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 15)
        Me.Label31.TabIndex = 139
        Me.Label31.Text = "Interrupt Features"
        '
        'tbIn7IntJumpTo
        '
        Me.tbIn7IntJumpTo.Location = New System.Drawing.Point(732, 194)
        Me.tbIn7IntJumpTo.Name = "tbIn7IntJumpTo"
        Me.tbIn7IntJumpTo.Size = New System.Drawing.Size(77, 21)
        Me.tbIn7IntJumpTo.TabIndex = 138
        '
        'tbIn6IntJumpTo
        '
        Me.tbIn6IntJumpTo.Location = New System.Drawing.Point(732, 132)
        Me.tbIn6IntJumpTo.Name = "tbIn6IntJumpTo"
        Me.tbIn6IntJumpTo.Size = New System.Drawing.Size(77, 21)
        Me.tbIn6IntJumpTo.TabIndex = 137
        '
        'tbIn5IntJumpTo
        '
        Me.tbIn5IntJumpTo.Location = New System.Drawing.Point(732, 69)
        Me.tbIn5IntJumpTo.Name = "tbIn5IntJumpTo"
        Me.tbIn5IntJumpTo.Size = New System.Drawing.Size(77, 21)
        Me.tbIn5IntJumpTo.TabIndex = 136
        '
        'lblIn7IntJumpTo
        '
        Me.lblIn7IntJumpTo.AutoSize = True
        Me.lblIn7IntJumpTo.Location = New System.Drawing.Point(632, 197)
        Me.lblIn7IntJumpTo.Name = "lblIn7IntJumpTo"
        Me.lblIn7IntJumpTo.Size = New System.Drawing.Size(88, 15)
        Me.lblIn7IntJumpTo.TabIndex = 135
        Me.lblIn7IntJumpTo.Text = "Jump to Label:"
        '
        'lblIn6IntJumpTo
        '
        Me.lblIn6IntJumpTo.AutoSize = True
        Me.lblIn6IntJumpTo.Location = New System.Drawing.Point(632, 135)
        Me.lblIn6IntJumpTo.Name = "lblIn6IntJumpTo"
        Me.lblIn6IntJumpTo.Size = New System.Drawing.Size(88, 15)
        Me.lblIn6IntJumpTo.TabIndex = 134
        Me.lblIn6IntJumpTo.Text = "Jump to Label:"
        '
        'lblIn5IntJumpTo
        '
        Me.lblIn5IntJumpTo.AutoSize = True
        Me.lblIn5IntJumpTo.Location = New System.Drawing.Point(632, 72)
        Me.lblIn5IntJumpTo.Name = "lblIn5IntJumpTo"
        Me.lblIn5IntJumpTo.Size = New System.Drawing.Size(88, 15)
        Me.lblIn5IntJumpTo.TabIndex = 133
        Me.lblIn5IntJumpTo.Text = "Jump to Label:"
        '
        'lblIn7IntOff
        '
        Me.lblIn7IntOff.AutoSize = True
        Me.lblIn7IntOff.Location = New System.Drawing.Point(790, 154)
        Me.lblIn7IntOff.Name = "lblIn7IntOff"
        Me.lblIn7IntOff.Size = New System.Drawing.Size(22, 15)
        Me.lblIn7IntOff.TabIndex = 132
        Me.lblIn7IntOff.Text = "Off"
        '
        'lblIn7IntOn
        '
        Me.lblIn7IntOn.AutoSize = True
        Me.lblIn7IntOn.Location = New System.Drawing.Point(746, 154)
        Me.lblIn7IntOn.Name = "lblIn7IntOn"
        Me.lblIn7IntOn.Size = New System.Drawing.Size(23, 15)
        Me.lblIn7IntOn.TabIndex = 131
        Me.lblIn7IntOn.Text = "On"
        '
        'cbIn7IntOff
        '
        Me.cbIn7IntOff.AutoSize = True
        Me.cbIn7IntOff.Location = New System.Drawing.Point(794, 172)
        Me.cbIn7IntOff.Name = "cbIn7IntOff"
        Me.cbIn7IntOff.Size = New System.Drawing.Size(15, 14)
        Me.cbIn7IntOff.TabIndex = 130
        Me.cbIn7IntOff.UseVisualStyleBackColor = True
        '
        'cbIn7IntOn
        '
        Me.cbIn7IntOn.AutoSize = True
        Me.cbIn7IntOn.Location = New System.Drawing.Point(750, 172)
        Me.cbIn7IntOn.Name = "cbIn7IntOn"
        Me.cbIn7IntOn.Size = New System.Drawing.Size(15, 14)
        Me.cbIn7IntOn.TabIndex = 129
        Me.cbIn7IntOn.UseVisualStyleBackColor = True
        '
        'rbActivateIn7Int
        '
        Me.rbActivateIn7Int.AutoSize = True
        Me.rbActivateIn7Int.Location = New System.Drawing.Point(572, 170)
        Me.rbActivateIn7Int.Name = "rbActivateIn7Int"
        Me.rbActivateIn7Int.Size = New System.Drawing.Size(148, 19)
        Me.rbActivateIn7Int.TabIndex = 128
        Me.rbActivateIn7Int.Text = "Set Input 7 as Interrupt"
        Me.rbActivateIn7Int.UseVisualStyleBackColor = True
        '
        'lblIn6IntOff
        '
        Me.lblIn6IntOff.AutoSize = True
        Me.lblIn6IntOff.Location = New System.Drawing.Point(790, 93)
        Me.lblIn6IntOff.Name = "lblIn6IntOff"
        Me.lblIn6IntOff.Size = New System.Drawing.Size(22, 15)
        Me.lblIn6IntOff.TabIndex = 127
        Me.lblIn6IntOff.Text = "Off"
        '
        'lblIn6IntOn
        '
        Me.lblIn6IntOn.AutoSize = True
        Me.lblIn6IntOn.Location = New System.Drawing.Point(746, 93)
        Me.lblIn6IntOn.Name = "lblIn6IntOn"
        Me.lblIn6IntOn.Size = New System.Drawing.Size(23, 15)
        Me.lblIn6IntOn.TabIndex = 126
        Me.lblIn6IntOn.Text = "On"
        '
        'cbIn6IntOff
        '
        Me.cbIn6IntOff.AutoSize = True
        Me.cbIn6IntOff.Location = New System.Drawing.Point(794, 111)
        Me.cbIn6IntOff.Name = "cbIn6IntOff"
        Me.cbIn6IntOff.Size = New System.Drawing.Size(15, 14)
        Me.cbIn6IntOff.TabIndex = 125
        Me.cbIn6IntOff.UseVisualStyleBackColor = True
        '
        'cbIn6IntOn
        '
        Me.cbIn6IntOn.AutoSize = True
        Me.cbIn6IntOn.Location = New System.Drawing.Point(750, 111)
        Me.cbIn6IntOn.Name = "cbIn6IntOn"
        Me.cbIn6IntOn.Size = New System.Drawing.Size(15, 14)
        Me.cbIn6IntOn.TabIndex = 124
        Me.cbIn6IntOn.UseVisualStyleBackColor = True
        '
        'rbActivateIn6Int
        '
        Me.rbActivateIn6Int.AutoSize = True
        Me.rbActivateIn6Int.Location = New System.Drawing.Point(572, 109)
        Me.rbActivateIn6Int.Name = "rbActivateIn6Int"
        Me.rbActivateIn6Int.Size = New System.Drawing.Size(148, 19)
        Me.rbActivateIn6Int.TabIndex = 123
        Me.rbActivateIn6Int.Text = "Set Input 6 as Interrupt"
        Me.rbActivateIn6Int.UseVisualStyleBackColor = True
        '
        'lblIn5IntOff
        '
        Me.lblIn5IntOff.AutoSize = True
        Me.lblIn5IntOff.Location = New System.Drawing.Point(790, 31)
        Me.lblIn5IntOff.Name = "lblIn5IntOff"
        Me.lblIn5IntOff.Size = New System.Drawing.Size(22, 15)
        Me.lblIn5IntOff.TabIndex = 122
        Me.lblIn5IntOff.Text = "Off"
        '
        'lblIn5IntOn
        '
        Me.lblIn5IntOn.AutoSize = True
        Me.lblIn5IntOn.Location = New System.Drawing.Point(746, 31)
        Me.lblIn5IntOn.Name = "lblIn5IntOn"
        Me.lblIn5IntOn.Size = New System.Drawing.Size(23, 15)
        Me.lblIn5IntOn.TabIndex = 121
        Me.lblIn5IntOn.Text = "On"
        '
        'cbIn5IntOff
        '
        Me.cbIn5IntOff.AutoSize = True
        Me.cbIn5IntOff.Location = New System.Drawing.Point(794, 49)
        Me.cbIn5IntOff.Name = "cbIn5IntOff"
        Me.cbIn5IntOff.Size = New System.Drawing.Size(15, 14)
        Me.cbIn5IntOff.TabIndex = 120
        Me.cbIn5IntOff.UseVisualStyleBackColor = True
        '
        'cbIn5IntOn
        '
        Me.cbIn5IntOn.AutoSize = True
        Me.cbIn5IntOn.Location = New System.Drawing.Point(750, 49)
        Me.cbIn5IntOn.Name = "cbIn5IntOn"
        Me.cbIn5IntOn.Size = New System.Drawing.Size(15, 14)
        Me.cbIn5IntOn.TabIndex = 119
        Me.cbIn5IntOn.UseVisualStyleBackColor = True
        '
        'rbActivateIn5Int
        '
        Me.rbActivateIn5Int.AutoSize = True
        Me.rbActivateIn5Int.Location = New System.Drawing.Point(572, 47)
        Me.rbActivateIn5Int.Name = "rbActivateIn5Int"
        Me.rbActivateIn5Int.Size = New System.Drawing.Size(148, 19)
        Me.rbActivateIn5Int.TabIndex = 118
        Me.rbActivateIn5Int.Text = "Set Input 5 as Interrupt"
        Me.rbActivateIn5Int.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(170, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 15)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Milliseconds"
        '
        'txtWait
        '
        Me.txtWait.Location = New System.Drawing.Point(109, 107)
        Me.txtWait.MaxLength = 5
        Me.txtWait.Name = "txtWait"
        Me.txtWait.Size = New System.Drawing.Size(60, 21)
        Me.txtWait.TabIndex = 39
        '
        'txtAsciiSend
        '
        Me.txtAsciiSend.Location = New System.Drawing.Point(138, 230)
        Me.txtAsciiSend.MaxLength = 20
        Me.txtAsciiSend.Name = "txtAsciiSend"
        Me.txtAsciiSend.Size = New System.Drawing.Size(180, 21)
        Me.txtAsciiSend.TabIndex = 36
        '
        'txtComment2
        '
        Me.txtComment2.Location = New System.Drawing.Point(106, 420)
        Me.txtComment2.MaxLength = 30
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Size = New System.Drawing.Size(250, 21)
        Me.txtComment2.TabIndex = 34
        '
        'txtInnerLoopLineNumber
        '
        Me.txtInnerLoopLineNumber.Location = New System.Drawing.Point(196, 186)
        Me.txtInnerLoopLineNumber.MaxLength = 30
        Me.txtInnerLoopLineNumber.Name = "txtInnerLoopLineNumber"
        Me.txtInnerLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtInnerLoopLineNumber.TabIndex = 23
        '
        'txtInnerLoopTimesToLoop
        '
        Me.txtInnerLoopTimesToLoop.Location = New System.Drawing.Point(109, 186)
        Me.txtInnerLoopTimesToLoop.MaxLength = 3
        Me.txtInnerLoopTimesToLoop.Name = "txtInnerLoopTimesToLoop"
        Me.txtInnerLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtInnerLoopTimesToLoop.TabIndex = 22
        '
        'txtOuterLoopLineNumber
        '
        Me.txtOuterLoopLineNumber.Location = New System.Drawing.Point(196, 158)
        Me.txtOuterLoopLineNumber.MaxLength = 30
        Me.txtOuterLoopLineNumber.Name = "txtOuterLoopLineNumber"
        Me.txtOuterLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtOuterLoopLineNumber.TabIndex = 21
        '
        'txtOuterLoopTimesToLoop
        '
        Me.txtOuterLoopTimesToLoop.Location = New System.Drawing.Point(109, 158)
        Me.txtOuterLoopTimesToLoop.MaxLength = 3
        Me.txtOuterLoopTimesToLoop.Name = "txtOuterLoopTimesToLoop"
        Me.txtOuterLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtOuterLoopTimesToLoop.TabIndex = 20
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(109, 60)
        Me.txtLabel.MaxLength = 30
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(225, 21)
        Me.txtLabel.TabIndex = 19
        '
        'txtGoto
        '
        Me.txtGoto.Location = New System.Drawing.Point(109, 30)
        Me.txtGoto.MaxLength = 30
        Me.txtGoto.Name = "txtGoto"
        Me.txtGoto.Size = New System.Drawing.Size(225, 21)
        Me.txtGoto.TabIndex = 18
        '
        'optQuit
        '
        Me.optQuit.AutoSize = True
        Me.optQuit.Location = New System.Drawing.Point(37, 313)
        Me.optQuit.Name = "optQuit"
        Me.optQuit.Size = New System.Drawing.Size(111, 19)
        Me.optQuit.TabIndex = 38
        Me.optQuit.TabStop = True
        Me.optQuit.Text = "End of Program"
        Me.optQuit.UseVisualStyleBackColor = True
        '
        'optWait
        '
        Me.optWait.AutoSize = True
        Me.optWait.Location = New System.Drawing.Point(37, 108)
        Me.optWait.Name = "optWait"
        Me.optWait.Size = New System.Drawing.Size(49, 19)
        Me.optWait.TabIndex = 37
        Me.optWait.TabStop = True
        Me.optWait.Text = "Wait"
        Me.optWait.UseVisualStyleBackColor = True
        '
        'optAsciiSend
        '
        Me.optAsciiSend.AutoSize = True
        Me.optAsciiSend.Location = New System.Drawing.Point(37, 231)
        Me.optAsciiSend.Name = "optAsciiSend"
        Me.optAsciiSend.Size = New System.Drawing.Size(78, 19)
        Me.optAsciiSend.TabIndex = 35
        Me.optAsciiSend.Text = "Send Text"
        Me.optAsciiSend.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(35, 423)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 15)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "Comment:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(193, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 15)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Label"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(106, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 15)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Times to"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(110, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Label"
        '
        'optInnerLoop
        '
        Me.optInnerLoop.AutoSize = True
        Me.optInnerLoop.Location = New System.Drawing.Point(37, 188)
        Me.optInnerLoop.Name = "optInnerLoop"
        Me.optInnerLoop.Size = New System.Drawing.Size(53, 19)
        Me.optInnerLoop.TabIndex = 4
        Me.optInnerLoop.Text = "Inner"
        Me.optInnerLoop.UseVisualStyleBackColor = True
        '
        'optOuterLoop
        '
        Me.optOuterLoop.AutoSize = True
        Me.optOuterLoop.Location = New System.Drawing.Point(37, 158)
        Me.optOuterLoop.Name = "optOuterLoop"
        Me.optOuterLoop.Size = New System.Drawing.Size(55, 19)
        Me.optOuterLoop.TabIndex = 3
        Me.optOuterLoop.Text = "Outer"
        Me.optOuterLoop.UseVisualStyleBackColor = True
        '
        'optReturn
        '
        Me.optReturn.AutoSize = True
        Me.optReturn.Location = New System.Drawing.Point(37, 272)
        Me.optReturn.Name = "optReturn"
        Me.optReturn.Size = New System.Drawing.Size(153, 19)
        Me.optReturn.TabIndex = 2
        Me.optReturn.Text = "Return from Subroutine"
        Me.optReturn.UseVisualStyleBackColor = True
        '
        'optLabel
        '
        Me.optLabel.AutoSize = True
        Me.optLabel.Location = New System.Drawing.Point(37, 61)
        Me.optLabel.Name = "optLabel"
        Me.optLabel.Size = New System.Drawing.Size(56, 19)
        Me.optLabel.TabIndex = 1
        Me.optLabel.Text = "Label"
        Me.optLabel.UseVisualStyleBackColor = True
        '
        'optGoto
        '
        Me.optGoto.AutoSize = True
        Me.optGoto.Location = New System.Drawing.Point(37, 31)
        Me.optGoto.Name = "optGoto"
        Me.optGoto.Size = New System.Drawing.Size(51, 19)
        Me.optGoto.TabIndex = 0
        Me.optGoto.Text = "Goto"
        Me.optGoto.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbPullUpDown)
        Me.TabPage2.Controls.Add(Me.rbInPullUpDown)
        Me.TabPage2.Controls.Add(Me.txtInput8)
        Me.TabPage2.Controls.Add(Me.txtInput7)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txtComment1)
        Me.TabPage2.Controls.Add(Me.txtOutputValue)
        Me.TabPage2.Controls.Add(Me.txtOutputNumber)
        Me.TabPage2.Controls.Add(Me.txtOutput8)
        Me.TabPage2.Controls.Add(Me.txtOutput7)
        Me.TabPage2.Controls.Add(Me.txtOutput6)
        Me.TabPage2.Controls.Add(Me.txtOutput5)
        Me.TabPage2.Controls.Add(Me.txtOutput4)
        Me.TabPage2.Controls.Add(Me.txtOutput3)
        Me.TabPage2.Controls.Add(Me.txtOutput2)
        Me.TabPage2.Controls.Add(Me.txtOutput1)
        Me.TabPage2.Controls.Add(Me.txtInput6)
        Me.TabPage2.Controls.Add(Me.txtInput5)
        Me.TabPage2.Controls.Add(Me.txtInput4)
        Me.TabPage2.Controls.Add(Me.txtInput3)
        Me.TabPage2.Controls.Add(Me.txtInput2)
        Me.TabPage2.Controls.Add(Me.txtInputValue)
        Me.TabPage2.Controls.Add(Me.txtInputNumber)
        Me.TabPage2.Controls.Add(Me.txtInput1)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.optOutputBit)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.optOutputRegister)
        Me.TabPage2.Controls.Add(Me.optIfThenBit)
        Me.TabPage2.Controls.Add(Me.optIfThenReg)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(888, 447)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "If/Then and Output Commands"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbPullUpDown
        '
        Me.cbPullUpDown.FormattingEnabled = True
        Me.cbPullUpDown.Items.AddRange(New Object() {"Active High", "Active Low"})
        Me.cbPullUpDown.Location = New System.Drawing.Point(181, 363)
        Me.cbPullUpDown.Name = "cbPullUpDown"
        Me.cbPullUpDown.Size = New System.Drawing.Size(121, 22)
        Me.cbPullUpDown.TabIndex = 75
        '
        'rbInPullUpDown
        '
        Me.rbInPullUpDown.AutoSize = True
        Me.rbInPullUpDown.Location = New System.Drawing.Point(30, 364)
        Me.rbInPullUpDown.Name = "rbInPullUpDown"
        Me.rbInPullUpDown.Size = New System.Drawing.Size(147, 19)
        Me.rbInPullUpDown.TabIndex = 74
        Me.rbInPullUpDown.Text = "Inputs Active High/Low"
        Me.rbInPullUpDown.UseVisualStyleBackColor = True
        '
        'txtInput8
        '
        Me.txtInput8.Location = New System.Drawing.Point(339, 68)
        Me.txtInput8.MaxLength = 1
        Me.txtInput8.Name = "txtInput8"
        Me.txtInput8.Size = New System.Drawing.Size(31, 21)
        Me.txtInput8.TabIndex = 73
        '
        'txtInput7
        '
        Me.txtInput7.Location = New System.Drawing.Point(302, 68)
        Me.txtInput7.MaxLength = 1
        Me.txtInput7.Name = "txtInput7"
        Me.txtInput7.Size = New System.Drawing.Size(31, 21)
        Me.txtInput7.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(347, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 15)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "8"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(310, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 15)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "7"
        '
        'txtComment1
        '
        Me.txtComment1.Location = New System.Drawing.Point(106, 400)
        Me.txtComment1.MaxLength = 30
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Size = New System.Drawing.Size(250, 21)
        Me.txtComment1.TabIndex = 69
        '
        'txtOutputValue
        '
        Me.txtOutputValue.Location = New System.Drawing.Point(126, 325)
        Me.txtOutputValue.MaxLength = 1
        Me.txtOutputValue.Name = "txtOutputValue"
        Me.txtOutputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputValue.TabIndex = 65
        '
        'txtOutputNumber
        '
        Me.txtOutputNumber.Location = New System.Drawing.Point(126, 300)
        Me.txtOutputNumber.MaxLength = 1
        Me.txtOutputNumber.Name = "txtOutputNumber"
        Me.txtOutputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputNumber.TabIndex = 64
        '
        'txtOutput8
        '
        Me.txtOutput8.Location = New System.Drawing.Point(339, 243)
        Me.txtOutput8.MaxLength = 1
        Me.txtOutput8.Name = "txtOutput8"
        Me.txtOutput8.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput8.TabIndex = 62
        '
        'txtOutput7
        '
        Me.txtOutput7.Location = New System.Drawing.Point(302, 243)
        Me.txtOutput7.MaxLength = 1
        Me.txtOutput7.Name = "txtOutput7"
        Me.txtOutput7.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput7.TabIndex = 60
        '
        'txtOutput6
        '
        Me.txtOutput6.Location = New System.Drawing.Point(265, 243)
        Me.txtOutput6.MaxLength = 1
        Me.txtOutput6.Name = "txtOutput6"
        Me.txtOutput6.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput6.TabIndex = 58
        '
        'txtOutput5
        '
        Me.txtOutput5.Location = New System.Drawing.Point(228, 243)
        Me.txtOutput5.MaxLength = 1
        Me.txtOutput5.Name = "txtOutput5"
        Me.txtOutput5.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput5.TabIndex = 56
        '
        'txtOutput4
        '
        Me.txtOutput4.Location = New System.Drawing.Point(191, 243)
        Me.txtOutput4.MaxLength = 1
        Me.txtOutput4.Name = "txtOutput4"
        Me.txtOutput4.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput4.TabIndex = 54
        '
        'txtOutput3
        '
        Me.txtOutput3.Location = New System.Drawing.Point(154, 243)
        Me.txtOutput3.MaxLength = 1
        Me.txtOutput3.Name = "txtOutput3"
        Me.txtOutput3.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput3.TabIndex = 52
        '
        'txtOutput2
        '
        Me.txtOutput2.Location = New System.Drawing.Point(117, 243)
        Me.txtOutput2.MaxLength = 1
        Me.txtOutput2.Name = "txtOutput2"
        Me.txtOutput2.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput2.TabIndex = 50
        '
        'txtOutput1
        '
        Me.txtOutput1.Location = New System.Drawing.Point(80, 243)
        Me.txtOutput1.MaxLength = 1
        Me.txtOutput1.Name = "txtOutput1"
        Me.txtOutput1.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput1.TabIndex = 48
        '
        'txtInput6
        '
        Me.txtInput6.Location = New System.Drawing.Point(265, 68)
        Me.txtInput6.MaxLength = 1
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(31, 21)
        Me.txtInput6.TabIndex = 44
        '
        'txtInput5
        '
        Me.txtInput5.Location = New System.Drawing.Point(228, 68)
        Me.txtInput5.MaxLength = 1
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(31, 21)
        Me.txtInput5.TabIndex = 42
        '
        'txtInput4
        '
        Me.txtInput4.Location = New System.Drawing.Point(191, 68)
        Me.txtInput4.MaxLength = 1
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(31, 21)
        Me.txtInput4.TabIndex = 40
        '
        'txtInput3
        '
        Me.txtInput3.Location = New System.Drawing.Point(154, 68)
        Me.txtInput3.MaxLength = 1
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(31, 21)
        Me.txtInput3.TabIndex = 38
        '
        'txtInput2
        '
        Me.txtInput2.Location = New System.Drawing.Point(117, 68)
        Me.txtInput2.MaxLength = 1
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(31, 21)
        Me.txtInput2.TabIndex = 36
        '
        'txtInputValue
        '
        Me.txtInputValue.Location = New System.Drawing.Point(118, 150)
        Me.txtInputValue.MaxLength = 1
        Me.txtInputValue.Name = "txtInputValue"
        Me.txtInputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtInputValue.TabIndex = 32
        '
        'txtInputNumber
        '
        Me.txtInputNumber.Location = New System.Drawing.Point(118, 125)
        Me.txtInputNumber.MaxLength = 1
        Me.txtInputNumber.Name = "txtInputNumber"
        Me.txtInputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtInputNumber.TabIndex = 31
        '
        'txtInput1
        '
        Me.txtInput1.Location = New System.Drawing.Point(80, 68)
        Me.txtInput1.MaxLength = 1
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(31, 21)
        Me.txtInput1.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(35, 403)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Comment:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(75, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Value"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(75, 303)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 15)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "Output"
        '
        'optOutputBit
        '
        Me.optOutputBit.AutoSize = True
        Me.optOutputBit.Location = New System.Drawing.Point(35, 275)
        Me.optOutputBit.Name = "optOutputBit"
        Me.optOutputBit.Size = New System.Drawing.Size(137, 19)
        Me.optOutputBit.TabIndex = 63
        Me.optOutputBit.Text = "Set Individual Output"
        Me.optOutputBit.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(347, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(310, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 15)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "7"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(273, 225)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 15)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "6"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 225)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 15)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "5"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(199, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 15)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "4"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(162, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 15)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "3"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(125, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 15)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(88, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 15)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(273, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 15)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(236, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(199, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 15)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(125, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 15)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(75, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Value"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(75, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(88, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "1"
        '
        'optOutputRegister
        '
        Me.optOutputRegister.AutoSize = True
        Me.optOutputRegister.Location = New System.Drawing.Point(35, 200)
        Me.optOutputRegister.Name = "optOutputRegister"
        Me.optOutputRegister.Size = New System.Drawing.Size(132, 19)
        Me.optOutputRegister.TabIndex = 2
        Me.optOutputRegister.Text = "Set Output Register"
        Me.optOutputRegister.UseVisualStyleBackColor = True
        '
        'optIfThenBit
        '
        Me.optIfThenBit.AutoSize = True
        Me.optIfThenBit.Location = New System.Drawing.Point(35, 100)
        Me.optIfThenBit.Name = "optIfThenBit"
        Me.optIfThenBit.Size = New System.Drawing.Size(409, 19)
        Me.optIfThenBit.TabIndex = 1
        Me.optIfThenBit.Text = "If input matches, then execute the next line, otherwise skip the next line"
        Me.optIfThenBit.UseVisualStyleBackColor = True
        '
        'optIfThenReg
        '
        Me.optIfThenReg.AutoSize = True
        Me.optIfThenReg.Location = New System.Drawing.Point(35, 25)
        Me.optIfThenReg.Name = "optIfThenReg"
        Me.optIfThenReg.Size = New System.Drawing.Size(435, 19)
        Me.optIfThenReg.TabIndex = 0
        Me.optIfThenReg.Text = "If inputs match below then execute the next line, otherwise skip the next line"
        Me.optIfThenReg.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(896, 485)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtComment3)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.cbUREqual)
        Me.TabPage1.Controls.Add(Me.cbURLess)
        Me.TabPage1.Controls.Add(Me.cbURGreater)
        Me.TabPage1.Controls.Add(Me.tbUREqual)
        Me.TabPage1.Controls.Add(Me.tbURLess)
        Me.TabPage1.Controls.Add(Me.tbURGreater)
        Me.TabPage1.Controls.Add(Me.rbUREqual)
        Me.TabPage1.Controls.Add(Me.cbDecUR)
        Me.TabPage1.Controls.Add(Me.cbIncUR)
        Me.TabPage1.Controls.Add(Me.rbURLess)
        Me.TabPage1.Controls.Add(Me.rbURGreater)
        Me.TabPage1.Controls.Add(Me.tbLoadUR4)
        Me.TabPage1.Controls.Add(Me.rbLoadUR4)
        Me.TabPage1.Controls.Add(Me.rbDecUR)
        Me.TabPage1.Controls.Add(Me.rbIncUR)
        Me.TabPage1.Controls.Add(Me.tbLoadUR3)
        Me.TabPage1.Controls.Add(Me.rbLoadUR3)
        Me.TabPage1.Controls.Add(Me.tbLoadUR2)
        Me.TabPage1.Controls.Add(Me.rbLoadUR2)
        Me.TabPage1.Controls.Add(Me.tbLoadUR1)
        Me.TabPage1.Controls.Add(Me.rbLoadUR1)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.lblAngEqualValue)
        Me.TabPage1.Controls.Add(Me.lblInputAngEqual)
        Me.TabPage1.Controls.Add(Me.cbInputAngEqual)
        Me.TabPage1.Controls.Add(Me.lblAngLessValue)
        Me.TabPage1.Controls.Add(Me.lblInputAngLess)
        Me.TabPage1.Controls.Add(Me.cbInputAngLess)
        Me.TabPage1.Controls.Add(Me.lblAngGreaterValue)
        Me.TabPage1.Controls.Add(Me.lblInputAngGreater)
        Me.TabPage1.Controls.Add(Me.cbInputAngGreater)
        Me.TabPage1.Controls.Add(Me.tbAngEqualValue)
        Me.TabPage1.Controls.Add(Me.rbAngEqual)
        Me.TabPage1.Controls.Add(Me.tbAngLessValue)
        Me.TabPage1.Controls.Add(Me.rbAngLess)
        Me.TabPage1.Controls.Add(Me.tbAngGreaterValue)
        Me.TabPage1.Controls.Add(Me.rbAngGreater)
        Me.TabPage1.Controls.Add(Me.rbNumAngIn)
        Me.TabPage1.Controls.Add(Me.cbNumAngIn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(888, 447)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Analog and User Register Commands"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtComment3
        '
        Me.txtComment3.Location = New System.Drawing.Point(99, 420)
        Me.txtComment3.MaxLength = 30
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.Size = New System.Drawing.Size(250, 21)
        Me.txtComment3.TabIndex = 195
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(28, 423)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 15)
        Me.Label33.TabIndex = 194
        Me.Label33.Text = "Comment:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(512, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 15)
        Me.Label27.TabIndex = 193
        Me.Label27.Text = "User Registers"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(484, 400)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, 15)
        Me.Label30.TabIndex = 192
        Me.Label30.Text = "User Register:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(484, 344)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 15)
        Me.Label29.TabIndex = 191
        Me.Label29.Text = "User Register:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(484, 288)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 15)
        Me.Label28.TabIndex = 190
        Me.Label28.Text = "User Register:"
        '
        'cbUREqual
        '
        Me.cbUREqual.FormattingEnabled = True
        Me.cbUREqual.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUREqual.Location = New System.Drawing.Point(574, 396)
        Me.cbUREqual.Name = "cbUREqual"
        Me.cbUREqual.Size = New System.Drawing.Size(62, 22)
        Me.cbUREqual.TabIndex = 189
        '
        'cbURLess
        '
        Me.cbURLess.FormattingEnabled = True
        Me.cbURLess.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbURLess.Location = New System.Drawing.Point(574, 340)
        Me.cbURLess.Name = "cbURLess"
        Me.cbURLess.Size = New System.Drawing.Size(62, 22)
        Me.cbURLess.TabIndex = 188
        '
        'cbURGreater
        '
        Me.cbURGreater.FormattingEnabled = True
        Me.cbURGreater.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbURGreater.Location = New System.Drawing.Point(574, 284)
        Me.cbURGreater.Name = "cbURGreater"
        Me.cbURGreater.Size = New System.Drawing.Size(62, 22)
        Me.cbURGreater.TabIndex = 187
        '
        'tbUREqual
        '
        Me.tbUREqual.Location = New System.Drawing.Point(659, 397)
        Me.tbUREqual.Name = "tbUREqual"
        Me.tbUREqual.Size = New System.Drawing.Size(77, 21)
        Me.tbUREqual.TabIndex = 186
        '
        'tbURLess
        '
        Me.tbURLess.Location = New System.Drawing.Point(659, 341)
        Me.tbURLess.Name = "tbURLess"
        Me.tbURLess.Size = New System.Drawing.Size(77, 21)
        Me.tbURLess.TabIndex = 185
        '
        'tbURGreater
        '
        Me.tbURGreater.Location = New System.Drawing.Point(659, 285)
        Me.tbURGreater.Name = "tbURGreater"
        Me.tbURGreater.Size = New System.Drawing.Size(77, 21)
        Me.tbURGreater.TabIndex = 184
        '
        'rbUREqual
        '
        Me.rbUREqual.Location = New System.Drawing.Point(442, 372)
        Me.rbUREqual.Name = "rbUREqual"
        Me.rbUREqual.Size = New System.Drawing.Size(420, 19)
        Me.rbUREqual.TabIndex = 183
        Me.rbUREqual.Text = "If User Register is =  than User Defined value than we execute next line"
        Me.rbUREqual.UseVisualStyleBackColor = True
        '
        'cbDecUR
        '
        Me.cbDecUR.FormattingEnabled = True
        Me.cbDecUR.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbDecUR.Location = New System.Drawing.Point(617, 221)
        Me.cbDecUR.Name = "cbDecUR"
        Me.cbDecUR.Size = New System.Drawing.Size(62, 22)
        Me.cbDecUR.TabIndex = 182
        '
        'cbIncUR
        '
        Me.cbIncUR.FormattingEnabled = True
        Me.cbIncUR.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbIncUR.Location = New System.Drawing.Point(617, 183)
        Me.cbIncUR.Name = "cbIncUR"
        Me.cbIncUR.Size = New System.Drawing.Size(62, 22)
        Me.cbIncUR.TabIndex = 181
        '
        'rbURLess
        '
        Me.rbURLess.Location = New System.Drawing.Point(442, 319)
        Me.rbURLess.Name = "rbURLess"
        Me.rbURLess.Size = New System.Drawing.Size(420, 16)
        Me.rbURLess.TabIndex = 180
        Me.rbURLess.Text = "If User Register is <  than User Defined value than we execute next line"
        Me.rbURLess.UseVisualStyleBackColor = True
        '
        'rbURGreater
        '
        Me.rbURGreater.Location = New System.Drawing.Point(442, 261)
        Me.rbURGreater.Name = "rbURGreater"
        Me.rbURGreater.Size = New System.Drawing.Size(420, 21)
        Me.rbURGreater.TabIndex = 179
        Me.rbURGreater.Text = "If User Register is >  than User Defined value than we execute next line"
        Me.rbURGreater.UseVisualStyleBackColor = True
        '
        'tbLoadUR4
        '
        Me.tbLoadUR4.Location = New System.Drawing.Point(617, 146)
        Me.tbLoadUR4.Name = "tbLoadUR4"
        Me.tbLoadUR4.Size = New System.Drawing.Size(77, 21)
        Me.tbLoadUR4.TabIndex = 178
        '
        'rbLoadUR4
        '
        Me.rbLoadUR4.AutoSize = True
        Me.rbLoadUR4.Location = New System.Drawing.Point(442, 147)
        Me.rbLoadUR4.Name = "rbLoadUR4"
        Me.rbLoadUR4.Size = New System.Drawing.Size(143, 19)
        Me.rbLoadUR4.TabIndex = 177
        Me.rbLoadUR4.Text = "Load User Register 4"
        Me.rbLoadUR4.UseVisualStyleBackColor = True
        '
        'rbDecUR
        '
        Me.rbDecUR.AutoSize = True
        Me.rbDecUR.Location = New System.Drawing.Point(442, 223)
        Me.rbDecUR.Name = "rbDecUR"
        Me.rbDecUR.Size = New System.Drawing.Size(169, 19)
        Me.rbDecUR.TabIndex = 176
        Me.rbDecUR.Text = "Decrement User Register:"
        Me.rbDecUR.UseVisualStyleBackColor = True
        '
        'rbIncUR
        '
        Me.rbIncUR.AutoSize = True
        Me.rbIncUR.Location = New System.Drawing.Point(442, 185)
        Me.rbIncUR.Name = "rbIncUR"
        Me.rbIncUR.Size = New System.Drawing.Size(163, 19)
        Me.rbIncUR.TabIndex = 175
        Me.rbIncUR.Text = "Increment User Register:"
        Me.rbIncUR.UseVisualStyleBackColor = True
        '
        'tbLoadUR3
        '
        Me.tbLoadUR3.Location = New System.Drawing.Point(617, 108)
        Me.tbLoadUR3.Name = "tbLoadUR3"
        Me.tbLoadUR3.Size = New System.Drawing.Size(77, 21)
        Me.tbLoadUR3.TabIndex = 174
        '
        'rbLoadUR3
        '
        Me.rbLoadUR3.AutoSize = True
        Me.rbLoadUR3.Location = New System.Drawing.Point(442, 109)
        Me.rbLoadUR3.Name = "rbLoadUR3"
        Me.rbLoadUR3.Size = New System.Drawing.Size(143, 19)
        Me.rbLoadUR3.TabIndex = 173
        Me.rbLoadUR3.Text = "Load User Register 3"
        Me.rbLoadUR3.UseVisualStyleBackColor = True
        '
        'tbLoadUR2
        '
        Me.tbLoadUR2.Location = New System.Drawing.Point(617, 70)
        Me.tbLoadUR2.Name = "tbLoadUR2"
        Me.tbLoadUR2.Size = New System.Drawing.Size(77, 21)
        Me.tbLoadUR2.TabIndex = 172
        '
        'rbLoadUR2
        '
        Me.rbLoadUR2.AutoSize = True
        Me.rbLoadUR2.Location = New System.Drawing.Point(442, 71)
        Me.rbLoadUR2.Name = "rbLoadUR2"
        Me.rbLoadUR2.Size = New System.Drawing.Size(143, 19)
        Me.rbLoadUR2.TabIndex = 171
        Me.rbLoadUR2.Text = "Load User Register 2"
        Me.rbLoadUR2.UseVisualStyleBackColor = True
        '
        'tbLoadUR1
        '
        Me.tbLoadUR1.Location = New System.Drawing.Point(617, 32)
        Me.tbLoadUR1.Name = "tbLoadUR1"
        Me.tbLoadUR1.Size = New System.Drawing.Size(77, 21)
        Me.tbLoadUR1.TabIndex = 170
        '
        'rbLoadUR1
        '
        Me.rbLoadUR1.AutoSize = True
        Me.rbLoadUR1.Location = New System.Drawing.Point(442, 33)
        Me.rbLoadUR1.Name = "rbLoadUR1"
        Me.rbLoadUR1.Size = New System.Drawing.Size(143, 19)
        Me.rbLoadUR1.TabIndex = 169
        Me.rbLoadUR1.Text = "Load User Register 1"
        Me.rbLoadUR1.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(24, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(99, 15)
        Me.Label32.TabIndex = 111
        Me.Label32.Text = "Analog Features"
        '
        'lblAngEqualValue
        '
        Me.lblAngEqualValue.AutoSize = True
        Me.lblAngEqualValue.Location = New System.Drawing.Point(168, 272)
        Me.lblAngEqualValue.Name = "lblAngEqualValue"
        Me.lblAngEqualValue.Size = New System.Drawing.Size(37, 15)
        Me.lblAngEqualValue.TabIndex = 110
        Me.lblAngEqualValue.Text = "Value"
        '
        'lblInputAngEqual
        '
        Me.lblInputAngEqual.AutoSize = True
        Me.lblInputAngEqual.Location = New System.Drawing.Point(45, 272)
        Me.lblInputAngEqual.Name = "lblInputAngEqual"
        Me.lblInputAngEqual.Size = New System.Drawing.Size(34, 15)
        Me.lblInputAngEqual.TabIndex = 109
        Me.lblInputAngEqual.Text = "Input"
        '
        'cbInputAngEqual
        '
        Me.cbInputAngEqual.FormattingEnabled = True
        Me.cbInputAngEqual.Items.AddRange(New Object() {"Input 1", "Input 2", "Input 3", "Input 4"})
        Me.cbInputAngEqual.Location = New System.Drawing.Point(85, 269)
        Me.cbInputAngEqual.Name = "cbInputAngEqual"
        Me.cbInputAngEqual.Size = New System.Drawing.Size(64, 22)
        Me.cbInputAngEqual.TabIndex = 108
        '
        'lblAngLessValue
        '
        Me.lblAngLessValue.AutoSize = True
        Me.lblAngLessValue.Location = New System.Drawing.Point(168, 200)
        Me.lblAngLessValue.Name = "lblAngLessValue"
        Me.lblAngLessValue.Size = New System.Drawing.Size(37, 15)
        Me.lblAngLessValue.TabIndex = 107
        Me.lblAngLessValue.Text = "Value"
        '
        'lblInputAngLess
        '
        Me.lblInputAngLess.AutoSize = True
        Me.lblInputAngLess.Location = New System.Drawing.Point(45, 200)
        Me.lblInputAngLess.Name = "lblInputAngLess"
        Me.lblInputAngLess.Size = New System.Drawing.Size(34, 15)
        Me.lblInputAngLess.TabIndex = 106
        Me.lblInputAngLess.Text = "Input"
        '
        'cbInputAngLess
        '
        Me.cbInputAngLess.FormattingEnabled = True
        Me.cbInputAngLess.Items.AddRange(New Object() {"Input 1", "Input 2", "Input 3", "Input 4"})
        Me.cbInputAngLess.Location = New System.Drawing.Point(85, 197)
        Me.cbInputAngLess.Name = "cbInputAngLess"
        Me.cbInputAngLess.Size = New System.Drawing.Size(64, 22)
        Me.cbInputAngLess.TabIndex = 105
        '
        'lblAngGreaterValue
        '
        Me.lblAngGreaterValue.AutoSize = True
        Me.lblAngGreaterValue.Location = New System.Drawing.Point(168, 122)
        Me.lblAngGreaterValue.Name = "lblAngGreaterValue"
        Me.lblAngGreaterValue.Size = New System.Drawing.Size(37, 15)
        Me.lblAngGreaterValue.TabIndex = 104
        Me.lblAngGreaterValue.Text = "Value"
        '
        'lblInputAngGreater
        '
        Me.lblInputAngGreater.AutoSize = True
        Me.lblInputAngGreater.Location = New System.Drawing.Point(45, 122)
        Me.lblInputAngGreater.Name = "lblInputAngGreater"
        Me.lblInputAngGreater.Size = New System.Drawing.Size(34, 15)
        Me.lblInputAngGreater.TabIndex = 103
        Me.lblInputAngGreater.Text = "Input"
        '
        'cbInputAngGreater
        '
        Me.cbInputAngGreater.FormattingEnabled = True
        Me.cbInputAngGreater.Items.AddRange(New Object() {"Input 1", "Input 2", "Input 3", "Input 4"})
        Me.cbInputAngGreater.Location = New System.Drawing.Point(85, 119)
        Me.cbInputAngGreater.Name = "cbInputAngGreater"
        Me.cbInputAngGreater.Size = New System.Drawing.Size(64, 22)
        Me.cbInputAngGreater.TabIndex = 102
        '
        'tbAngEqualValue
        '
        Me.tbAngEqualValue.Location = New System.Drawing.Point(211, 270)
        Me.tbAngEqualValue.Name = "tbAngEqualValue"
        Me.tbAngEqualValue.Size = New System.Drawing.Size(67, 21)
        Me.tbAngEqualValue.TabIndex = 101
        '
        'rbAngEqual
        '
        Me.rbAngEqual.Location = New System.Drawing.Point(26, 222)
        Me.rbAngEqual.Name = "rbAngEqual"
        Me.rbAngEqual.Size = New System.Drawing.Size(302, 42)
        Me.rbAngEqual.TabIndex = 100
        Me.rbAngEqual.TabStop = True
        Me.rbAngEqual.Text = "If Analog Input is Equal than the Value below, execute next line, else skip it"
        Me.rbAngEqual.UseVisualStyleBackColor = True
        '
        'tbAngLessValue
        '
        Me.tbAngLessValue.Location = New System.Drawing.Point(211, 194)
        Me.tbAngLessValue.Name = "tbAngLessValue"
        Me.tbAngLessValue.Size = New System.Drawing.Size(67, 21)
        Me.tbAngLessValue.TabIndex = 99
        '
        'rbAngLess
        '
        Me.rbAngLess.Location = New System.Drawing.Point(26, 149)
        Me.rbAngLess.Name = "rbAngLess"
        Me.rbAngLess.Size = New System.Drawing.Size(302, 42)
        Me.rbAngLess.TabIndex = 98
        Me.rbAngLess.TabStop = True
        Me.rbAngLess.Text = "If Analog Input is Less than the Value below, execute next line, else skip it"
        Me.rbAngLess.UseVisualStyleBackColor = True
        '
        'tbAngGreaterValue
        '
        Me.tbAngGreaterValue.Location = New System.Drawing.Point(211, 119)
        Me.tbAngGreaterValue.Name = "tbAngGreaterValue"
        Me.tbAngGreaterValue.Size = New System.Drawing.Size(67, 21)
        Me.tbAngGreaterValue.TabIndex = 97
        '
        'rbAngGreater
        '
        Me.rbAngGreater.Location = New System.Drawing.Point(27, 74)
        Me.rbAngGreater.Name = "rbAngGreater"
        Me.rbAngGreater.Size = New System.Drawing.Size(302, 42)
        Me.rbAngGreater.TabIndex = 96
        Me.rbAngGreater.TabStop = True
        Me.rbAngGreater.Text = "If Analog Input is Greater than the Value below, execute next line, else skip it"
        Me.rbAngGreater.UseVisualStyleBackColor = True
        '
        'rbNumAngIn
        '
        Me.rbNumAngIn.Location = New System.Drawing.Point(26, 30)
        Me.rbNumAngIn.Name = "rbNumAngIn"
        Me.rbNumAngIn.Size = New System.Drawing.Size(123, 51)
        Me.rbNumAngIn.TabIndex = 95
        Me.rbNumAngIn.TabStop = True
        Me.rbNumAngIn.Text = "Number of Analog Inputs"
        Me.rbNumAngIn.UseVisualStyleBackColor = True
        '
        'cbNumAngIn
        '
        Me.cbNumAngIn.FormattingEnabled = True
        Me.cbNumAngIn.Items.AddRange(New Object() {"0 Analog / 8 Digital", "1 Analog / 7 Digital", "2 Analog / 6 Digital", "3 Analog / 5 Digital", "4 Analog / 4 Digital"})
        Me.cbNumAngIn.Location = New System.Drawing.Point(156, 45)
        Me.cbNumAngIn.Name = "cbNumAngIn"
        Me.cbNumAngIn.Size = New System.Drawing.Size(121, 22)
        Me.cbNumAngIn.TabIndex = 94
        '
        'frmCommands
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(936, 607)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatusBar)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmCommands"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Change/Insert Command"
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
