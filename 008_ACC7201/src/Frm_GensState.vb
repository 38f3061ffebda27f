' Declares the designer-generated half of a partial Windows Forms class, holding private fields
' for flow settings, a capacity and picture boxes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private FlexibleFlowUnit As String

    Private FlowUnit As UInt16
    Private Capacity As Integer

    ''' <summary>
    ''' Declared without bounds, so the array stays Nothing until it is sized or assigned.
    ''' </summary>
    Private pictureBoxs() As PictureBox
End Class
