''' <summary>
''' One numeric configuration field: caption, track bar (raw units), numeric box (display units,
''' CNumPoint decimals), unit, range text and the value text. CValue holds the raw register value,
''' display x CNTScale, and every set of it raises CValueChange after the default CView text is
''' rebuilt, so pages can write their own text into CView.
''' </summary>
Public Class EditConfig_
    ''' <summary>The designers' spellings of the two field styles: values (A) and second delays (B).</summary>
    Public Enum CVType
        CView = 0 : CViewNum = 0 : Full = 0 : Normal = 0 : CN = 0 : Num = 0 : Display = 0 : CVNumericUpDown = 0
        E_NumInput = 0 : Cvpress = 0 : Normal_CV = 0 : CView_Analog = 0 : Float = 0 : Number = 0 : CGadget = 0
        TString = 0 : Flag = 0 : TextAndNT = 0 : CV0 = 0 : VNumberType = 0 : TextBox = 0 : ComBox = 0 : CTrack = 0
        CNumberStep = 0 : Direct = 0 : CVType_Num = 0 : MDControl = 0 : V_BOTH = 0 : CView_Valve = 0 : Elec = 0 : CText = 0
        WithBar = 1 : AndCol = 1 : CV = 1 : EditBox = 1 : CViewTime = 1 : CVtime = 1 : Counter_CV = 1 : CView_Digit = 1
        NoFloat = 1 : Time = 1 : TNumUnit = 1 : CStandard = 1 : CVbutton = 1 : CV1 = 1 : VTimeType = 1 : NumericUpDown = 1
        Tview = 1 : Bool = 1 : CNumeric = 1 : CVType_NumOnly = 1 : CView_Tstop = 1 : Numerical = 1 : CNum = 1
    End Enum

    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private _CValue As Long
    Private _CNTScale As Long = 1
    Private _CNumPoint As Double
    Private _CNumMin As Double
    Private _CNumMax As Double = 100
    Private _CNumIncrement As Double = 1
    Private _CTrackMin As Double
    Private _CTrackMax As Double = 100
    Private _CNumRightMove As Long
    Private _CRangeRightMove As Long
    Private Syncing As Boolean

    Public Sub New()
        InitializeComponent()
        ApplyLimits()
    End Sub

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property
    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property
    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
            Arrange()
        End Set
    End Property
    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
            Arrange()
        End Set
    End Property
    Public Property CViewStyle As CVType

    Public Property CNTScale() As Long
        Get
            Return _CNTScale
        End Get
        Set(ByVal value As Long)
            _CNTScale = IIf(value = 0, 1, value)
            ApplyLimits()
        End Set
    End Property
    Public Property CNumPoint() As Double
        Get
            Return _CNumPoint
        End Get
        Set(ByVal value As Double)
            _CNumPoint = value
            ApplyLimits()
        End Set
    End Property
    Public Property CNumMin() As Double
        Get
            Return _CNumMin
        End Get
        Set(ByVal value As Double)
            _CNumMin = value
            ApplyLimits()
        End Set
    End Property
    Public Property CNumMax() As Double
        Get
            Return _CNumMax
        End Get
        Set(ByVal value As Double)
            _CNumMax = value
            ApplyLimits()
        End Set
    End Property
    Public Property CNumIncrement() As Double
        Get
            Return _CNumIncrement
        End Get
        Set(ByVal value As Double)
            _CNumIncrement = value
            ApplyLimits()
        End Set
    End Property
    Public Property CTrackMin() As Double
        Get
            Return _CTrackMin
        End Get
        Set(ByVal value As Double)
            _CTrackMin = value
            ApplyLimits()
        End Set
    End Property
    Public Property CTrackMax() As Double
        Get
            Return _CTrackMax
        End Get
        Set(ByVal value As Double)
            _CTrackMax = value
            ApplyLimits()
        End Set
    End Property
    Public Property CNumRightMove() As Long
        Get
            Return _CNumRightMove
        End Get
        Set(ByVal value As Long)
            _CNumRightMove = value
            Arrange()
        End Set
    End Property
    Public Property CRangeRightMove() As Long
        Get
            Return _CRangeRightMove
        End Get
        Set(ByVal value As Long)
            _CRangeRightMove = value
            Arrange()
        End Set
    End Property

    ''' <summary>The raw value; a value outside CNumMin..CNumMax (display units) is held at the bound.</summary>
    Public Property CValue() As Long
        Get
            Return _CValue
        End Get
        Set(ByVal value As Long)
            _CValue = Math.Min(Math.Max(value, CLng(Math.Round(_CNumMin * _CNTScale))), CLng(Math.Round(_CNumMax * _CNTScale)))
            ShowValue()
            CView = Format(_CValue / _CNTScale, "0" & IIf(_CNumPoint >= 1, "." & New String("0"c, CInt(_CNumPoint)), "")) & CUnit
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>Numeric box, unit, range and value text left to right, moved by the offsets and never overlapping; a box moved left shortens the track bar.</summary>
    Private Sub Arrange()
        myNumeric1.Left = 396 + _CNumRightMove
        myTrackBar1.Width = 220 + Math.Min(0, _CNumRightMove)
        LblUnit.Left = myNumeric1.Right + 2
        LblRange.Left = Math.Max(LblUnit.Right + 4, 518 + _CRangeRightMove)
        LblView.Left = LblRange.Right + 8
    End Sub

    ''' <summary>A page's Font comes after CRange and resizes its label: the value text follows it.</summary>
    Private Sub LblRange_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LblRange.SizeChanged
        LblView.Left = LblRange.Right + 8
    End Sub

    Private Sub ApplyLimits()
        Syncing = True
        Dim tMin As Integer = CInt(Math.Min(_CTrackMin, _CTrackMax)), tMax As Integer = CInt(Math.Max(_CTrackMin, _CTrackMax))
        myTrackBar1.Minimum = Math.Min(tMin, myTrackBar1.Maximum)
        myTrackBar1.Maximum = tMax
        myTrackBar1.Minimum = tMin
        myTrackBar1.TickFrequency = Math.Max(1, (tMax - tMin) \ 10)
        myTrackBar1.LargeChange = myTrackBar1.TickFrequency
        Dim nMin As Decimal = CDec(Math.Min(_CNumMin, _CNumMax)), nMax As Decimal = CDec(Math.Max(_CNumMin, _CNumMax))
        myNumeric1.Minimum = Math.Min(nMin, myNumeric1.Maximum)
        myNumeric1.Maximum = nMax
        myNumeric1.Minimum = nMin
        myNumeric1.DecimalPlaces = CInt(Math.Max(0, Math.Min(_CNumPoint, 10)))
        If _CNumIncrement > 0 Then myNumeric1.Increment = CDec(_CNumIncrement)
        Syncing = False
        ShowValue()
    End Sub

    Private Sub ShowValue()
        Syncing = True
        myTrackBar1.Value = CInt(Math.Min(Math.Max(_CValue, myTrackBar1.Minimum), myTrackBar1.Maximum))
        myNumeric1.Value = Math.Min(Math.Max(CDec(_CValue / _CNTScale), myNumeric1.Minimum), myNumeric1.Maximum)
        Syncing = False
    End Sub

    Private Sub myTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles myTrackBar1.ValueChanged
        If Not Syncing Then CValue = myTrackBar1.Value
    End Sub

    Private Sub myNumeric1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles myNumeric1.ValueChanged
        If Not Syncing Then CValue = CLng(Math.Round(myNumeric1.Value * _CNTScale))
    End Sub
End Class
