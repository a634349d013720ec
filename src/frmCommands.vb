<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below have no initializers, so they hold Nothing until set, and any code
    ''' that touches a control must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone, and the Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This base call disposes the form's own window and the controls in its Controls
            ' collection, so it has to run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
    ''' makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents rbURGreater As System.Windows.Forms.RadioButton
    Friend WithEvents tbLoadUR4 As System.Windows.Forms.TextBox
    Friend WithEvents rbLoadUR4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDecUR As System.Windows.Forms.RadioButton
    Friend WithEvents rbIncUR As System.Windows.Forms.RadioButton
    Friend WithEvents tbLoadUR3 As System.Windows.Forms.TextBox
    Friend WithEvents rbLoadUR3 As System.Windows.Forms.RadioButton
    Friend WithEvents tbLoadUR2 As System.Windows.Forms.TextBox
    Friend WithEvents rbLoadUR2 As System.Windows.Forms.RadioButton
    Friend WithEvents tbLoadUR1 As System.Windows.Forms.TextBox
    Friend WithEvents rbLoadUR1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblAngEqualValue As System.Windows.Forms.Label
    Friend WithEvents lblInputAngEqual As System.Windows.Forms.Label
    Friend WithEvents cbInputAngEqual As System.Windows.Forms.ComboBox
    Friend WithEvents lblAngLessValue As System.Windows.Forms.Label
    Friend WithEvents lblInputAngLess As System.Windows.Forms.Label
    Friend WithEvents cbInputAngLess As System.Windows.Forms.ComboBox
    Friend WithEvents lblAngGreaterValue As System.Windows.Forms.Label
    Friend WithEvents lblInputAngGreater As System.Windows.Forms.Label
    Friend WithEvents cbInputAngGreater As System.Windows.Forms.ComboBox
    Friend WithEvents tbAngEqualValue As System.Windows.Forms.TextBox
    Friend WithEvents rbAngEqual As System.Windows.Forms.RadioButton
    Friend WithEvents tbAngLessValue As System.Windows.Forms.TextBox
    Friend WithEvents rbAngLess As System.Windows.Forms.RadioButton
    Friend WithEvents tbAngGreaterValue As System.Windows.Forms.TextBox
    Friend WithEvents rbAngGreater As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The analog input comparisons pair a ComboBox choice with a TextBox value, so the value is
    ''' text and must be parsed before it can be compared.
    ''' </summary>
    Friend WithEvents rbNumAngIn As System.Windows.Forms.RadioButton
    Friend WithEvents cbNumAngIn As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically, so selecting
    ''' one of these options clears any other option in the same container.
    ''' </summary>
    Friend WithEvents optQuit As System.Windows.Forms.RadioButton
    Friend WithEvents optWait As System.Windows.Forms.RadioButton
    Friend WithEvents optAsciiSend As System.Windows.Forms.RadioButton
    Friend WithEvents optInnerLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optOuterLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optReturn As System.Windows.Forms.RadioButton
    Friend WithEvents optLabel As System.Windows.Forms.RadioButton
    Friend WithEvents optGoto As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This text box is a separate field from the radio buttons, so reading its text does not
    ''' depend on which option is checked.
    ''' </summary>
    Friend WithEvents txtComment3 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
End Class
