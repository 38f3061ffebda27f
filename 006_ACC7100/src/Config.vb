''' <summary>
''' Holds one parameter register: its 16-bit address, its built-in default and two working values.
''' BigConfig compares the two working values to decide whether the register must be written.
''' </summary>
Public Class Config
    '配置名称
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    '配置地址
    Private _Address As UInt16
    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property
    '参数初始值
    Private _InitValue As UInt16
    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property
    '单个参数写入值
    Private _ModValue As UInt16
    ''' <summary>
    ''' BigConfig fills this from device reads and logs it as the old value when writing.
    ''' </summary>
    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property
    '单个参数从下位机读取的值
    Private _IndataValue As UInt16
    ''' <summary>
    ''' ReadConfig and BigConfig.InitValue set this, and WriteConfig sends it whenever it differs
    ''' from ModValue.
    ''' </summary>
    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property
End Class
