''' <summary>
''' The ACC4100B plug-in: the ACC4100 family's tree, files and state machine (WorkMain polls the
''' chosen model), with ACC4100B's own engine page.
''' </summary>
Public Class ACC4100B
    Inherits ACC4100.ACC4100
    Public Sub New(ByVal _Name As String)
        MyBase.New(_Name)
    End Sub
    Protected Overrides Function EnginePage() As Form
        Return New Frm_Engine
    End Function
End Class
