Partial Class frmCommands
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblStatusBar As System.Windows.Forms.Label
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtWait As System.Windows.Forms.TextBox
    Friend WithEvents txtAsciiSend As System.Windows.Forms.TextBox
    Friend WithEvents txtComment2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInnerLoopLineNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtInnerLoopTimesToLoop As System.Windows.Forms.TextBox
    Friend WithEvents txtOuterLoopLineNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtOuterLoopTimesToLoop As System.Windows.Forms.TextBox
    Friend WithEvents txtLabel As System.Windows.Forms.TextBox
    Friend WithEvents txtGoto As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtComment1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput8 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput7 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputValue As System.Windows.Forms.TextBox
    Friend WithEvents txtInputNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents optOutputBit As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

End Class
