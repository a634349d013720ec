Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.openFD = New System.Windows.Forms.OpenFileDialog
        Me.saveFD = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveProgramAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCommSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefineAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStartProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStopProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUploadProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClearMemory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostart = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostartDisable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostartEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuErrorCode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuManual = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWebPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdCalculator = New System.Windows.Forms.Button
        Me.cmdStopProgram = New System.Windows.Forms.Button
        Me.cmdConnect = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblConnected = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lblCurrentCommand = New System.Windows.Forms.Label
        Me.lblBytesUsed = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdInsert = New System.Windows.Forms.Button
        Me.cmdChange = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lblCurrentFile = New System.Windows.Forms.Label
        Me.cmdStop = New System.Windows.Forms.Button
        Me.cmdRun = New System.Windows.Forms.Button
        Me.cmdDisableAutostart = New System.Windows.Forms.Button
        Me.cmdEnableAutostart = New System.Windows.Forms.Button
        Me.cmdUpload = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.cmdSend = New System.Windows.Forms.Button
        Me.dgView = New System.Windows.Forms.DataGridView
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSetOutputs = New System.Windows.Forms.Button
        Me.tbOuputReg = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cbOutReg = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cbIndivOut = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblOutputs = New System.Windows.Forms.Label
        Me.cbOutput8Status = New System.Windows.Forms.CheckBox
        Me.cbOutput7Status = New System.Windows.Forms.CheckBox
        Me.cbOutput6Status = New System.Windows.Forms.CheckBox
        Me.cbOutput5Status = New System.Windows.Forms.CheckBox
        Me.cbOutput4Status = New System.Windows.Forms.CheckBox
        Me.cbOutput3Status = New System.Windows.Forms.CheckBox
        Me.cbOutput2Status = New System.Windows.Forms.CheckBox
        Me.cbOutput1Status = New System.Windows.Forms.CheckBox
        Me.btnVerifyOutputs = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblUR4 = New System.Windows.Forms.Label
        Me.lblUR3 = New System.Windows.Forms.Label
        Me.lblUR2 = New System.Windows.Forms.Label
        Me.lblUR1 = New System.Windows.Forms.Label
        Me.cbActiveState = New System.Windows.Forms.CheckBox
        Me.cbInput4Ang = New System.Windows.Forms.CheckBox
        Me.cbInput3Ang = New System.Windows.Forms.CheckBox
        Me.cbInput2Ang = New System.Windows.Forms.CheckBox
        Me.cbInput1Ang = New System.Windows.Forms.CheckBox
        Me.lblInputStatus = New System.Windows.Forms.Label
        Me.cbInput8Status = New System.Windows.Forms.CheckBox
        Me.cbInput7Status = New System.Windows.Forms.CheckBox
        Me.cbInput6Status = New System.Windows.Forms.CheckBox
        Me.cbInput5Status = New System.Windows.Forms.CheckBox
        Me.lblError = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblAngIn4 = New System.Windows.Forms.Label
        Me.btnReadAngIn4 = New System.Windows.Forms.Button
        Me.lblAngIn3 = New System.Windows.Forms.Label
        Me.btnReadAngIn3 = New System.Windows.Forms.Button
        Me.lblAngIn2 = New System.Windows.Forms.Label
        Me.btnReadAngIn2 = New System.Windows.Forms.Button
        Me.lblAngIn1 = New System.Windows.Forms.Label
        Me.btnReadAngIn1 = New System.Windows.Forms.Button
        Me.lblEnableAng = New System.Windows.Forms.Label
        Me.lblInput8Type = New System.Windows.Forms.Label
        Me.lblInput7Type = New System.Windows.Forms.Label
        Me.lblInput6Type = New System.Windows.Forms.Label
        Me.lblInput5Type = New System.Windows.Forms.Label
        Me.lblInput4Type = New System.Windows.Forms.Label
        Me.lblInput3Type = New System.Windows.Forms.Label
        Me.lblInput2Type = New System.Windows.Forms.Label
        Me.lblInput1Type = New System.Windows.Forms.Label
        Me.lblInput8 = New System.Windows.Forms.Label
        Me.lblInput7 = New System.Windows.Forms.Label
        Me.lblInput6 = New System.Windows.Forms.Label
        Me.lblInput5 = New System.Windows.Forms.Label
        Me.lblInput4 = New System.Windows.Forms.Label
        Me.lblInput3 = New System.Windows.Forms.Label
        Me.lblInput2 = New System.Windows.Forms.Label
        Me.lblInputs = New System.Windows.Forms.Label
        Me.cbInput4Status = New System.Windows.Forms.CheckBox
        Me.cbInput3Status = New System.Windows.Forms.CheckBox
        Me.cbInput2Status = New System.Windows.Forms.CheckBox
        Me.cbInput1Status = New System.Windows.Forms.CheckBox
        Me.btnVerifyInputs = New System.Windows.Forms.Button
        Me.lblInput1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNew.Location = New System.Drawing.Point(68, 29)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 54)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdOpen.Location = New System.Drawing.Point(124, 29)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(50, 54)
        Me.cmdOpen.TabIndex = 2
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'openFD
        '
        Me.openFD.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSetup, Me.mnuProgram, Me.mnuEdit, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(929, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewProgram, Me.mnuOpenProgram, Me.mnuSaveProgramAs, Me.mnuPrint, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNewProgram
        '
        Me.mnuNewProgram.Name = "mnuNewProgram"
        Me.mnuNewProgram.Size = New System.Drawing.Size(163, 22)
        Me.mnuNewProgram.Text = "&New Program"
        '
        'mnuOpenProgram
        '
        Me.mnuOpenProgram.Name = "mnuOpenProgram"
        Me.mnuOpenProgram.Size = New System.Drawing.Size(163, 22)
        Me.mnuOpenProgram.Text = "&Open Program"
        '
        'mnuSaveProgramAs
        '
        Me.mnuSaveProgramAs.Name = "mnuSaveProgramAs"
        Me.mnuSaveProgramAs.Size = New System.Drawing.Size(163, 22)
        Me.mnuSaveProgramAs.Text = "&Save Program As"
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(163, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(163, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.mnuDisconnect, Me.mnuCommSettings, Me.mnuAxis})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuConnect
        '
        Me.mnuConnect.Name = "mnuConnect"
        Me.mnuConnect.Size = New System.Drawing.Size(170, 22)
        Me.mnuConnect.Text = "&Conenct"
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Name = "mnuDisconnect"
        Me.mnuDisconnect.Size = New System.Drawing.Size(170, 22)
        Me.mnuDisconnect.Text = "&Disconnect"
        '
        'mnuCommSettings
        '
        Me.mnuCommSettings.Name = "mnuCommSettings"
        Me.mnuCommSettings.Size = New System.Drawing.Size(170, 22)
        Me.mnuCommSettings.Text = "Com &Port Settings"
        '
        'mnuAxis
        '
        Me.mnuAxis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAxis, Me.mnuDefineAxis})
        Me.mnuAxis.Name = "mnuAxis"
        Me.mnuAxis.Size = New System.Drawing.Size(170, 22)
        Me.mnuAxis.Text = "&Axis"
        '
        'mnuSelectAxis
        '
        Me.mnuSelectAxis.Name = "mnuSelectAxis"
        Me.mnuSelectAxis.Size = New System.Drawing.Size(132, 22)
        Me.mnuSelectAxis.Text = "&Select Axis"
        '
        'mnuDefineAxis
        '
        Me.mnuDefineAxis.Name = "mnuDefineAxis"
        Me.mnuDefineAxis.Size = New System.Drawing.Size(132, 22)
        Me.mnuDefineAxis.Text = "&Define Axis"
        '
        'mnuProgram
        '
        Me.mnuProgram.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStartProgram, Me.mnuStopProgram, Me.mnuViewProgram, Me.mnuUploadProgram, Me.mnuClearMemory, Me.mnuAutostart})
        Me.mnuProgram.Name = "mnuProgram"
        Me.mnuProgram.Size = New System.Drawing.Size(65, 20)
        Me.mnuProgram.Text = "&Program"
        '
        'mnuStartProgram
        '
        Me.mnuStartProgram.Name = "mnuStartProgram"
        Me.mnuStartProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuStartProgram.Text = "&Start Program"
        '
        'mnuStopProgram
        '
        Me.mnuStopProgram.Name = "mnuStopProgram"
        Me.mnuStopProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuStopProgram.Text = "S&top Program"
        '
        'mnuViewProgram
        '
        Me.mnuViewProgram.Name = "mnuViewProgram"
        Me.mnuViewProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuViewProgram.Text = "&View Program"
        '
        'mnuUploadProgram
        '
        Me.mnuUploadProgram.Name = "mnuUploadProgram"
        Me.mnuUploadProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuUploadProgram.Text = "&Upload Program"
        '
        'mnuClearMemory
        '
        Me.mnuClearMemory.Name = "mnuClearMemory"
        Me.mnuClearMemory.Size = New System.Drawing.Size(198, 22)
        Me.mnuClearMemory.Text = "&Clear Program Memory"
        '
        'mnuAutostart
        '
        Me.mnuAutostart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAutostartDisable, Me.mnuAutostartEnable})
        Me.mnuAutostart.Name = "mnuAutostart"
        Me.mnuAutostart.Size = New System.Drawing.Size(198, 22)
        Me.mnuAutostart.Text = "&Autostart Program"
        '
        'mnuAutostartDisable
        '
        Me.mnuAutostartDisable.Name = "mnuAutostartDisable"
        Me.mnuAutostartDisable.Size = New System.Drawing.Size(112, 22)
        Me.mnuAutostartDisable.Text = "&Disable"
        '
        'mnuAutostartEnable
        '
        Me.mnuAutostartEnable.Name = "mnuAutostartEnable"
        Me.mnuAutostartEnable.Size = New System.Drawing.Size(112, 22)
        Me.mnuAutostartEnable.Text = "&Enable"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdd, Me.mnuChange, Me.mnuInsert, Me.mnuDelete})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuAdd
        '
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(115, 22)
        Me.mnuAdd.Text = "&Add"
        '
        'mnuChange
        '
        Me.mnuChange.Name = "mnuChange"
        Me.mnuChange.Size = New System.Drawing.Size(115, 22)
        Me.mnuChange.Text = "&Change"
        '
        'mnuInsert
        '
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(115, 22)
        Me.mnuInsert.Text = "&Insert"
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(115, 22)
        Me.mnuDelete.Text = "&Delete"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuErrorCode, Me.mnuManual, Me.mnuWebPage, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuErrorCode
        '
        Me.mnuErrorCode.Name = "mnuErrorCode"
        Me.mnuErrorCode.Size = New System.Drawing.Size(239, 22)
        Me.mnuErrorCode.Text = "&Error Coder Reader"
        '
        'mnuManual
        '
        Me.mnuManual.Name = "mnuManual"
        Me.mnuManual.Size = New System.Drawing.Size(239, 22)
        Me.mnuManual.Text = "&PCLIO User's Guide"
        '
        'mnuWebPage
        '
        Me.mnuWebPage.Name = "mnuWebPage"
        Me.mnuWebPage.Size = New System.Drawing.Size(239, 22)
        Me.mnuWebPage.Text = "&www.iocontroller.example"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(239, 22)
        Me.mnuAbout.Text = "&About"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSave.Location = New System.Drawing.Point(180, 29)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(50, 54)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(236, 29)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(50, 54)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdCalculator
        '
        Me.cmdCalculator.Image = CType(resources.GetObject("cmdCalculator.Image"), System.Drawing.Image)
        Me.cmdCalculator.Location = New System.Drawing.Point(292, 29)
        Me.cmdCalculator.Name = "cmdCalculator"
        Me.cmdCalculator.Size = New System.Drawing.Size(50, 54)
        Me.cmdCalculator.TabIndex = 5
        Me.cmdCalculator.UseVisualStyleBackColor = True
        '
        'cmdStopProgram
        '
        Me.cmdStopProgram.Image = CType(resources.GetObject("cmdStopProgram.Image"), System.Drawing.Image)
        Me.cmdStopProgram.Location = New System.Drawing.Point(348, 29)
        Me.cmdStopProgram.Name = "cmdStopProgram"
        Me.cmdStopProgram.Size = New System.Drawing.Size(50, 54)
        Me.cmdStopProgram.TabIndex = 6
        Me.cmdStopProgram.UseVisualStyleBackColor = True
        '
        'cmdConnect
        '
        Me.cmdConnect.Image = CType(resources.GetObject("cmdConnect.Image"), System.Drawing.Image)
        Me.cmdConnect.Location = New System.Drawing.Point(404, 29)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(50, 54)
        Me.cmdConnect.TabIndex = 7
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(12, 29)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 54)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblConnected
        '
        Me.lblConnected.AutoSize = True
        Me.lblConnected.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblConnected.ForeColor = System.Drawing.Color.Red
        Me.lblConnected.Location = New System.Drawing.Point(521, 40)
        Me.lblConnected.Name = "lblConnected"
        Me.lblConnected.Size = New System.Drawing.Size(98, 14)
        Me.lblConnected.TabIndex = 0
        Me.lblConnected.Text = "Connected State"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersion.ForeColor = System.Drawing.Color.Red
        Me.lblVersion.Location = New System.Drawing.Point(521, 57)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(50, 14)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.Text = "Version"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowCurrentPage = True
        Me.PrintDialog.Document = Me.PrintDocument
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintDocument
        '
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintDocument
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.lblCurrentCommand)
        Me.TabPage4.Controls.Add(Me.lblBytesUsed)
        Me.TabPage4.Controls.Add(Me.ProgressBar1)
        Me.TabPage4.Controls.Add(Me.cmdDelete)
        Me.TabPage4.Controls.Add(Me.cmdInsert)
        Me.TabPage4.Controls.Add(Me.cmdChange)
        Me.TabPage4.Controls.Add(Me.cmdAdd)
        Me.TabPage4.Controls.Add(Me.lblCurrentFile)
        Me.TabPage4.Controls.Add(Me.cmdStop)
        Me.TabPage4.Controls.Add(Me.cmdRun)
        Me.TabPage4.Controls.Add(Me.cmdDisableAutostart)
        Me.TabPage4.Controls.Add(Me.cmdEnableAutostart)
        Me.TabPage4.Controls.Add(Me.cmdUpload)
        Me.TabPage4.Controls.Add(Me.cmdView)
        Me.TabPage4.Controls.Add(Me.cmdSend)
        Me.TabPage4.Controls.Add(Me.dgView)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(897, 611)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Create and Edit Program"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblCurrentCommand
        '
        Me.lblCurrentCommand.AutoSize = True
        Me.lblCurrentCommand.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentCommand.Location = New System.Drawing.Point(521, 536)
        Me.lblCurrentCommand.Name = "lblCurrentCommand"
        Me.lblCurrentCommand.Size = New System.Drawing.Size(108, 15)
        Me.lblCurrentCommand.TabIndex = 0
        Me.lblCurrentCommand.Text = "CurrentCommand"
        '
        'lblBytesUsed
        '
        Me.lblBytesUsed.AutoSize = True
        Me.lblBytesUsed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblBytesUsed.Location = New System.Drawing.Point(521, 515)
        Me.lblBytesUsed.Name = "lblBytesUsed"
        Me.lblBytesUsed.Size = New System.Drawing.Size(68, 15)
        Me.lblBytesUsed.TabIndex = 0
        Me.lblBytesUsed.Text = "BytesUsed"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(521, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(213, 25)
        Me.ProgressBar1.TabIndex = 128
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdDelete.Location = New System.Drawing.Point(390, 512)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(114, 59)
        Me.cmdDelete.TabIndex = 120
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdInsert
        '
        Me.cmdInsert.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdInsert.Location = New System.Drawing.Point(270, 512)
        Me.cmdInsert.Name = "cmdInsert"
        Me.cmdInsert.Size = New System.Drawing.Size(114, 59)
        Me.cmdInsert.TabIndex = 119
        Me.cmdInsert.Tag = ""
        Me.cmdInsert.Text = "Insert"
        Me.cmdInsert.UseVisualStyleBackColor = True
        '
        'cmdChange
        '
        Me.cmdChange.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdChange.Location = New System.Drawing.Point(150, 512)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(114, 59)
        Me.cmdChange.TabIndex = 118
        Me.cmdChange.Tag = ""
        Me.cmdChange.Text = "Change"
        Me.cmdChange.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAdd.Location = New System.Drawing.Point(30, 512)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(114, 59)
        Me.cmdAdd.TabIndex = 117
        Me.cmdAdd.Tag = ""
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'lblCurrentFile
        '
        Me.lblCurrentFile.AutoSize = True
        Me.lblCurrentFile.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentFile.ForeColor = System.Drawing.Color.Purple
        Me.lblCurrentFile.Location = New System.Drawing.Point(30, 589)
        Me.lblCurrentFile.Name = "lblCurrentFile"
        Me.lblCurrentFile.Size = New System.Drawing.Size(82, 15)
        Me.lblCurrentFile.TabIndex = 0
        Me.lblCurrentFile.Text = "lblCurrentFile"
        '
        'cmdStop
        '
        Me.cmdStop.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStop.ForeColor = System.Drawing.Color.Red
        Me.cmdStop.Location = New System.Drawing.Point(772, 446)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(114, 59)
        Me.cmdStop.TabIndex = 127
        Me.cmdStop.Tag = ""
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'cmdRun
        '
        Me.cmdRun.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdRun.ForeColor = System.Drawing.Color.Green
        Me.cmdRun.Location = New System.Drawing.Point(772, 380)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(114, 59)
        Me.cmdRun.TabIndex = 126
        Me.cmdRun.Tag = ""
        Me.cmdRun.Text = "Run"
        Me.cmdRun.UseVisualStyleBackColor = True
        '
        'cmdDisableAutostart
        '
        Me.cmdDisableAutostart.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdDisableAutostart.Location = New System.Drawing.Point(772, 299)
        Me.cmdDisableAutostart.Name = "cmdDisableAutostart"
        Me.cmdDisableAutostart.Size = New System.Drawing.Size(114, 59)
        Me.cmdDisableAutostart.TabIndex = 125
        Me.cmdDisableAutostart.Tag = ""
        Me.cmdDisableAutostart.Text = "Disable Autostart"
        Me.cmdDisableAutostart.UseVisualStyleBackColor = True
        '
        'cmdEnableAutostart
        '
        Me.cmdEnableAutostart.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdEnableAutostart.Location = New System.Drawing.Point(772, 234)
        Me.cmdEnableAutostart.Name = "cmdEnableAutostart"
        Me.cmdEnableAutostart.Size = New System.Drawing.Size(114, 59)
        Me.cmdEnableAutostart.TabIndex = 124
        Me.cmdEnableAutostart.Tag = ""
        Me.cmdEnableAutostart.Text = "Enable Autostart"
        Me.cmdEnableAutostart.UseVisualStyleBackColor = True
        '
        'cmdUpload
        '
        Me.cmdUpload.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdUpload.Location = New System.Drawing.Point(772, 153)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(114, 59)
        Me.cmdUpload.TabIndex = 123
        Me.cmdUpload.Tag = ""
        Me.cmdUpload.Text = "Upload Program from Controller"
        Me.cmdUpload.UseVisualStyleBackColor = True
        '
        'cmdView
        '
        Me.cmdView.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdView.Location = New System.Drawing.Point(772, 87)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(114, 59)
        Me.cmdView.TabIndex = 122
        Me.cmdView.Tag = ""
        Me.cmdView.Text = "View Program in Controller"
        Me.cmdView.UseVisualStyleBackColor = True
        '
        'cmdSend
        '
        Me.cmdSend.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSend.Location = New System.Drawing.Point(772, 22)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(114, 59)
        Me.cmdSend.TabIndex = 121
        Me.cmdSend.Tag = ""
        Me.cmdSend.Text = "Send Program to Controller"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'dgView
        '
        Me.dgView.AllowUserToAddRows = False
        Me.dgView.AllowUserToResizeColumns = False
        Me.dgView.AllowUserToResizeRows = False
        Me.dgView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgView.Location = New System.Drawing.Point(3, 3)
        Me.dgView.MultiSelect = False
        Me.dgView.Name = "dgView"
        Me.dgView.ReadOnly = True
        Me.dgView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgView.ShowCellErrors = False
        Me.dgView.ShowCellToolTips = False
        Me.dgView.ShowEditingIcon = False
        Me.dgView.ShowRowErrors = False
        Me.dgView.Size = New System.Drawing.Size(755, 502)
        Me.dgView.TabIndex = 116
        Me.dgView.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(897, 611)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Inputs/Outputs"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSetOutputs)
        Me.GroupBox1.Controls.Add(Me.tbOuputReg)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.cbOutReg)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.cbIndivOut)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblOutputs)
        Me.GroupBox1.Controls.Add(Me.cbOutput8Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput7Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput6Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput5Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput4Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput3Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput2Status)
        Me.GroupBox1.Controls.Add(Me.cbOutput1Status)
        Me.GroupBox1.Controls.Add(Me.btnVerifyOutputs)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Location = New System.Drawing.Point(508, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 568)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        '
        'btnSetOutputs
        '
        Me.btnSetOutputs.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.btnSetOutputs.Location = New System.Drawing.Point(189, 186)
        Me.btnSetOutputs.Name = "btnSetOutputs"
        Me.btnSetOutputs.Size = New System.Drawing.Size(79, 39)
        Me.btnSetOutputs.TabIndex = 73
        Me.btnSetOutputs.Text = "Set Outputs"
        Me.btnSetOutputs.UseVisualStyleBackColor = True
        Me.btnSetOutputs.Visible = False
        '
        'tbOuputReg
        '
        Me.tbOuputReg.Enabled = False
        Me.tbOuputReg.Location = New System.Drawing.Point(178, 159)
        Me.tbOuputReg.Name = "tbOuputReg"
        Me.tbOuputReg.Size = New System.Drawing.Size(100, 21)
        Me.tbOuputReg.TabIndex = 72
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.Location = New System.Drawing.Point(186, 120)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 36)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Set Output Register"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbOutReg
        '
        Me.cbOutReg.AutoSize = True
        Me.cbOutReg.Location = New System.Drawing.Point(165, 132)
        Me.cbOutReg.Name = "cbOutReg"
        Me.cbOutReg.Size = New System.Drawing.Size(15, 14)
        Me.cbOutReg.TabIndex = 70
        Me.cbOutReg.TabStop = False
        Me.cbOutReg.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(33, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 36)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "Set Individual Outputs"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbIndivOut
        '
        Me.cbIndivOut.AutoSize = True
        Me.cbIndivOut.Location = New System.Drawing.Point(12, 132)
        Me.cbIndivOut.Name = "cbIndivOut"
        Me.cbIndivOut.Size = New System.Drawing.Size(15, 14)
        Me.cbIndivOut.TabIndex = 61
        Me.cbIndivOut.TabStop = False
        Me.cbIndivOut.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(10, 381)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 19)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Output 8"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(10, 349)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 19)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Output 7"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(10, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 19)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Output 6"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(10, 285)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 19)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Output 5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(10, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 19)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Output 4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(10, 221)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 19)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Output 3"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(10, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 19)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Output 2"
        '
        'lblOutputs
        '
        Me.lblOutputs.AutoSize = True
        Me.lblOutputs.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblOutputs.Location = New System.Drawing.Point(68, 84)
        Me.lblOutputs.Name = "lblOutputs"
        Me.lblOutputs.Size = New System.Drawing.Size(166, 37)
        Me.lblOutputs.TabIndex = 53
        Me.lblOutputs.Text = "OUTPUTS"
        '
        'cbOutput8Status
        '
        Me.cbOutput8Status.AutoSize = True
        Me.cbOutput8Status.Enabled = False
        Me.cbOutput8Status.Location = New System.Drawing.Point(110, 383)
        Me.cbOutput8Status.Name = "cbOutput8Status"
        Me.cbOutput8Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput8Status.TabIndex = 51
        Me.cbOutput8Status.TabStop = False
        Me.cbOutput8Status.UseVisualStyleBackColor = True
        '
        'cbOutput7Status
        '
        Me.cbOutput7Status.AutoSize = True
        Me.cbOutput7Status.Enabled = False
        Me.cbOutput7Status.Location = New System.Drawing.Point(110, 351)
        Me.cbOutput7Status.Name = "cbOutput7Status"
        Me.cbOutput7Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput7Status.TabIndex = 50
        Me.cbOutput7Status.TabStop = False
        Me.cbOutput7Status.UseVisualStyleBackColor = True
        '
        'cbOutput6Status
        '
        Me.cbOutput6Status.AutoSize = True
        Me.cbOutput6Status.Enabled = False
        Me.cbOutput6Status.Location = New System.Drawing.Point(110, 319)
        Me.cbOutput6Status.Name = "cbOutput6Status"
        Me.cbOutput6Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput6Status.TabIndex = 49
        Me.cbOutput6Status.TabStop = False
        Me.cbOutput6Status.UseVisualStyleBackColor = True
        '
        'cbOutput5Status
        '
        Me.cbOutput5Status.AutoSize = True
        Me.cbOutput5Status.Enabled = False
        Me.cbOutput5Status.Location = New System.Drawing.Point(110, 287)
        Me.cbOutput5Status.Name = "cbOutput5Status"
        Me.cbOutput5Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput5Status.TabIndex = 48
        Me.cbOutput5Status.TabStop = False
        Me.cbOutput5Status.UseVisualStyleBackColor = True
        '
        'cbOutput4Status
        '
        Me.cbOutput4Status.AutoSize = True
        Me.cbOutput4Status.Enabled = False
        Me.cbOutput4Status.Location = New System.Drawing.Point(110, 255)
        Me.cbOutput4Status.Name = "cbOutput4Status"
        Me.cbOutput4Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput4Status.TabIndex = 47
        Me.cbOutput4Status.TabStop = False
        Me.cbOutput4Status.UseVisualStyleBackColor = True
        '
        'cbOutput3Status
        '
        Me.cbOutput3Status.AutoSize = True
        Me.cbOutput3Status.Enabled = False
        Me.cbOutput3Status.Location = New System.Drawing.Point(110, 223)
        Me.cbOutput3Status.Name = "cbOutput3Status"
        Me.cbOutput3Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput3Status.TabIndex = 46
        Me.cbOutput3Status.TabStop = False
        Me.cbOutput3Status.UseVisualStyleBackColor = True
        '
        'cbOutput2Status
        '
        Me.cbOutput2Status.AutoSize = True
        Me.cbOutput2Status.Enabled = False
        Me.cbOutput2Status.Location = New System.Drawing.Point(110, 191)
        Me.cbOutput2Status.Name = "cbOutput2Status"
        Me.cbOutput2Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput2Status.TabIndex = 45
        Me.cbOutput2Status.TabStop = False
        Me.cbOutput2Status.UseVisualStyleBackColor = True
        '
        'cbOutput1Status
        '
        Me.cbOutput1Status.AutoSize = True
        Me.cbOutput1Status.Enabled = False
        Me.cbOutput1Status.Location = New System.Drawing.Point(110, 159)
        Me.cbOutput1Status.Name = "cbOutput1Status"
        Me.cbOutput1Status.Size = New System.Drawing.Size(15, 14)
        Me.cbOutput1Status.TabIndex = 44
        Me.cbOutput1Status.TabStop = False
        Me.cbOutput1Status.UseVisualStyleBackColor = True
        '
        'btnVerifyOutputs
        '
        Me.btnVerifyOutputs.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.btnVerifyOutputs.Location = New System.Drawing.Point(151, 351)
        Me.btnVerifyOutputs.Name = "btnVerifyOutputs"
        Me.btnVerifyOutputs.Size = New System.Drawing.Size(127, 50)
        Me.btnVerifyOutputs.TabIndex = 37
        Me.btnVerifyOutputs.Text = "Verify Outputs"
        Me.btnVerifyOutputs.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(8, 157)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 19)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Output 1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblUR4)
        Me.GroupBox3.Controls.Add(Me.lblUR3)
        Me.GroupBox3.Controls.Add(Me.lblUR2)
        Me.GroupBox3.Controls.Add(Me.lblUR1)
        Me.GroupBox3.Controls.Add(Me.cbActiveState)
        Me.GroupBox3.Controls.Add(Me.cbInput4Ang)
        Me.GroupBox3.Controls.Add(Me.cbInput3Ang)
        Me.GroupBox3.Controls.Add(Me.cbInput2Ang)
        Me.GroupBox3.Controls.Add(Me.cbInput1Ang)
        Me.GroupBox3.Controls.Add(Me.lblInputStatus)
        Me.GroupBox3.Controls.Add(Me.cbInput8Status)
        Me.GroupBox3.Controls.Add(Me.cbInput7Status)
        Me.GroupBox3.Controls.Add(Me.cbInput6Status)
        Me.GroupBox3.Controls.Add(Me.cbInput5Status)
        Me.GroupBox3.Controls.Add(Me.lblError)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lblAngIn4)
        Me.GroupBox3.Controls.Add(Me.btnReadAngIn4)
        Me.GroupBox3.Controls.Add(Me.lblAngIn3)
        Me.GroupBox3.Controls.Add(Me.btnReadAngIn3)
        Me.GroupBox3.Controls.Add(Me.lblAngIn2)
        Me.GroupBox3.Controls.Add(Me.btnReadAngIn2)
        Me.GroupBox3.Controls.Add(Me.lblAngIn1)
        Me.GroupBox3.Controls.Add(Me.btnReadAngIn1)
        Me.GroupBox3.Controls.Add(Me.lblEnableAng)
        Me.GroupBox3.Controls.Add(Me.lblInput8Type)
        Me.GroupBox3.Controls.Add(Me.lblInput7Type)
        Me.GroupBox3.Controls.Add(Me.lblInput6Type)
        Me.GroupBox3.Controls.Add(Me.lblInput5Type)
        Me.GroupBox3.Controls.Add(Me.lblInput4Type)
        Me.GroupBox3.Controls.Add(Me.lblInput3Type)
        Me.GroupBox3.Controls.Add(Me.lblInput2Type)
        Me.GroupBox3.Controls.Add(Me.lblInput1Type)
        Me.GroupBox3.Controls.Add(Me.lblInput8)
        Me.GroupBox3.Controls.Add(Me.lblInput7)
        Me.GroupBox3.Controls.Add(Me.lblInput6)
        Me.GroupBox3.Controls.Add(Me.lblInput5)
        Me.GroupBox3.Controls.Add(Me.lblInput4)
        Me.GroupBox3.Controls.Add(Me.lblInput3)
        Me.GroupBox3.Controls.Add(Me.lblInput2)
        Me.GroupBox3.Controls.Add(Me.lblInputs)
        Me.GroupBox3.Controls.Add(Me.cbInput4Status)
        Me.GroupBox3.Controls.Add(Me.cbInput3Status)
        Me.GroupBox3.Controls.Add(Me.cbInput2Status)
        Me.GroupBox3.Controls.Add(Me.cbInput1Status)
        Me.GroupBox3.Controls.Add(Me.btnVerifyInputs)
        Me.GroupBox3.Controls.Add(Me.lblInput1)
        Me.GroupBox3.Location = New System.Drawing.Point(52, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(393, 568)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        '
        'lblUR4
        '
        Me.lblUR4.AutoSize = True
        Me.lblUR4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUR4.ForeColor = System.Drawing.Color.Blue
        Me.lblUR4.Location = New System.Drawing.Point(19, 545)
        Me.lblUR4.Name = "lblUR4"
        Me.lblUR4.Size = New System.Drawing.Size(125, 16)
        Me.lblUR4.TabIndex = 106
        Me.lblUR4.Text = "User Register 4: "
        '
        'lblUR3
        '
        Me.lblUR3.AutoSize = True
        Me.lblUR3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUR3.ForeColor = System.Drawing.Color.Blue
        Me.lblUR3.Location = New System.Drawing.Point(19, 522)
        Me.lblUR3.Name = "lblUR3"
        Me.lblUR3.Size = New System.Drawing.Size(125, 16)
        Me.lblUR3.TabIndex = 105
        Me.lblUR3.Text = "User Register 3: "
        '
        'lblUR2
        '
        Me.lblUR2.AutoSize = True
        Me.lblUR2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUR2.ForeColor = System.Drawing.Color.Blue
        Me.lblUR2.Location = New System.Drawing.Point(19, 499)
        Me.lblUR2.Name = "lblUR2"
        Me.lblUR2.Size = New System.Drawing.Size(125, 16)
        Me.lblUR2.TabIndex = 104
        Me.lblUR2.Text = "User Register 2: "
        '
        'lblUR1
        '
        Me.lblUR1.AutoSize = True
        Me.lblUR1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUR1.ForeColor = System.Drawing.Color.Blue
        Me.lblUR1.Location = New System.Drawing.Point(19, 476)
        Me.lblUR1.Name = "lblUR1"
        Me.lblUR1.Size = New System.Drawing.Size(125, 16)
        Me.lblUR1.TabIndex = 103
        Me.lblUR1.Text = "User Register 1: "
        '
        'cbActiveState
        '
        Me.cbActiveState.AutoSize = True
        Me.cbActiveState.Checked = True
        Me.cbActiveState.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbActiveState.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cbActiveState.Location = New System.Drawing.Point(18, 127)
        Me.cbActiveState.Name = "cbActiveState"
        Me.cbActiveState.Size = New System.Drawing.Size(88, 19)
        Me.cbActiveState.TabIndex = 101
        Me.cbActiveState.Text = "Active Low"
        Me.cbActiveState.UseVisualStyleBackColor = True
        '
        'cbInput4Ang
        '
        Me.cbInput4Ang.AutoSize = True
        Me.cbInput4Ang.Location = New System.Drawing.Point(246, 255)
        Me.cbInput4Ang.Name = "cbInput4Ang"
        Me.cbInput4Ang.Size = New System.Drawing.Size(15, 14)
        Me.cbInput4Ang.TabIndex = 100
        Me.cbInput4Ang.TabStop = False
        Me.cbInput4Ang.UseVisualStyleBackColor = True
        '
        'cbInput3Ang
        '
        Me.cbInput3Ang.AutoSize = True
        Me.cbInput3Ang.Location = New System.Drawing.Point(246, 223)
        Me.cbInput3Ang.Name = "cbInput3Ang"
        Me.cbInput3Ang.Size = New System.Drawing.Size(15, 14)
        Me.cbInput3Ang.TabIndex = 99
        Me.cbInput3Ang.UseVisualStyleBackColor = True
        '
        'cbInput2Ang
        '
        Me.cbInput2Ang.AutoSize = True
        Me.cbInput2Ang.Location = New System.Drawing.Point(246, 191)
        Me.cbInput2Ang.Name = "cbInput2Ang"
        Me.cbInput2Ang.Size = New System.Drawing.Size(15, 14)
        Me.cbInput2Ang.TabIndex = 98
        Me.cbInput2Ang.TabStop = False
        Me.cbInput2Ang.UseVisualStyleBackColor = True
        '
        'cbInput1Ang
        '
        Me.cbInput1Ang.AutoSize = True
        Me.cbInput1Ang.Location = New System.Drawing.Point(246, 159)
        Me.cbInput1Ang.Name = "cbInput1Ang"
        Me.cbInput1Ang.Size = New System.Drawing.Size(15, 14)
        Me.cbInput1Ang.TabIndex = 97
        Me.cbInput1Ang.TabStop = False
        Me.cbInput1Ang.UseVisualStyleBackColor = True
        '
        'lblInputStatus
        '
        Me.lblInputStatus.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInputStatus.Location = New System.Drawing.Point(161, 121)
        Me.lblInputStatus.Name = "lblInputStatus"
        Me.lblInputStatus.Size = New System.Drawing.Size(57, 30)
        Me.lblInputStatus.TabIndex = 96
        Me.lblInputStatus.Text = "INPUT STATUS"
        Me.lblInputStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbInput8Status
        '
        Me.cbInput8Status.AutoSize = True
        Me.cbInput8Status.Enabled = False
        Me.cbInput8Status.Location = New System.Drawing.Point(182, 383)
        Me.cbInput8Status.Name = "cbInput8Status"
        Me.cbInput8Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput8Status.TabIndex = 95
        Me.cbInput8Status.TabStop = False
        Me.cbInput8Status.UseVisualStyleBackColor = True
        '
        'cbInput7Status
        '
        Me.cbInput7Status.AutoSize = True
        Me.cbInput7Status.Enabled = False
        Me.cbInput7Status.Location = New System.Drawing.Point(182, 351)
        Me.cbInput7Status.Name = "cbInput7Status"
        Me.cbInput7Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput7Status.TabIndex = 94
        Me.cbInput7Status.TabStop = False
        Me.cbInput7Status.UseVisualStyleBackColor = True
        '
        'cbInput6Status
        '
        Me.cbInput6Status.AutoSize = True
        Me.cbInput6Status.Enabled = False
        Me.cbInput6Status.Location = New System.Drawing.Point(182, 319)
        Me.cbInput6Status.Name = "cbInput6Status"
        Me.cbInput6Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput6Status.TabIndex = 93
        Me.cbInput6Status.TabStop = False
        Me.cbInput6Status.UseVisualStyleBackColor = True
        '
        'cbInput5Status
        '
        Me.cbInput5Status.AutoSize = True
        Me.cbInput5Status.Enabled = False
        Me.cbInput5Status.Location = New System.Drawing.Point(182, 287)
        Me.cbInput5Status.Name = "cbInput5Status"
        Me.cbInput5Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput5Status.TabIndex = 92
        Me.cbInput5Status.TabStop = False
        Me.cbInput5Status.UseVisualStyleBackColor = True
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblError.ForeColor = System.Drawing.Color.Blue
        Me.lblError.Location = New System.Drawing.Point(51, 453)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(89, 16)
        Me.lblError.TabIndex = 90
        Me.lblError.Text = "Error Code:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(780, 464)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 15)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "Label8"
        '
        'lblAngIn4
        '
        Me.lblAngIn4.AutoSize = True
        Me.lblAngIn4.Location = New System.Drawing.Point(342, 257)
        Me.lblAngIn4.Name = "lblAngIn4"
        Me.lblAngIn4.Size = New System.Drawing.Size(0, 15)
        Me.lblAngIn4.TabIndex = 76
        Me.lblAngIn4.Visible = False
        '
        'btnReadAngIn4
        '
        Me.btnReadAngIn4.AutoSize = True
        Me.btnReadAngIn4.Location = New System.Drawing.Point(284, 251)
        Me.btnReadAngIn4.Name = "btnReadAngIn4"
        Me.btnReadAngIn4.Size = New System.Drawing.Size(47, 25)
        Me.btnReadAngIn4.TabIndex = 75
        Me.btnReadAngIn4.Text = "Read"
        Me.btnReadAngIn4.UseVisualStyleBackColor = True
        Me.btnReadAngIn4.Visible = False
        '
        'lblAngIn3
        '
        Me.lblAngIn3.AutoSize = True
        Me.lblAngIn3.Location = New System.Drawing.Point(342, 225)
        Me.lblAngIn3.Name = "lblAngIn3"
        Me.lblAngIn3.Size = New System.Drawing.Size(0, 15)
        Me.lblAngIn3.TabIndex = 74
        Me.lblAngIn3.Visible = False
        '
        'btnReadAngIn3
        '
        Me.btnReadAngIn3.AutoSize = True
        Me.btnReadAngIn3.Location = New System.Drawing.Point(284, 219)
        Me.btnReadAngIn3.Name = "btnReadAngIn3"
        Me.btnReadAngIn3.Size = New System.Drawing.Size(47, 25)
        Me.btnReadAngIn3.TabIndex = 73
        Me.btnReadAngIn3.Text = "Read"
        Me.btnReadAngIn3.UseVisualStyleBackColor = True
        Me.btnReadAngIn3.Visible = False
        '
        'lblAngIn2
        '
        Me.lblAngIn2.AutoSize = True
        Me.lblAngIn2.Location = New System.Drawing.Point(342, 193)
        Me.lblAngIn2.Name = "lblAngIn2"
        Me.lblAngIn2.Size = New System.Drawing.Size(0, 15)
        Me.lblAngIn2.TabIndex = 72
        Me.lblAngIn2.Visible = False
        '
        'btnReadAngIn2
        '
        Me.btnReadAngIn2.AutoSize = True
        Me.btnReadAngIn2.Location = New System.Drawing.Point(284, 187)
        Me.btnReadAngIn2.Name = "btnReadAngIn2"
        Me.btnReadAngIn2.Size = New System.Drawing.Size(47, 25)
        Me.btnReadAngIn2.TabIndex = 71
        Me.btnReadAngIn2.Text = "Read"
        Me.btnReadAngIn2.UseVisualStyleBackColor = True
        Me.btnReadAngIn2.Visible = False
        '
        'lblAngIn1
        '
        Me.lblAngIn1.AutoSize = True
        Me.lblAngIn1.Location = New System.Drawing.Point(342, 161)
        Me.lblAngIn1.Name = "lblAngIn1"
        Me.lblAngIn1.Size = New System.Drawing.Size(0, 15)
        Me.lblAngIn1.TabIndex = 70
        Me.lblAngIn1.Visible = False
        '
        'btnReadAngIn1
        '
        Me.btnReadAngIn1.AutoSize = True
        Me.btnReadAngIn1.Location = New System.Drawing.Point(284, 155)
        Me.btnReadAngIn1.Name = "btnReadAngIn1"
        Me.btnReadAngIn1.Size = New System.Drawing.Size(47, 25)
        Me.btnReadAngIn1.TabIndex = 69
        Me.btnReadAngIn1.Text = "Read"
        Me.btnReadAngIn1.UseVisualStyleBackColor = True
        Me.btnReadAngIn1.Visible = False
        '
        'lblEnableAng
        '
        Me.lblEnableAng.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEnableAng.Location = New System.Drawing.Point(224, 124)
        Me.lblEnableAng.Name = "lblEnableAng"
        Me.lblEnableAng.Size = New System.Drawing.Size(55, 30)
        Me.lblEnableAng.TabIndex = 68
        Me.lblEnableAng.Text = "ENABLE ANALOG"
        Me.lblEnableAng.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInput8Type
        '
        Me.lblInput8Type.AutoSize = True
        Me.lblInput8Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput8Type.Location = New System.Drawing.Point(98, 383)
        Me.lblInput8Type.Name = "lblInput8Type"
        Me.lblInput8Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput8Type.TabIndex = 67
        Me.lblInput8Type.Text = "DIGITAL"
        '
        'lblInput7Type
        '
        Me.lblInput7Type.AutoSize = True
        Me.lblInput7Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput7Type.Location = New System.Drawing.Point(98, 351)
        Me.lblInput7Type.Name = "lblInput7Type"
        Me.lblInput7Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput7Type.TabIndex = 66
        Me.lblInput7Type.Text = "DIGITAL"
        '
        'lblInput6Type
        '
        Me.lblInput6Type.AutoSize = True
        Me.lblInput6Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput6Type.Location = New System.Drawing.Point(98, 319)
        Me.lblInput6Type.Name = "lblInput6Type"
        Me.lblInput6Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput6Type.TabIndex = 65
        Me.lblInput6Type.Text = "DIGITAL"
        '
        'lblInput5Type
        '
        Me.lblInput5Type.AutoSize = True
        Me.lblInput5Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput5Type.Location = New System.Drawing.Point(98, 287)
        Me.lblInput5Type.Name = "lblInput5Type"
        Me.lblInput5Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput5Type.TabIndex = 64
        Me.lblInput5Type.Text = "DIGITAL"
        '
        'lblInput4Type
        '
        Me.lblInput4Type.AutoSize = True
        Me.lblInput4Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput4Type.Location = New System.Drawing.Point(98, 255)
        Me.lblInput4Type.Name = "lblInput4Type"
        Me.lblInput4Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput4Type.TabIndex = 63
        Me.lblInput4Type.Text = "DIGITAL"
        '
        'lblInput3Type
        '
        Me.lblInput3Type.AutoSize = True
        Me.lblInput3Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput3Type.Location = New System.Drawing.Point(98, 223)
        Me.lblInput3Type.Name = "lblInput3Type"
        Me.lblInput3Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput3Type.TabIndex = 62
        Me.lblInput3Type.Text = "DIGITAL"
        '
        'lblInput2Type
        '
        Me.lblInput2Type.AutoSize = True
        Me.lblInput2Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput2Type.Location = New System.Drawing.Point(98, 191)
        Me.lblInput2Type.Name = "lblInput2Type"
        Me.lblInput2Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput2Type.TabIndex = 61
        Me.lblInput2Type.Text = "DIGITAL"
        '
        'lblInput1Type
        '
        Me.lblInput1Type.AutoSize = True
        Me.lblInput1Type.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblInput1Type.Location = New System.Drawing.Point(98, 159)
        Me.lblInput1Type.Name = "lblInput1Type"
        Me.lblInput1Type.Size = New System.Drawing.Size(50, 15)
        Me.lblInput1Type.TabIndex = 60
        Me.lblInput1Type.Text = "DIGITAL"
        '
        'lblInput8
        '
        Me.lblInput8.AutoSize = True
        Me.lblInput8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput8.Location = New System.Drawing.Point(18, 381)
        Me.lblInput8.Name = "lblInput8"
        Me.lblInput8.Size = New System.Drawing.Size(61, 19)
        Me.lblInput8.TabIndex = 59
        Me.lblInput8.Text = "Input 8"
        '
        'lblInput7
        '
        Me.lblInput7.AutoSize = True
        Me.lblInput7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput7.Location = New System.Drawing.Point(18, 349)
        Me.lblInput7.Name = "lblInput7"
        Me.lblInput7.Size = New System.Drawing.Size(61, 19)
        Me.lblInput7.TabIndex = 58
        Me.lblInput7.Text = "Input 7"
        '
        'lblInput6
        '
        Me.lblInput6.AutoSize = True
        Me.lblInput6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput6.Location = New System.Drawing.Point(18, 317)
        Me.lblInput6.Name = "lblInput6"
        Me.lblInput6.Size = New System.Drawing.Size(61, 19)
        Me.lblInput6.TabIndex = 57
        Me.lblInput6.Text = "Input 6"
        '
        'lblInput5
        '
        Me.lblInput5.AutoSize = True
        Me.lblInput5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput5.Location = New System.Drawing.Point(18, 285)
        Me.lblInput5.Name = "lblInput5"
        Me.lblInput5.Size = New System.Drawing.Size(61, 19)
        Me.lblInput5.TabIndex = 56
        Me.lblInput5.Text = "Input 5"
        '
        'lblInput4
        '
        Me.lblInput4.AutoSize = True
        Me.lblInput4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput4.Location = New System.Drawing.Point(18, 253)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(61, 19)
        Me.lblInput4.TabIndex = 55
        Me.lblInput4.Text = "Input 4"
        '
        'lblInput3
        '
        Me.lblInput3.AutoSize = True
        Me.lblInput3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput3.Location = New System.Drawing.Point(18, 221)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(61, 19)
        Me.lblInput3.TabIndex = 54
        Me.lblInput3.Text = "Input 3"
        '
        'lblInput2
        '
        Me.lblInput2.AutoSize = True
        Me.lblInput2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput2.Location = New System.Drawing.Point(18, 189)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.Size = New System.Drawing.Size(61, 19)
        Me.lblInput2.TabIndex = 53
        Me.lblInput2.Text = "Input 2"
        '
        'lblInputs
        '
        Me.lblInputs.AutoSize = True
        Me.lblInputs.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblInputs.Location = New System.Drawing.Point(131, 84)
        Me.lblInputs.Name = "lblInputs"
        Me.lblInputs.Size = New System.Drawing.Size(130, 37)
        Me.lblInputs.TabIndex = 52
        Me.lblInputs.Text = "INPUTS"
        '
        'cbInput4Status
        '
        Me.cbInput4Status.AutoSize = True
        Me.cbInput4Status.Enabled = False
        Me.cbInput4Status.Location = New System.Drawing.Point(182, 255)
        Me.cbInput4Status.Name = "cbInput4Status"
        Me.cbInput4Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput4Status.TabIndex = 41
        Me.cbInput4Status.TabStop = False
        Me.cbInput4Status.UseVisualStyleBackColor = True
        '
        'cbInput3Status
        '
        Me.cbInput3Status.AutoSize = True
        Me.cbInput3Status.Enabled = False
        Me.cbInput3Status.Location = New System.Drawing.Point(182, 223)
        Me.cbInput3Status.Name = "cbInput3Status"
        Me.cbInput3Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput3Status.TabIndex = 40
        Me.cbInput3Status.TabStop = False
        Me.cbInput3Status.UseVisualStyleBackColor = True
        '
        'cbInput2Status
        '
        Me.cbInput2Status.AutoSize = True
        Me.cbInput2Status.Enabled = False
        Me.cbInput2Status.Location = New System.Drawing.Point(182, 191)
        Me.cbInput2Status.Name = "cbInput2Status"
        Me.cbInput2Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput2Status.TabIndex = 39
        Me.cbInput2Status.TabStop = False
        Me.cbInput2Status.UseVisualStyleBackColor = True
        '
        'cbInput1Status
        '
        Me.cbInput1Status.AutoSize = True
        Me.cbInput1Status.Enabled = False
        Me.cbInput1Status.Location = New System.Drawing.Point(182, 159)
        Me.cbInput1Status.Name = "cbInput1Status"
        Me.cbInput1Status.Size = New System.Drawing.Size(15, 14)
        Me.cbInput1Status.TabIndex = 38
        Me.cbInput1Status.TabStop = False
        Me.cbInput1Status.UseVisualStyleBackColor = True
        '
        'btnVerifyInputs
        '
        Me.btnVerifyInputs.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.btnVerifyInputs.Location = New System.Drawing.Point(227, 351)
        Me.btnVerifyInputs.Name = "btnVerifyInputs"
        Me.btnVerifyInputs.Size = New System.Drawing.Size(127, 50)
        Me.btnVerifyInputs.TabIndex = 37
        Me.btnVerifyInputs.Text = "Verify Parameters"
        Me.btnVerifyInputs.UseVisualStyleBackColor = True
        '
        'lblInput1
        '
        Me.lblInput1.AutoSize = True
        Me.lblInput1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInput1.Location = New System.Drawing.Point(18, 157)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.Size = New System.Drawing.Size(61, 19)
        Me.lblInput1.TabIndex = 0
        Me.lblInput1.Text = "Input 1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 89)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(905, 649)
        Me.TabControl1.TabIndex = 8
        Me.TabControl1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(929, 757)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblConnected)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdConnect)
        Me.Controls.Add(Me.cmdStopProgram)
        Me.Controls.Add(Me.cmdCalculator)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SingIOwin - Programmable IO Software"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
