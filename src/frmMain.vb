' Partial Windows Forms class that declares the form's controls as WithEvents fields, along with
' the plain state fields the rest of the class shares. The constructor builds the controls through
' InitializeComponent. Dispose releases them through the components container. Because the fields
' are WithEvents, Handles clauses on this class can attach handlers to these controls, and a
' handler is detached automatically when its field is reassigned.
Imports System.Threading
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtPulse As System.Windows.Forms.TextBox
    Friend WithEvents boxRX As System.Windows.Forms.GroupBox
    Friend WithEvents rtbDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itemClearBuffers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboStopbit As System.Windows.Forms.ComboBox
    Friend WithEvents cboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents cboPort As System.Windows.Forms.ComboBox
    Friend WithEvents txtIndex As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tltSliderValue As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDelayTX As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtDelayRX As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnOn As System.Windows.Forms.Button
    Friend WithEvents btnOff As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAllCentered As System.Windows.Forms.Button
    Friend WithEvents btnAllEnabled As System.Windows.Forms.Button
    Friend WithEvents btnAllDisabled As System.Windows.Forms.Button
    Friend WithEvents itemLoadSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemSaveSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

    'Initialize variables
    Private comm As Array 'Serial port names
    ''' <summary>
    ''' These five String fields have no initializer, so each one holds Nothing until some code
    ''' assigns it.
    ''' </summary>
    Dim Even As String
    Dim Odd As String
    Dim None As String
    Dim Mark As String
    Dim Space As String

    Dim Setting As String 'Current settings status
    ''' <summary>
    ''' Index and Pulse start at 0 because they are Integer fields without initializers.
    ''' </summary>
    Dim Index As Integer 'Servo index
    Dim Pulse As Integer 'Pulse width
    Dim Servo_pos As Integer
    ''' <summary>
    ''' This is the only state field with an initializer. It is assigned when the instance is
    ''' constructed, before the body of New runs.
    ''' </summary>
    Dim Center_Pulse As Integer = 15 'Pulse width of the central position
    Dim ExtThread As Thread 'Runs Servos_Loop_On while the loop is on

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because every WithEvents
    ''' field is Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' must not be touched. The Nothing check guards against a container that was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
