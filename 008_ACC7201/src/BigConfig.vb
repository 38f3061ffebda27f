Imports NorleNix
Imports NorleNix.Common

Public Class BigConfig
	Private _Addr As UInteger
	''' <summary>
	''' 大类的基地址
	''' </summary>
	Public Property Addr() As UInteger
		Get
			Return _Addr
		End Get
		Set(ByVal value As UInteger)
			_Addr = value
		End Set
	End Property

	Private _Name As String
	''' <summary>
	''' 大类参数的显示名称
	''' </summary>
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property


	Private _ReadValue As Boolean
	''' <summary>
	''' 是否需要正向读取值,对于只写属性没有读的操作,在第一次设置的时候,我们需要读取,再设置
	''' </summary>
	Public Property IfRWValue() As Boolean
		Get
			Return _ReadValue
		End Get
		Set(ByVal value As Boolean)
			_ReadValue = value
		End Set
	End Property

	Private _ConfigList As List(Of Config)
	''' <summary>
	''' 每个大类中的连续的各个小类 每大类连续的个数
	''' </summary>
	Public Property ConfigList() As List(Of Config)
		Get
			Return _ConfigList
		End Get
		Set(ByVal value As List(Of Config))
			_ConfigList = value
		End Set
	End Property


	''' <summary>
	''' 入口配置变量和地址的初始化
	''' </summary>
	Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
		_ConfigList = New List(Of Config)
		Me.Addr = BigConfigAddr '把第一个的地址初始化为大类的地址
		Me.Name = _Name
		' InitValue must hold at least ConfigNum entries. ConfigNum 0 leaves the list empty.
		For i As Integer = 0 To ConfigNum - 1
			Dim tmpConfig As New Config
			tmpConfig.InitValue = InitValue(i) '初始化值
			tmpConfig.IndataValue = InitValue(i) '初始化值
			tmpConfig.ModValue = InitValue(i) '初始化值
			' Registers are consecutive from the block address, so base 100 gives 100, 101, 102.
			' CUShort throws if an address passes 65535.
			tmpConfig.Address = CUShort(Me.Addr + i)
			Me.ConfigList.Add(tmpConfig)
		Next
	End Sub


	''' <summary>
	''' 读取当前大类的值,并赋值给 Modvaue,与Indatavalue
	''' </summary>
	Public Function ReadConfig() As Boolean
		If Me.ConfigList Is Nothing Then Return False
		If ReadWriteData(ModAddr, ModbusFun_ACC7200.ReadRegisters, Me.Addr, Me.ConfigList.Count, 0, -1, 100) Then
			For i As Integer = 0 To Me.ConfigList.Count - 1
				Me.ConfigList(i).IndataValue = InData(i)
				' Both values come from the device, so nothing counts as changed until IndataValue
				' is edited.
				Me.ConfigList(i).ModValue = InData(i)
				debugPrint(CStr(Me.ConfigList(i).Address) & vbTab & CStr(Me.ConfigList(i).InitValue) & vbTab & CStr(Me.ConfigList(i).IndataValue) & IIf(Me.ConfigList(i).InitValue.Equals(Me.ConfigList(i).IndataValue), "", vbTab & "我们不一样"), False)
			Next
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' 第二次回访 只读取 modevalue 的值 
	''' </summary>
	Public Function ReadModValue() As Boolean
		Dim tempstr As String = ""
		If Me.ConfigList Is Nothing Then Return False
		If ReadWriteData(ModAddr, ModbusFun_ACC7200.ReadRegisters, Me.Addr, Me.ConfigList.Count, 0, -1, 100) Then
			For i As Integer = 0 To Me.ConfigList.Count - 1
				' Only ModValue is refreshed, so pending edits in IndataValue are kept and still
				' compared with the device.
				Me.ConfigList(i).ModValue = InData(i)

				tempstr = IIf(Me.ConfigList(i).ModValue.Equals(Me.ConfigList(i).IndataValue), "", vbTab & "我们不一样")
				debugPrint(CStr(Me.ConfigList(i).Address) + vbTab + CStr(Me.ConfigList(i).IndataValue) + vbTab + CStr(Me.ConfigList(i).ModValue) + tempstr, False)
			Next
			Return True
		Else
			Return False
		End If
	End Function


	''' <summary>
	''' 当前大类中不同的值就全部写入
	''' </summary>
	Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
		' Progress share per register. For example, AvgBar 20 over 40 registers gives 0.5, so at i
		' = 10 the bar shows BarValue + 5.
		Dim BarPercent As Double = AvgBar / Me.ConfigList.Count
		For i As Short = 0 To CShort(Me.ConfigList.Count - 1)
			' IndataValue holds the value to send and ModValue the value last read from the
			' device. Only registers where the two differ are written.
			If Me.ConfigList(i).IndataValue <> Me.ConfigList(i).ModValue Then
				If Me Is BigConfig_Module And i = 3 And Not IFWriteContrPassword Then
					' Jumping to nextstep skips the write and also the cancel check and progress
					' update for this register.
					GoTo nextstep
				End If
				If Me Is BigConfig_Maintain And i = 276 And Not IFWriteContrWHPassword Then
					GoTo nextstep
				End If
				If Me Is BigConfig_Module And i = 1 Then
					GoTo nextstep
				End If

				debugPrint("写入参数地址" + CStr(Me.ConfigList(i).Address) + vbTab + "新值是" + CStr(Me.ConfigList(i).IndataValue) + vbTab + "旧值是" + CStr(Me.ConfigList(i).ModValue), False)
				If Not CancelFlag Then
					If Not ReadWriteData(ModAddr, ModbusFun_ACC7200.WirteOneRegister, Me.ConfigList(i).Address, Me.ConfigList(i).IndataValue, 0, -1, 100) Then
						If MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Exclamation + MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
							' On Retry, decrementing i makes Next return to the same register, so
							' the failed write is tried again. Cancel abandons the rest of the
							' block and returns False.
							i -= 1
						Else
							Return False
						End If
					End If
				Else
					If CancelFlag Then
						CancelFlag = False
						Return False
					End If
				End If

			End If
			If NorleNix.Common.CancelFlag Then
				' Cleared before returning so that a later write run does not stop at once.
				NorleNix.Common.CancelFlag = False
				Return False
			End If
			ProgressBar.Value = BarValue + CInt(i * BarPercent)
nextstep:
		Next
		Return True
	End Function

	''' <summary>
	''' 初始化当前大类中所有的到初始化的值
	''' </summary>
	Public Sub InitValue()
		For Each c As Config In ConfigList
			' ModValue stays as read, so restored defaults that differ from it will be written.
			c.IndataValue = c.InitValue
		Next
	End Sub

End Class


''' <summary>
''' 对于大类中的所有小类的具体定义
''' </summary>
Public Class Config

	Private _Name As String
	''' <summary>
	''' 参数的显示名称
	''' </summary>
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property

	Private _Address As UShort
	''' <summary>
	''' 当个参数的地址
	''' </summary>
	Public Property Address() As UShort
		Get
			Return _Address
		End Get
		Set(ByVal value As UShort)
			_Address = value
		End Set
	End Property

	Private _InitValue As UShort
	''' <summary>
	''' 默认值
	''' </summary>
	Public Property InitValue() As UShort
		Get
			Return _InitValue
		End Get
		Set(ByVal value As UShort)
			_InitValue = value
		End Set
	End Property

	Private _ModValue As UShort
	''' <summary>
	''' 修改后的值
	''' </summary>
	Public Property ModValue() As UShort
		Get
			Return _ModValue
		End Get
		Set(ByVal value As UShort)
			_ModValue = value
		End Set
	End Property


	Private _IndataValue As UShort
	''' <summary>
	''' IN 的值
	''' </summary>
	Public Property IndataValue() As UShort
		Get
			Return _IndataValue
		End Get
		Set(ByVal value As UShort)
			_IndataValue = value
		End Set
	End Property

End Class
