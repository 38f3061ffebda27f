' Declares part of a Windows Forms window: button fields wired for events, arrays of combo boxes,
' text boxes, track bars and labels, and two load-state flags. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form
' cleans up.
Imports System.Windows.Forms
Imports BasicModule
Imports GALDANIA.IO.RS232
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Input
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' Each array field starts as Nothing, so indexing it before an array is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim combsInput() As ComboBox
    Dim combsAV() As ComboBox
    Dim combsAction() As ComboBox
    Dim combsRanage() As ComboBox

    Dim txts() As TextBox
    Dim tracks() As TrackBar
    Dim labs() As Label

    ''' <summary>
    ''' Both flags default to False until code sets them.
    ''' </summary>
    Dim frmLoad As Boolean
    Dim AfterfrmLoad As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call and only if it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
