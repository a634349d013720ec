' Declares the main form's designer-managed fields (checkboxes for inputs 1 to 8, an
' output-register text box and check box, a set-outputs button, an error label and four UR
' labels), a row counter, and the constructor and disposal logic; the controls exist only after
' the constructor has run InitializeComponent.
Imports System.IO.Ports
Imports System.Math
Imports System.Globalization.NumberStyles
Imports System.Convert
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with a Handles clause.
    ''' </summary>
    Friend WithEvents cbIndivOut As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbOutReg As System.Windows.Forms.CheckBox
    Friend WithEvents tbOuputReg As System.Windows.Forms.TextBox
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbInput8Status As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput7Status As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput6Status As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput5Status As System.Windows.Forms.CheckBox
    Friend WithEvents lblInputStatus As System.Windows.Forms.Label
    Friend WithEvents cbInput4Ang As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput3Ang As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput2Ang As System.Windows.Forms.CheckBox
    Friend WithEvents cbInput1Ang As System.Windows.Forms.CheckBox
    Friend WithEvents btnSetOutputs As System.Windows.Forms.Button
    Friend WithEvents cbActiveState As System.Windows.Forms.CheckBox
    Friend WithEvents lblUR1 As System.Windows.Forms.Label
    Friend WithEvents lblUR4 As System.Windows.Forms.Label
    Friend WithEvents lblUR3 As System.Windows.Forms.Label
    Friend WithEvents lblUR2 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private and starts at 0.
    ''' </summary>
    Dim PrintNextRow As Integer

    ''' <summary>
    ''' Any added setup must follow InitializeComponent, since the control fields are still Nothing
    ''' before it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class clean up even if disposing the components throws.
        Try
            ' When disposing is False, managed components are skipped, and components can be
            ' Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
