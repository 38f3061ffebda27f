' Declares fields for a Windows Forms form, with Option Strict Off allowing implicit narrowing
' conversions and late binding.
Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    'Windows Form Designer 需要
    Private components As System.ComponentModel.IContainer

    '报警消息

    '远程传感器配置


    '报警字符
    Private FlexibleFlowUnit As String
    ''' <summary>
    ''' Unsigned 16-bit, so values range 0 to 65535.
    ''' </summary>
    Private FlowUnit As UInt16

    Private Capacity As Integer

    ''' <summary>
    ''' Stays Nothing until an array is assigned.
    ''' </summary>
    Private pictureBoxs As PictureBox()
End Class
