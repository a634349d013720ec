<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculator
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
        Me.txtStepsPerRev = New System.Windows.Forms.TextBox
        Me.cmdRPStoPPS = New System.Windows.Forms.Button
        Me.cmdPPStoRPS = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdCanceEntry = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdSubtract = New System.Windows.Forms.Button
        Me.cmd1 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmdMultiply = New System.Windows.Forms.Button
        Me.cmdDivide = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmdDecimal = New System.Windows.Forms.Button
        Me.cmdEqual = New System.Windows.Forms.Button
        Me.lblSteps = New System.Windows.Forms.Label
        Me.txtReadout = New System.Windows.Forms.Label
        Me.cmdBackSpace = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtStepsPerRev
        '
        Me.txtStepsPerRev.AcceptsReturn = True
        Me.txtStepsPerRev.BackColor = System.Drawing.SystemColors.Window
        Me.txtStepsPerRev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStepsPerRev.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStepsPerRev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStepsPerRev.Location = New System.Drawing.Point(332, 57)
        Me.txtStepsPerRev.MaxLength = 5
        Me.txtStepsPerRev.Name = "txtStepsPerRev"
        Me.txtStepsPerRev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStepsPerRev.Size = New System.Drawing.Size(57, 20)
        Me.txtStepsPerRev.TabIndex = 49
        Me.txtStepsPerRev.Text = "400"
        '
        'cmdRPStoPPS
        '
        Me.cmdRPStoPPS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRPStoPPS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRPStoPPS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRPStoPPS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRPStoPPS.Location = New System.Drawing.Point(252, 131)
        Me.cmdRPStoPPS.Name = "cmdRPStoPPS"
        Me.cmdRPStoPPS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRPStoPPS.Size = New System.Drawing.Size(81, 32)
        Me.cmdRPStoPPS.TabIndex = 45
        Me.cmdRPStoPPS.Text = "RPS->PPS"
        Me.cmdRPStoPPS.UseVisualStyleBackColor = False
        '
        'cmdPPStoRPS
        '
        Me.cmdPPStoRPS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPPStoRPS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPPStoRPS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPPStoRPS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPPStoRPS.Location = New System.Drawing.Point(252, 91)
        Me.cmdPPStoRPS.Name = "cmdPPStoRPS"
        Me.cmdPPStoRPS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPPStoRPS.Size = New System.Drawing.Size(81, 32)
        Me.cmdPPStoRPS.TabIndex = 44
        Me.cmdPPStoRPS.Text = "PPS->RPS"
        Me.cmdPPStoRPS.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(252, 171)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(81, 33)
        Me.cmdClose.TabIndex = 46
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.SystemColors.Control
        Me.cmd7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd7.Location = New System.Drawing.Point(12, 51)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd7.Size = New System.Drawing.Size(32, 32)
        Me.cmd7.TabIndex = 33
        Me.cmd7.Text = "7"
        Me.cmd7.UseVisualStyleBackColor = False
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.SystemColors.Control
        Me.cmd8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd8.Location = New System.Drawing.Point(52, 51)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd8.Size = New System.Drawing.Size(32, 32)
        Me.cmd8.TabIndex = 34
        Me.cmd8.Text = "8"
        Me.cmd8.UseVisualStyleBackColor = False
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.SystemColors.Control
        Me.cmd9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd9.Location = New System.Drawing.Point(92, 51)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd9.Size = New System.Drawing.Size(32, 32)
        Me.cmd9.TabIndex = 35
        Me.cmd9.Text = "9"
        Me.cmd9.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(140, 131)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdCancel.TabIndex = 36
        Me.cmdCancel.Text = "C"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdCanceEntry
        '
        Me.cmdCanceEntry.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCanceEntry.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCanceEntry.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCanceEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCanceEntry.Location = New System.Drawing.Point(140, 91)
        Me.cmdCanceEntry.Name = "cmdCanceEntry"
        Me.cmdCanceEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCanceEntry.Size = New System.Drawing.Size(32, 32)
        Me.cmdCanceEntry.TabIndex = 37
        Me.cmdCanceEntry.Text = "CE"
        Me.cmdCanceEntry.UseVisualStyleBackColor = False
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd4.Location = New System.Drawing.Point(12, 91)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd4.Size = New System.Drawing.Size(32, 32)
        Me.cmd4.TabIndex = 30
        Me.cmd4.Text = "4"
        Me.cmd4.UseVisualStyleBackColor = False
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.SystemColors.Control
        Me.cmd5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd5.Location = New System.Drawing.Point(52, 91)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd5.Size = New System.Drawing.Size(32, 32)
        Me.cmd5.TabIndex = 31
        Me.cmd5.Text = "5"
        Me.cmd5.UseVisualStyleBackColor = False
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.SystemColors.Control
        Me.cmd6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd6.Location = New System.Drawing.Point(92, 91)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd6.Size = New System.Drawing.Size(32, 32)
        Me.cmd6.TabIndex = 32
        Me.cmd6.Text = "6"
        Me.cmd6.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(180, 171)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(32, 32)
        Me.cmdAdd.TabIndex = 38
        Me.cmdAdd.Text = "+"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdSubtract
        '
        Me.cmdSubtract.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSubtract.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSubtract.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubtract.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSubtract.Location = New System.Drawing.Point(180, 131)
        Me.cmdSubtract.Name = "cmdSubtract"
        Me.cmdSubtract.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSubtract.Size = New System.Drawing.Size(32, 32)
        Me.cmdSubtract.TabIndex = 39
        Me.cmdSubtract.Text = "-"
        Me.cmdSubtract.UseVisualStyleBackColor = False
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd1.Location = New System.Drawing.Point(12, 131)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd1.Size = New System.Drawing.Size(32, 32)
        Me.cmd1.TabIndex = 27
        Me.cmd1.Text = "1"
        Me.cmd1.UseVisualStyleBackColor = False
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd2.Location = New System.Drawing.Point(52, 131)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd2.Size = New System.Drawing.Size(32, 32)
        Me.cmd2.TabIndex = 28
        Me.cmd2.Text = "2"
        Me.cmd2.UseVisualStyleBackColor = False
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3.Location = New System.Drawing.Point(92, 131)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3.Size = New System.Drawing.Size(32, 32)
        Me.cmd3.TabIndex = 29
        Me.cmd3.Text = "3"
        Me.cmd3.UseVisualStyleBackColor = False
        '
        'cmdMultiply
        '
        Me.cmdMultiply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMultiply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMultiply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMultiply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMultiply.Location = New System.Drawing.Point(180, 91)
        Me.cmdMultiply.Name = "cmdMultiply"
        Me.cmdMultiply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMultiply.Size = New System.Drawing.Size(32, 32)
        Me.cmdMultiply.TabIndex = 40
        Me.cmdMultiply.Text = "X"
        Me.cmdMultiply.UseVisualStyleBackColor = False
        '
        'cmdDivide
        '
        Me.cmdDivide.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDivide.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDivide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDivide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDivide.Location = New System.Drawing.Point(180, 51)
        Me.cmdDivide.Name = "cmdDivide"
        Me.cmdDivide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDivide.Size = New System.Drawing.Size(32, 32)
        Me.cmdDivide.TabIndex = 41
        Me.cmdDivide.Text = "/"
        Me.cmdDivide.UseVisualStyleBackColor = False
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.SystemColors.Control
        Me.cmd0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd0.Location = New System.Drawing.Point(12, 171)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd0.Size = New System.Drawing.Size(72, 32)
        Me.cmd0.TabIndex = 26
        Me.cmd0.Text = "0"
        Me.cmd0.UseVisualStyleBackColor = False
        '
        'cmdDecimal
        '
        Me.cmdDecimal.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDecimal.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDecimal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDecimal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDecimal.Location = New System.Drawing.Point(92, 171)
        Me.cmdDecimal.Name = "cmdDecimal"
        Me.cmdDecimal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDecimal.Size = New System.Drawing.Size(32, 32)
        Me.cmdDecimal.TabIndex = 25
        Me.cmdDecimal.Text = "."
        Me.cmdDecimal.UseVisualStyleBackColor = False
        '
        'cmdEqual
        '
        Me.cmdEqual.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEqual.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEqual.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEqual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEqual.Location = New System.Drawing.Point(140, 171)
        Me.cmdEqual.Name = "cmdEqual"
        Me.cmdEqual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEqual.Size = New System.Drawing.Size(32, 32)
        Me.cmdEqual.TabIndex = 42
        Me.cmdEqual.Text = "="
        Me.cmdEqual.UseVisualStyleBackColor = False
        '
        'lblSteps
        '
        Me.lblSteps.BackColor = System.Drawing.SystemColors.Control
        Me.lblSteps.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSteps.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSteps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSteps.Location = New System.Drawing.Point(228, 59)
        Me.lblSteps.Name = "lblSteps"
        Me.lblSteps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSteps.Size = New System.Drawing.Size(97, 17)
        Me.lblSteps.TabIndex = 48
        Me.lblSteps.Text = "Steps Per Rev"
        '
        'txtReadout
        '
        Me.txtReadout.BackColor = System.Drawing.Color.White
        Me.txtReadout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReadout.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtReadout.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReadout.ForeColor = System.Drawing.Color.Black
        Me.txtReadout.Location = New System.Drawing.Point(12, 9)
        Me.txtReadout.Name = "txtReadout"
        Me.txtReadout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReadout.Size = New System.Drawing.Size(289, 25)
        Me.txtReadout.TabIndex = 47
        Me.txtReadout.Text = "0."
        Me.txtReadout.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdBackSpace
        '
        Me.cmdBackSpace.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBackSpace.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBackSpace.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackSpace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBackSpace.Location = New System.Drawing.Point(140, 51)
        Me.cmdBackSpace.Name = "cmdBackSpace"
        Me.cmdBackSpace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBackSpace.Size = New System.Drawing.Size(32, 32)
        Me.cmdBackSpace.TabIndex = 50
        Me.cmdBackSpace.Text = "-->"
        Me.cmdBackSpace.UseVisualStyleBackColor = False
        '
        'frmCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(404, 222)
        Me.Controls.Add(Me.cmdBackSpace)
        Me.Controls.Add(Me.txtStepsPerRev)
        Me.Controls.Add(Me.cmdRPStoPPS)
        Me.Controls.Add(Me.cmdPPStoRPS)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdCanceEntry)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdSubtract)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmdMultiply)
        Me.Controls.Add(Me.cmdDivide)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmdDecimal)
        Me.Controls.Add(Me.cmdEqual)
        Me.Controls.Add(Me.lblSteps)
        Me.Controls.Add(Me.txtReadout)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalculator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtStepsPerRev As System.Windows.Forms.TextBox
    Public WithEvents cmdRPStoPPS As System.Windows.Forms.Button
    Public WithEvents cmdPPStoRPS As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmd7 As System.Windows.Forms.Button
    Public WithEvents cmd8 As System.Windows.Forms.Button
    Public WithEvents cmd9 As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdCanceEntry As System.Windows.Forms.Button
    Public WithEvents cmd4 As System.Windows.Forms.Button
    Public WithEvents cmd5 As System.Windows.Forms.Button
    Public WithEvents cmd6 As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents cmdSubtract As System.Windows.Forms.Button
    Public WithEvents cmd1 As System.Windows.Forms.Button
    Public WithEvents cmd2 As System.Windows.Forms.Button
    Public WithEvents cmd3 As System.Windows.Forms.Button
    Public WithEvents cmdMultiply As System.Windows.Forms.Button
    Public WithEvents cmdDivide As System.Windows.Forms.Button
    Public WithEvents cmd0 As System.Windows.Forms.Button
    Public WithEvents cmdDecimal As System.Windows.Forms.Button
    Public WithEvents cmdEqual As System.Windows.Forms.Button
    Public WithEvents lblSteps As System.Windows.Forms.Label
    Public WithEvents txtReadout As System.Windows.Forms.Label
    Public WithEvents cmdBackSpace As System.Windows.Forms.Button
End Class
