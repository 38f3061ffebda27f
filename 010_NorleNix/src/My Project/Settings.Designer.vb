Option Strict On
Option Explicit On

Namespace My
    ''' <summary>
    ''' User settings: the label printer layout read by Mod_QRcode.ReadPrintConfig and edited by
    ''' Frm_Printer, and the USB HID vendor and product ids of the controller.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property 打印机名称() As String
            Get
                Return CType(Me("打印机名称"), String)
            End Get
            Set(ByVal value As String)
                Me("打印机名称") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property 纸张长度() As Integer
            Get
                Return CType(Me("纸张长度"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("纸张长度") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("40")> _
        Public Property 纸张宽度() As Integer
            Get
                Return CType(Me("纸张宽度"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("纸张宽度") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property 二维码上边距() As Integer
            Get
                Return CType(Me("二维码上边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("二维码上边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property 二维码左边距() As Integer
            Get
                Return CType(Me("二维码左边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("二维码左边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property 字串上边距() As Integer
            Get
                Return CType(Me("字串上边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串上边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property 字串左边距() As Integer
            Get
                Return CType(Me("字串左边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串左边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property 字串行间距() As Integer
            Get
                Return CType(Me("字串行间距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串行间距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property 打印张数() As Integer
            Get
                Return CType(Me("打印张数"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("打印张数") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property 二维码大小() As String
            Get
                Return CType(Me("二维码大小"), String)
            End Get
            Set(ByVal value As String)
                Me("二维码大小") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property 纠错率() As String
            Get
                Return CType(Me("纠错率"), String)
            End Get
            Set(ByVal value As String)
                Me("纠错率") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Arial")> _
        Public Property fontName() As String
            Get
                Return CType(Me("fontName"), String)
            End Get
            Set(ByVal value As String)
                Me("fontName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("9")> _
        Public Property fontSize() As Single
            Get
                Return CType(Me("fontSize"), Single)
            End Get
            Set(ByVal value As Single)
                Me("fontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property fontBolid() As Boolean
            Get
                Return CType(Me("fontBolid"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("fontBolid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1155")> _
        Public Property UsbVid() As Integer
            Get
                Return CType(Me("UsbVid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UsbVid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("22352")> _
        Public Property UsbPid() As Integer
            Get
                Return CType(Me("UsbPid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UsbPid") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.NorleNix.My.MySettings
            Get
                Return Global.NorleNix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
