' Keeps a NumericUpDown and a TrackBar on the same setting, with the track value equal to the
' numeric value times _ntScale, and renders that value into Label3 as a plain number, a percentage
' with a derived amount, a power-factor ratio or a day/hour/minute/second string. Property setters
' write straight into the child controls, and Load reapplies the stored fields. A user edit runs
' NumericUpDown1 to TrackBar1 and back, re-renders Label3 and raises myTrackBar1_ValueChange.
' Range text of the form "(min-max)unit" rewrites minimum, maximum and unit, and three offset
' properties shift the controls right of fixed base positions.
Imports System.Math

Partial Public Class MyControl
    ''' <summary>
    ''' Selects the Label3 format used by Unit_dis and both CTrackValue setters: plain value, value
    ''' plus percentage-derived amount, time string, or value plus power-factor ratio.
    ''' </summary>
    Public Enum CVType As Byte   '在Misc.vb定义不起作用
        正常显示 = 0
        百分比显示 = 1
        显示时间 = 2
        功率因数显示 = 3
    End Enum


    Private _cName As String = "CName"
    <System.ComponentModel.Description("配置项目名称")> Public Property CName() As String
        Get
            CName = _cName
        End Get
        Set(ByVal Value As String)
            _cName = Value
            Label1.Text = _cName
        End Set
    End Property
    Private _cUnit As String = "CUnit"
    <System.ComponentModel.Description("单位")> Public Property CUnit() As String
        Get
            CUnit = _cUnit
        End Get
        Set(ByVal Value As String)
            _cUnit = Value
            Label2.Text = _cUnit
            ' Re-renders Label3 so the displayed value picks up the new unit.
            Unit_dis()
        End Set
    End Property
    Private _cUnit_init As String = "CUnit_init"
    <System.ComponentModel.Description("实际单位")> Public Property CUnit_init() As String
        Get
            CUnit_init = _cUnit_init
        End Get
        Set(ByVal Value As String)
            _cUnit_init = Value
            Unit_dis()
        End Set
    End Property

    ''' <summary>
    ''' Only used as the placeholder text Load puts in Label3 before the first value change.
    ''' </summary>
    Private _cView As String = "CView"
    <System.ComponentModel.Description("显示值是数值,百分比数值还是转换后的时间")> Public Property CViewStyle() As CVType
        Get
            CViewStyle = _cViewStyle
        End Get
        Set(ByVal Value As CVType)
            ' Any Byte cast to this enum outside the four defined values falls back to plain
            ' display.
            If Not (Value = CVType.正常显示) And Not (Value = CVType.百分比显示) And Not (Value = CVType.显示时间) And Not (Value = CVType.功率因数显示) Then
                _cViewStyle = CVType.正常显示
            Else
                _cViewStyle = Value
            End If
            Unit_dis()
        End Set
    End Property

    Private _cRange As String = "CRange"
    <System.ComponentModel.Description("配置范围")> Public Property CRange() As String
        Get
            CRange = _cRange
        End Get
        Set(ByVal Value As String)
            _cRange = Value
            Label4.Text = _cRange
        End Set
    End Property


    Private _numMax As Double = 100
    <System.ComponentModel.Description("NumericUpDown1控件最大值")> Public Property CNumMax() As Double
        Get
            CNumMax = _numMax
        End Get
        Set(ByVal Value As Double)
            ' Only zero is replaced, by 1; negative maxima are kept as given.
            If Value = 0 Then
                _numMax = 1
            Else
                _numMax = Value
            End If
            NumericUpDown1.Maximum = _numMax
            ' TrackBar limits are integers, so the scaled maximum is rounded, e.g. max 2.5 with
            ' scale 10 gives 25. The scale is read now, so CNTScale must be set before CNumMax to
            ' affect this range.
            TrackBar1.Maximum = _numMax * _ntScale
            If NumericUpDown1.Value > _numMax Then
                NumericUpDown1.Value = NumericUpDown1.Maximum
                TrackBar1.Value = TrackBar1.Maximum
            End If

        End Set
    End Property

    Private _numMin As Double = 0
    <System.ComponentModel.Description("NumericUpDown1控件最小值")> Public Property CNumMin() As Double
        Get
            CNumMin = _numMin
        End Get
        Set(ByVal Value As Double)
            ' Unlike the maximum, zero and negative minima are accepted unchanged.
            _numMin = Value
            NumericUpDown1.Minimum = _numMin
            TrackBar1.Minimum = _numMin * _ntScale
            If NumericUpDown1.Value < _numMin Then
                NumericUpDown1.Value = NumericUpDown1.Minimum
                TrackBar1.Value = TrackBar1.Minimum
            End If
        End Set
    End Property

    Private _numIncrement As Double = 1
    <System.ComponentModel.Description("NumericUpDown1控件每次增加或减少数量")> Public Property CNumIncrement() As Double
        Get
            CNumIncrement = _numIncrement
        End Get
        Set(ByVal Value As Double)
            _numIncrement = Value
            NumericUpDown1.Increment = _numIncrement
        End Set
    End Property

    Private _numPoint As Byte = 0
    Private _strFomat As String = "0"
    ''' <summary>
    ''' Stored in a Byte, so fractional values are rounded and values outside 0 to 255 raise
    ''' OverflowException.
    ''' </summary>
    <System.ComponentModel.Description("NumericUpDown1控件小数点位数")> Public Property CNumPoint() As Double
        Get
            CNumPoint = _numPoint
        End Get
        Set(ByVal Value As Double)
            _numPoint = Value
            NumericUpDown1.DecimalPlaces = _numPoint
            ' Builds a Format pattern with as many zeros as decimal places, e.g. 2 gives "0.00",
            ' so Label3 text matches the NumericUpDown precision.
            If _numPoint > 0 Then
                _strFomat = ""
                For i As Byte = 1 To _numPoint
                    _strFomat = Trim(_strFomat + "0")
                Next
                _strFomat = "0." + _strFomat
            Else
                _strFomat = "0"
            End If

        End Set
    End Property


    Private _trackValue As Long = 0
    Private _trackValue_init As Double = 0
    ''' <summary>
    ''' Number of TrackBar steps per numeric unit; numeric value = track value / _ntScale.
    ''' </summary>
    Private _ntScale As Long = 1
    Private _cViewStyle As CVType = CVType.正常显示
    <System.ComponentModel.Description("NumericUpDown1控件值和TrackBar1值的比例(倍数）")> Public Property CNTScale() As Long
        Get
            CNTScale = _ntScale
        End Get
        Set(ByVal Value As Long)
            ' Zero is replaced by 1 so the track-to-numeric divisions never divide by zero.
            ' Existing TrackBar limits are not rescaled here.
            If Value = 0 Then
                _ntScale = 1
            Else
                _ntScale = Value
            End If

        End Set
    End Property
    <System.ComponentModel.Description("TrackBar1的值")> Public Property CTrackValue() As Long

        Get
            CTrackValue = _trackValue
        End Get
        Set(ByVal Value As Long)
            _trackValue = Value
            ' Must lie within the TrackBar limits set by CNumMin and CNumMax. With scale 10, a
            ' track value of 25 puts 2.5 in the NumericUpDown.
            TrackBar1.Value = _trackValue
            NumericUpDown1.Value = TrackBar1.Value / _ntScale

            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit
            ElseIf _cViewStyle = CVType.百分比显示 Then
                ' Percentage case: value 50 with _trackValue_init 200 shows "50" plus the unit and
                ' "(100" plus _cUnit_init and ")"; the derived amount is not formatted.
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + CStr(NumericUpDown1.Value * _trackValue_init / 100) + _cUnit_init + ")"
            ElseIf _cViewStyle = CVType.功率因数显示 Then
                ' Ratio init / sqrt(value² + init²), e.g. value 3 and init 4 give 4/5, shown as
                ' "0.80".
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + Format(_trackValue_init / (NumericUpDown1.Value ^ 2 + _trackValue_init ^ 2) ^ 0.5, "0.00") + _cUnit_init + ")"
            Else
                    Label3.Text = DisTime(NumericUpDown1.Value)
            End If
            ' Raised with Nothing as its event arguments, whereas the NumericUpDown handler passes
            ' its own.
            OnMyTrack_ValueChange(Nothing)
        End Set
    End Property
    <System.ComponentModel.Description("TrackBar1值百分比之后的值")> Public Property CTrackValue_init() As Double

        Get
            CTrackValue_init = _trackValue_init
        End Get
        Set(ByVal Value As Double)
            ' Re-renders Label3 with the same four rules as Unit_dis, since the percentage and
            ' ratio outputs depend on this value.
            _trackValue_init = Value
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit
            ElseIf _cViewStyle = CVType.百分比显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + CStr(NumericUpDown1.Value * _trackValue_init / 100) + _cUnit_init + ")"
            ElseIf _cViewStyle = CVType.功率因数显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + Format(_trackValue_init / (NumericUpDown1.Value ^ 2 + _trackValue_init ^ 2) ^ 0.5, "0.00") + _cUnit_init + ")"
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If

            OnMyTrack_ValueChange(Nothing)
        End Set
    End Property
    ''' <summary>
    ''' Base Left positions in pixels; the three move offsets are added to these.
    ''' </summary>
    Private numLeft As Long = 131
    Private cUnitLeft As Long = 191
    Private trackLeft As Long = 228
    Private cViewLeft As Long = 492
    Private cRangeLeft As Long = 593


    Private _cNumRightMove As Long = 0
    <System.ComponentModel.Description("NumericUpDown1控件向右移动距离")> Public Property CNumRightMove() As Long
        Get
            CNumRightMove = _cNumRightMove
        End Get
        Set(ByVal Value As Long)
            _cNumRightMove = Value
            ' Offsets accumulate rightwards: the numeric offset moves every control from
            ' NumericUpDown1 on, the track offset moves TrackBar1, Label3 and Label4, and the
            ' range offset moves only Label4. With offsets 10, 5 and 3, Label4.Left is 593 + 18 =
            ' 611.
            NumericUpDown1.Left = numLeft + _cNumRightMove
            Label2.Left = cUnitLeft + _cNumRightMove
            TrackBar1.Left = trackLeft + _cNumRightMove + _cTrackRightMove
            Label3.Left = cViewLeft + _cNumRightMove + _cTrackRightMove
            Label4.Left = cRangeLeft + _cRangeRightMove + _cTrackRightMove + _cNumRightMove
        End Set
    End Property
    Private _cTrackRightMove As Long = 0
    <System.ComponentModel.Description("TrackBar1控件向右移动距离")> Public Property CTrackBarRightMove() As Long
        Get
            CTrackBarRightMove = _cTrackRightMove
        End Get
        Set(ByVal Value As Long)
            _cTrackRightMove = Value
            TrackBar1.Left = trackLeft + _cNumRightMove + _cTrackRightMove
            Label3.Left = cViewLeft + _cNumRightMove + _cTrackRightMove
            Label4.Left = cRangeLeft + _cRangeRightMove + _cNumRightMove + _cTrackRightMove
        End Set
    End Property
    Private _cRangeRightMove As Long = 0
    <System.ComponentModel.Description("cRang范围控件向右移动距离")> Public Property CRangeRightMove() As Long
        Get
            CRangeRightMove = _cRangeRightMove
        End Get
        Set(ByVal Value As Long)
            _cRangeRightMove = Value
            Label4.Left = cRangeLeft + _cRangeRightMove + _cTrackRightMove + _cNumRightMove
        End Set
    End Property


    Public Event myTrackBar1_ValueChange As System.EventHandler
    ''' <summary>
    ''' Callers pass either Nothing or the NumericUpDown's own event arguments.
    ''' </summary>
    Protected Overridable Sub OnMyTrack_ValueChange(ByRef e As EventArgs)
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub

    ''' <summary>
    ''' Applies Maximum before Minimum and scales both TrackBar limits by the scale in effect at
    ''' load.
    ''' </summary>
    Private Sub MyControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = _cName
        Label2.Text = _cUnit
        Label3.Text = _cView

        NumericUpDown1.Increment = _numIncrement
        NumericUpDown1.DecimalPlaces = _numPoint
        Label4.Text = _cRange
        NumericUpDown1.Maximum = _numMax
        NumericUpDown1.Minimum = _numMin
        TrackBar1.Maximum = _numMax * _ntScale
        TrackBar1.Minimum = _numMin * _ntScale
        ' Starts the slider at the scaled minimum; any resulting change flows through
        ' TrackBar1_ValueChanged into the NumericUpDown.
        TrackBar1.Value = _numMin * _ntScale

        NumericUpDown1.Left = numLeft + _cNumRightMove
        Label2.Left = cUnitLeft + _cNumRightMove
        TrackBar1.Left = trackLeft + _cNumRightMove + _cTrackRightMove
        Label3.Left = cViewLeft + _cNumRightMove + _cTrackRightMove
        Label4.Left = cRangeLeft + _cRangeRightMove + _cTrackRightMove + _cNumRightMove
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try
            ' The decimal product is rounded to an integer track value. Any exception here, such
            ' as an out-of-range value, is shown in a message box instead of propagating.
            TrackBar1.Value = NumericUpDown1.Value * _ntScale
            Unit_dis()
            ' The event is raised from this handler, not the TrackBar one, so a slider drag raises
            ' it through the numeric change it causes.
            OnMyTrack_ValueChange(e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            ' Keeps the CTrackValue getter in step with user drags.
            _trackValue = TrackBar1.Value
            NumericUpDown1.Value = TrackBar1.Value / _ntScale

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Label4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.TextChanged
        ' Only text starting with "(" is parsed. For "(10-200)Hz" the dash search starts at
        ' character 3, giving minimum "10", maximum Val("200)Hz") = 200 and unit "Hz". Starting at
        ' 3 lets a leading minus pass, so "(-5-5)" yields a minimum of -5. The minimum is set
        ' before the maximum, and setting the unit re-renders Label3.
        If Mid(_cRange, 1, 1) = "(" Then
            CNumMin = Val(Mid(_cRange, 2, Mid(_cRange, 3).IndexOf("-") + 1))
            CNumMax = Val(Mid(_cRange, Mid(_cRange, 3).IndexOf("-") + 4, _cRange.IndexOf(")") - (Mid(_cRange, 3).IndexOf("-") - 3)))
            CUnit = Mid(_cRange, _cRange.IndexOf(")") + 2)
        End If
    End Sub

    '将秒转换为中文时间
    Private Function DisTime(ByVal Sec As Double, Optional ByVal multiple As Decimal = 1) As String
        ' The seconds are multiplied by multiple before splitting. Below 60, including negatives,
        ' only seconds are shown; up to an hour, a zero seconds part is omitted; up to a day, zero
        ' minutes or seconds are omitted, so 3725 gives "1h 2min 5s" and 7200 gives "2h ". From a
        ' day on, all four parts appear, so 90000 gives "1d 1h 0min 0s". Fractional seconds stay
        ' in the seconds part.
        Dim tem As Decimal
        tem = multiple * Sec
        If tem < 60 Then
            DisTime = CStr(tem) + "s"
        ElseIf tem < 3600 Then
            If 0 = tem Mod 60 Then
                DisTime = CStr(Int(tem) \ 60) + "min "
            Else
                DisTime = CStr(Int(tem) \ 60) + "min " + CStr(tem Mod 60) + "s"
            End If
        ElseIf tem < 86400 Then
            If 0 = Int(tem Mod 3600) \ 60 Then
                If 0 = tem Mod 3600 Mod 60 Then
                    DisTime = CStr(Int(tem) \ 3600) + "h "
                Else
                    DisTime = CStr(Int(tem) \ 3600) + "h " + CStr(tem Mod 3600 Mod 60) + "s"
                End If
            Else
                If 0 = tem Mod 3600 Mod 60 Then
                    DisTime = CStr(Int(tem) \ 3600) + "h " + CStr(Int(tem Mod 3600) \ 60) + "min "
                Else
                    DisTime = CStr(Int(tem) \ 3600) + "h " + CStr(Int(tem Mod 3600) \ 60) + "min " + CStr(tem Mod 3600 Mod 60) + "s"
                End If
            End If
        Else
            DisTime = CStr(Int(tem) \ 86400) + "d " + CStr(Int(tem Mod 86400) \ 3600) + "h " + CStr(Int(tem Mod 86400 Mod 3600) \ 60) + "min " + CStr(tem Mod 86400 Mod 3600 Mod 60) + "s"
        End If




    End Function


    ''' <summary>
    ''' Single renderer of Label3 for the unit, view-style and NumericUpDown changes. The time style
    ''' ignores both unit strings.
    ''' </summary>
    Private Sub Unit_dis()
        If _cViewStyle = CVType.正常显示 Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit
        ElseIf _cViewStyle = CVType.百分比显示 Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + CStr(NumericUpDown1.Value * _trackValue_init / 100) + _cUnit_init + ")"
        ElseIf _cViewStyle = CVType.功率因数显示 Then
            Label3.Text = Format(NumericUpDown1.Value, _strFomat) + _cUnit + "(" + Format(_trackValue_init / (NumericUpDown1.Value ^ 2 + _trackValue_init ^ 2) ^ 0.5, "0.00") + _cUnit_init + ")"
        Else
            Label3.Text = DisTime(NumericUpDown1.Value)
        End If
    End Sub
End Class
