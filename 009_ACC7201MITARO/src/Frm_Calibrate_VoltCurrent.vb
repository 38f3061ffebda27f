' Declares the fields and the lifecycle of a Windows Forms form: Friend WithEvents fields for its
' controls, four private fields of the Read… types, and the constructor and Dispose override.
' Construction builds the controls through InitializeComponent, and Dispose tears them down. The
' control fields are declared in runs of a GroupBox, a Button and three RadioButtons, followed by
' combo, button, label and numeric up-down fields.
Imports System.Math
Imports System.IO.Ports

Imports System.Xml.XPath

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class attach event handlers to these
    ''' controls. Friend scope lets other code in the assembly reach them too.
    ''' </summary>
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_spqyl As System.Windows.Forms.Button
    Friend WithEvents RadioButton01 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton03 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton02 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_sryw As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_s3 As System.Windows.Forms.Button
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Cbo_61 and Btn_61 go with the LblC_61/LblV_61 label pair, and Btn_62 goes with
    ''' LblC_62/LblV_62, judging by their shared suffixes.
    ''' </summary>
    Friend WithEvents Cbo_61 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_61 As System.Windows.Forms.Button
    Friend WithEvents LblC_61 As System.Windows.Forms.Label
    Friend WithEvents LblV_61 As System.Windows.Forms.Label
    Friend WithEvents LblC_62 As System.Windows.Forms.Label
    Friend WithEvents LblV_62 As System.Windows.Forms.Label
    Friend WithEvents Btn_62 As System.Windows.Forms.Button
    ''' <summary>
    ''' A NumericUpDown reports its Value as a Decimal, so arithmetic with Double values needs an
    ''' explicit conversion.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblC_22 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' These four fields start as Nothing and are not assigned here, so any code that reads them
    ''' must assign them first or it will throw NullReferenceException.
    ''' </summary>
    Private RValue As ReadValue
    Private RXishu As ReadXishu
    Private RSensorType As ReadSensorType
    Private RCurrentSensorType As ReadCurrentSensorType

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees that the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer and managed objects must
            ' not be touched. Components can also be Nothing if the designer registered nothing in
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and disposes its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
