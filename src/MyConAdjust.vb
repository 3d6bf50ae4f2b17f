' A Windows Forms user control for editing one configuration value. A number box and a slider are
' kept in step through a whole-number scale factor. A label shows the value in one of four ways:
' as plain text, as a percentage of a base value, as a ratio, or as a duration. When the range
' label starts with "(", it is parsed to set the minimum, maximum and unit. Property setters push
' their values straight into the child controls, so the order in which a host sets scale, range
' and value matters. Slider changes and button clicks are passed on through the two public events.
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class MyConAdjust
    Private _cName As String = "CName" '配置的名称，显示在ConAdjust后面
    Private _cUnit As String = "CUnit" '单位，配置值后面的单位
    Private _cUnit_init As String = "CUnit_init" '实际用到的单位
    Private _cView As String = "CView" '动态显示实时配置值和时间
    Private _cRange As String = "CRange" '配置范围显示
    Private _cBtnText As String = "写入" 'Button1的文本
    Private _cShow As String = "0" '动态显示值

    Private _numMax As Double = 100 'numBox最大值100
    Private _numMin As Double = 0   'numBox最小值0
    Private _numIncrement As Double = 1 'numBox增量1
    Private _numPoint As Byte = 0   'numBox小数点位数
    Private _strFomat As String = "0" '小数点位数格式化字符串

    Private _trackValue As Long = 0 'trackBar值0
    Private _trackValue_init As Double = 0   '配置值，如时间秒，点数等
    ''' <summary>
    ''' A scale of 10 lets the slider, which holds whole numbers, step the number box by 0.1. Zero
    ''' is never stored here (see CNTScale).
    ''' </summary>
    Private _ntScale As Long = 1    '数值与trackBar的的转换比例

    Private _cViewStyle As CVType = CVType.正常显示 '显示时间还是一般数值默认正常显示

    Private _cNumRightMove As Long = 0  'Num向执偏移量
    Private _cTrackRightMove As Long = 0    'Track向右偏移量
    Private _cRangeRightMove As Long = 0    'Range向右偏移量

    ''' <summary>
    ''' Base left edge of NumericUpDown1 for the layout chain. The value 111 holds until Load reads
    ''' the real position.
    ''' </summary>
    Private NumLeft As Long = 111

    <Description("配置项目名称")> _
    Public Property CName() As String
        Get
            Return _cName
        End Get
        Set(ByVal value As String)
            _cName = value
            Label1.Text = _cName
        End Set
    End Property
    <Description("单位")> _
    Public Property CUnit() As String
        Get
            Return _cUnit
        End Get
        Set(ByVal value As String)
            _cUnit = value
            Label2.Text = _cUnit
            Unit_dis()
        End Set
    End Property
    <Description("实际单位")> _
    Public Property CUnit_init() As String
        Get
            Return _cUnit_init
        End Get
        Set(ByVal value As String)
            _cUnit_init = value
            Unit_dis()
        End Set
    End Property
    <Description("显示值是数值还是转换后的时间")> _
    Public Property CViewStyle() As CVType
        Get
            Return _cViewStyle
        End Get
        Set(ByVal value As CVType)
            ' Only styles 0 to 3 are kept; any other byte falls back to plain display. Label3 is
            ' redrawn at once either way.
            If (value <> CVType.正常显示) And (value <> CVType.百分比显示) And (value <> CVType.显示时间) And (value <> CType(3, CVType)) Then
                _cViewStyle = CVType.正常显示
            Else
                _cViewStyle = value
            End If
            Unit_dis()
        End Set
    End Property
    <Description("配置范围,格式为(0-100)V")> _
    Public Property CRange() As String
        Get
            Return _cRange
        End Get
        Set(ByVal value As String)
            _cRange = value
            Label4.Text = _cRange
        End Set
    End Property
    '***********************************************************************
    '以下是输入区域numericUpDwn1控件的属性
    '***********************************************************************
    <Description("NumericUpDown1控件最大值")> _
    Public Property CNumMax() As Double
        Get
            Return _numMax
        End Get
        Set(ByVal value As Double)
            ' A maximum of zero is stored as 1. The slider maximum is the number maximum times the
            ' current scale, so scale 10 with maximum 5 gives 50. The scale must already be set
            ' for it to apply here.
            If value = 0 Then
                _numMax = 1
            Else
                _numMax = value
            End If
            NumericUpDown1.Maximum = _numMax
            TrackBar1.Maximum = _numMax * _ntScale
            ' If the current value now lies above the new maximum, both controls are pulled down
            ' to it.
            If NumericUpDown1.Value > _numMax Then
                NumericUpDown1.Value = NumericUpDown1.Maximum
                TrackBar1.Value = TrackBar1.Maximum
            End If
        End Set
    End Property
    <Description("NumericUpDown1控件最小值")> _
    Public Property CNumMin() As Double
        Get
            Return _numMin
        End Get
        Set(ByVal value As Double)
            ' Zero is kept as given here. The slider minimum is scaled the same way as the
            ' maximum, and a current value below the new minimum is raised to it.
            _numMin = value
            NumericUpDown1.Minimum = _numMin
            TrackBar1.Minimum = _numMin * _ntScale
            If NumericUpDown1.Value < _numMin Then
                NumericUpDown1.Value = NumericUpDown1.Minimum
                TrackBar1.Value = TrackBar1.Minimum
            End If
        End Set
    End Property
    <Description("NumericUpDown1控件每次增加或减少数量")> _
    Public Property CNumIncrement() As Double
        Get
            Return _numIncrement
        End Get
        Set(ByVal value As Double)
            _numIncrement = value
            NumericUpDown1.Increment = _numIncrement
        End Set
    End Property
    <Description("NumericUpDown1控件小数点位数")> _
    Public Property CNumPoint() As Double
        Get
            Return _numPoint
        End Get
        Set(ByVal value As Double)
            _numPoint = value
            NumericUpDown1.DecimalPlaces = _numPoint
            '更新显示的字符串格式
            If _numPoint > 0 Then
                _strFomat = ""
                Dim i As Byte
                For i = 1 To _numPoint
                    _strFomat = Trim(_strFomat & "0")
                Next
                _strFomat = "0." & _strFomat
            Else
                _strFomat = "0"
            End If
        End Set
    End Property
    <Description("NumericUpDown1控件值和TrackBar1值的比例(倍数）")> _
    Public Property CNTScale() As Long
        Get
            Return _ntScale
        End Get
        Set(ByVal value As Long)
            ' Zero maps to 1 so the divisions by the scale never divide by zero. The slider range
            ' is not recomputed here, only in CNumMax, CNumMin and Load.
            If value = 0 Then
                _ntScale = 1
            Else
                _ntScale = value
            End If

        End Set
    End Property
    '*******************************************************************
    '以下是滑动条trackBar1的属性
    '*******************************************************************
    <Description("TrackBar1的值")> _
    Public Property CTrackValue() As Long
        Get
            Return _trackValue
        End Get
        Set(ByVal value As Long)
            ' Setting TrackBar1.Value fires TrackBar1_ValueChanged when the value changes, which
            ' updates the number box and raises myTrackBar1_ValueChange. The lines below and the
            ' explicit raise at the end then repeat that work, so a listener can receive the event
            ' twice for one set.
            _trackValue = value
            TrackBar1.Value = _trackValue
            NumericUpDown1.Value = TrackBar1.Value / _ntScale
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            ElseIf _cViewStyle = CVType.百分比显示 Then
                ' Percentage style reads the number as a percent of _trackValue_init: 50 with a
                ' base of 200 shows "(100" plus the actual unit.
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & NumericUpDown1.Value * _trackValue_init / 100 & _cUnit_init & ")"
            ElseIf _cViewStyle = CType(3, CVType) Then
                ' Style 3 shows the base divided by the square root of value squared plus base
                ' squared, to two places. Value 3 with base 4 gives 4/5 = 0.80.
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & Format(_trackValue_init / (((NumericUpDown1.Value) ^ 2 + (_trackValue_init) ^ 2) ^ 0.5), "0.00") & _cUnit_init & ")"
            Else
                ' Time style passes the number to DisTime, which takes it as a whole UInt32 count
                ' of seconds.
                Me.Label3.Text = DisTime(NumericUpDown1.Value)
            End If
            OnMyTrack_ValueChange(Nothing)
        End Set
    End Property
    <Description("TrackBar1值百分比之后的值")> _
    Public Property CTrackValue_init() As Double
        Get
            Return _trackValue_init
        End Get
        Set(ByVal value As Double)
            ' Only the label text depends on the base value, so the number box and slider are left
            ' as they are. The event is still raised, with Nothing as its arguments.
            _trackValue_init = value
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            ElseIf _cViewStyle = CVType.百分比显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & NumericUpDown1.Value * _trackValue_init / 100 & _cUnit_init & ")"
            ElseIf _cViewStyle = CType(3, CVType) Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & Format(_trackValue_init / (((NumericUpDown1.Value) ^ 2 + (_trackValue_init) ^ 2) ^ 0.5), "0.00") & _cUnit_init & ")"
            Else
                Me.Label3.Text = DisTime(NumericUpDown1.Value)
            End If
            OnMyTrack_ValueChange(Nothing)
        End Set
    End Property
    '************************************************************************************************
    'NumericUpDown1控件在窗体画面中向右偏移的距离
    <Description("NumericUpDown1控件向右移动距离")> _
    Public Property CNumRightMove() As Long
        Get
            Return _cNumRightMove
        End Get
        Set(ByVal value As Long)
            ' All three offset setters rebuild the same left-to-right chain, where each control
            ' sits a fixed distance after the one before it plus its own offset. With NumLeft 111
            ' and all offsets zero, Label2 lands at 172 and TrackBar1 at 202.
            Me._cNumRightMove = value
            NumericUpDown1.Left = NumLeft + Me._cNumRightMove
            Label2.Left = NumericUpDown1.Left + 61
            TrackBar1.Left = Label2.Left + 30 + Me._cTrackRightMove
            Label3.Left = TrackBar1.Left + 215
            Label4.Left = Label3.Left + 69 + Me._cRangeRightMove
            Button1.Left = Label4.Left + 90
            Label7.Left = Button1.Left + 80
        End Set
    End Property
    '*************************************************************************************************
    'TrackBar1控件在窗体画面中向右偏移的距离
    <Description("TrackBar1控件向右移动距离")> _
    Public Property CTrackBarRightMove() As Long
        Get
            Return _cTrackRightMove
        End Get
        Set(ByVal value As Long)
            ' Same chain as CNumRightMove; the track offset also shifts every control to the right
            ' of the slider.
            Me._cTrackRightMove = value
            NumericUpDown1.Left = NumLeft + Me._cNumRightMove
            Label2.Left = NumericUpDown1.Left + 61
            TrackBar1.Left = Label2.Left + 30 + Me._cTrackRightMove
            Label3.Left = TrackBar1.Left + 215
            Label4.Left = Label3.Left + 69 + Me._cRangeRightMove
            Button1.Left = Label4.Left + 90
            Label7.Left = Button1.Left + 80
        End Set
    End Property
    '**************************************************************************************************
    'cRange范围控件在窗体画面中向右偏移的距离
    <Description("cRang范围控件向右移动距离")> _
    Public Property CRangeRightMove() As Long
        Get
            Return _cRangeRightMove
        End Get
        Set(ByVal value As Long)
            ' Same chain again; the range offset moves Label4, Button1 and Label7.
            Me._cRangeRightMove = value
            NumericUpDown1.Left = NumLeft + Me._cNumRightMove
            Label2.Left = NumericUpDown1.Left + 61
            TrackBar1.Left = Label2.Left + 30 + Me._cTrackRightMove
            Label3.Left = TrackBar1.Left + 215
            Label4.Left = Label3.Left + 69 + Me._cRangeRightMove
            Button1.Left = Label4.Left + 90
            Label7.Left = Button1.Left + 80
        End Set
    End Property
    '*********************************************
    '以下是按钮button1的属性
    '*******************************************
    <Description("Button控件显示文本")> _
    Public Property CBtnText() As String
        Get
            Return _cBtnText
        End Get
        Set(ByVal value As String)
            _cBtnText = value
            Button1.Text = _cBtnText
        End Set
    End Property
    '*******************************************
    '以下是动态显示的label7的属性
    '*******************************************
    <Description("实时显示数值")> _
    Public Property CShow() As String
        Get
            Return _cShow
        End Get
        Set(ByVal value As String)
            _cShow = value
            Label7.Text = _cShow
        End Set
    End Property


    ''' <summary>
    ''' Raised from the number box handler and from the CTrackValue and CTrackValue_init setters.
    ''' The setters pass Nothing as the event arguments.
    ''' </summary>
    Public Event myTrackBar1_ValueChange As System.EventHandler

    Protected Overridable Sub OnMyTrack_ValueChange(ByRef e As EventArgs)
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub

    ''' <summary>
    ''' Raised for every click of Button1, with the click's own arguments.
    ''' </summary>
    Public Event myButton1_Click As System.EventHandler

    Protected Overridable Sub OnMyButton1_Click(ByRef e As EventArgs)
        RaiseEvent myButton1_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Load reapplies every stored field to the child controls. The slider range is rebuilt here
    ''' with the scale in force at that moment.
    ''' </summary>
    Private Sub MyControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化Label标签的文本
        Label1.Text = _cName
        Label2.Text = _cUnit
        Label3.Text = _cView

        'numBow控件初始化
        NumericUpDown1.Increment = _numIncrement
        NumericUpDown1.DecimalPlaces = _numPoint

        '置范围标签属性
        Label4.Text = _cRange

        '置最大最小值
        NumericUpDown1.Maximum = _numMax
        NumericUpDown1.Minimum = _numMin

        '置trackbar的最大最小值
        TrackBar1.Maximum = _numMax * _ntScale
        TrackBar1.Minimum = _numMin * _ntScale
        ' The slider starts at the scaled minimum. NumLeft is then taken from the number box
        ' position minus its offset, so later offset changes are measured from the designer
        ' position.
        TrackBar1.Value = _numMin * _ntScale

        '获取NumericUpDown1的位置
        NumLeft = NumericUpDown1.Left - Me._cNumRightMove

    End Sub

    '以下是事件处理函数
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try
            ' Number box to slider: with scale 10, 2.3 becomes 23. The slider handler then writes
            ' 2.3 back, which changes nothing and so raises no second number-box event. A value
            ' whose scaled form lies outside the slider range throws. Any exception here is shown
            ' in a message box instead of reaching the caller.
            TrackBar1.Value = NumericUpDown1.Value * _ntScale
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            ElseIf _cViewStyle = CVType.百分比显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & NumericUpDown1.Value * _trackValue_init / 100 & _cUnit_init & ")"
            ElseIf _cViewStyle = CType(3, CVType) Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & Format(_trackValue_init / (((NumericUpDown1.Value) ^ 2 + (_trackValue_init) ^ 2) ^ 0.5), "0.00") & _cUnit_init & ")"
            Else
                Me.Label3.Text = DisTime(NumericUpDown1.Value)
            End If

            ' The number box's own event arguments are passed on to listeners.
            OnMyTrack_ValueChange(e)
        Catch myExc As Exception
            MsgBox(myExc.ToString())
        End Try
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            ' Slider to number box: with scale 10, a slider value of 23 gives 2.3. The number box
            ' handler then raises myTrackBar1_ValueChanged, so the slider's value is recorded
            ' first. No event follows when the number box already holds that value.
            '滑块的实际值记录
            _trackValue = TrackBar1.Value
            NumericUpDown1.Value = TrackBar1.Value / _ntScale
        Catch myExc As Exception
            MsgBox(myExc.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever Label4's text changes, which happens through CRange and in Load. A range
    ''' starting with "(" is split at the first "-" found from the third character on, and at ")".
    ''' For "(10-100)V" the minimum is 10, Val reads 100 from "100)V" because it stops at the first
    ''' non-digit, and the unit is "V". The minimum is set before the maximum, and CUnit redraws
    ''' Label2 and Label3.
    ''' </summary>
    Private Sub Label4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.TextChanged
        '提前出label4的有效范围值，如果用户设置的格式为（0-100）V
        If (Mid(_cRange, 1, 1) = "(") Then
            '取前面的数字，如上可以为0
            CNumMin = Val(Mid(_cRange, 2, Mid(_cRange, 3).IndexOf("-") + 1))
            '取最大值，如上可以为100
            CNumMax = Val(Mid(_cRange, Mid(_cRange, 3).IndexOf("-") + 4, _cRange.IndexOf(")") - (Mid(_cRange, 3).IndexOf("-") - 3)))
            '单位取label2的单位
            CUnit = Mid(_cRange, _cRange.IndexOf(")") + 2)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OnMyButton1_Click(e)
    End Sub

    ''' <summary>
    ''' Builds a duration string from whole seconds times multiple, dropping zero parts below one
    ''' day. For example, 125 gives "2min 5s", 120 gives "2min ", 3605 gives "1h 5s" and 3725 gives
    ''' "1h 2min 5s". From one day up every part is shown, so 90061 gives "1d 1h 1min 1s". Callers
    ''' here leave multiple at 1.
    ''' </summary>
    Private Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim TimeTmp As Decimal = multiple * Sec
        If TimeTmp < 60 Then
            Return TimeTmp & "s"
        ElseIf TimeTmp < 3600 Then
            If (TimeTmp Mod 60) = 0 Then
                Return (Int(TimeTmp) \ 60) & "min "
            Else
                Return (Int(TimeTmp) \ 60) & "min " & (TimeTmp Mod 60) & "s"
            End If
        ElseIf TimeTmp < 86400 Then
            If (Int(TimeTmp Mod 3600) \ 60) = 0 Then
                If ((TimeTmp Mod 3600) Mod 60) = 0 Then
                    Return (Int(TimeTmp) \ 3600) & "h "
                Else
                    Return (Int(TimeTmp) \ 3600) & "h " & ((TimeTmp Mod 3600) Mod 60) & "s"
                End If
            Else
                If ((TimeTmp Mod 3600) Mod 60) = 0 Then
                    Return (Int(TimeTmp) \ 3600) & "h " & (Int(TimeTmp Mod 3600) \ 60) & "min "
                Else
                    Return (Int(TimeTmp) \ 3600) & "h " & (Int(TimeTmp Mod 3600) \ 60) & "min " & ((TimeTmp Mod 3600) Mod 60) & "s"
                End If
            End If
        Else
            Return (Int(TimeTmp) \ 86400) & "d " & (Int(TimeTmp Mod 86400) \ 3600) & "h " & (Int((TimeTmp Mod 86400) Mod 3600) \ 60) & "min " & (((TimeTmp Mod 86400) Mod 3600) Mod 60) & "s"
        End If
    End Function

    ''' <summary>
    ''' Redraws Label3 from the current number, unit, base value and style. The same four-way choice
    ''' also appears in the value setters and the number box handler, so a new style has to be added
    ''' in each place.
    ''' </summary>
    Private Sub Unit_dis()
        If _cViewStyle = CVType.正常显示 Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
        ElseIf _cViewStyle = CVType.百分比显示 Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & NumericUpDown1.Value * _trackValue_init / 100 & _cUnit_init & ")"
        ElseIf _cViewStyle = CType(3, CVType) Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit & "(" & Format(_trackValue_init / (((NumericUpDown1.Value) ^ 2 + (_trackValue_init) ^ 2) ^ 0.5), "0.00") & _cUnit_init & ")"
        Else
            Me.Label3.Text = DisTime(NumericUpDown1.Value)
        End If
    End Sub

    ''' <summary>
    ''' Named styles 0 to 2. The code also accepts and draws style 3, which has no name here.
    ''' </summary>
    Public Enum CVType As Byte
        正常显示 = 0
        百分比显示 = 1
        显示时间 = 2
    End Enum
End Class
