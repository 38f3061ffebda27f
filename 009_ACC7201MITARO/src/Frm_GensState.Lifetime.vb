' Form part that holds string tables; Dispose frees the components container only on explicit
' disposal, and its Finally block runs the base cleanup even if that throws.
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so each Alarms array holds 21 strings, indexed 0 to
    ''' 20.
    ''' </summary>
    Public Alarms1Str(20) As String
    Public Alarms2Str(20) As String
    Public Alarms3Str(20) As String
    Public Alarms4Str(20) As String
    Public Alarms5Str(20) As String
    Dim ConfigSensorStr(8) As String
    Dim InputStr(9) As String
    Dim OutputStr(9) As String
    Dim WHStr(9) As String
    Dim AlarmLbl(4) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的

End Class
