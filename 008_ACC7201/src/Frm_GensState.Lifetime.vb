Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Each bound is an upper index, so every array holds one more entry than the number shown,
    ''' from zero through that number.
    ''' </summary>
    Public Alarms1Str(20), Alarms2Str(20), Alarms3Str(20), Alarms4Str(20), Alarms5Str(20) As String
    Private ConfigSensorStr(8), InputStr(9), OutputStr(9), WHStr(9), AlarmLbl(4) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
