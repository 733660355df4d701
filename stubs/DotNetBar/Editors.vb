' Plain stand-in for DevComponents DotNetBar (not served by any registry): DevComponents.Editors members lannoLia uses.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        [Short]
        [Long]
        Time
        Custom
        ShortTime
        LongTime
    End Enum

    Public Enum eHorizontalAlignment
        Left
        Center
        Right
        Near = Left
        Far = Right
    End Enum

    Public Enum eTextAlignment
        Left
        Center
        Right
        Near = Left
        Far = Right
    End Enum

    ''' <summary>An item of a ComboBoxEx list; shows its Text.</summary>
    Public Class ComboItem
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property Text As String = ""
        Public Property Value As Object
        Public Property Tag As Object
        ''' <summary>
        ''' ForeColor and Image are only stored; ComboBoxEx draws every item in its own fore colour
        ''' with no image, unlike DotNetBar.
        ''' </summary>
        Public Property ForeColor As Color
        Public Property Image As Image
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    Public Enum eDateTimeSelectorVisibility
        DateSelector
        TimeSelector
        Both
    End Enum

    Public Enum eTimeSelectorFormat
        System
        Time12H
        Time24H
    End Enum

    ''' <summary>Look settings of the pop-up calendar (kept as settings only).</summary>
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date = Date.Today
        Public Property Visible As Boolean = True
        Public Property FirstDayOfWeek As DayOfWeek
    End Class

    ''' <summary>
    ''' A date/time input. Value Date.MinValue (or Text "") makes it empty, as the real control allows; an empty input
    ''' shows nothing and gives Date.MinValue back.
    ''' </summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Private _empty As Boolean
        Private _open As Boolean

        Public Sub New()
            MyBase.Format = DateTimePickerFormat.Short
        End Sub

        ''' <summary>
        ''' These buttons get a do-nothing callback, so making them Visible shows no drop-down or
        ''' clear button here, unlike DotNetBar's DateTimeInput.
        ''' </summary>
        Public ReadOnly Property ButtonDropDown As New DevComponents.DotNetBar.Controls.InputButtonSettings(Sub() Return)
        Public ReadOnly Property ButtonClear As New DevComponents.DotNetBar.Controls.InputButtonSettings(Sub() Return)
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' InputHorizontalAlignment, the selector settings and WatermarkText below are only stored:
        ''' an empty input shows a blank box with no watermark, unlike DotNetBar.
        ''' </summary>
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property AllowEmptyState As Boolean = True
        Public Property AutoAdvance As Boolean
        Public Property AutoSelectDate As Boolean
        Public Property DateTimeSelectorVisibility As eDateTimeSelectorVisibility
        Public Property TimeSelectorTimeFormat As eTimeSelectorFormat
        Public Property WatermarkAlignment As eTextAlignment
        Public Property WatermarkText As String = ""

        Public Property IsPopupCalendarOpen As Boolean
            Get
                Return _open
            End Get
            Set(value As Boolean)
                ' Setting True is ignored and setting False only clears the flag; neither opens
                ' nor closes the calendar here, unlike DotNetBar.
                If Not value Then _open = False
            End Set
        End Property

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                ApplyFormat()
            End Set
        End Property
        Private _customFormat As String

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _empty
            End Get
        End Property

        Public Shadows Property Value As Date
            Get
                Return If(_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(v As Date)
                If v < MinDate OrElse v > MaxDate Then
                    SetEmpty(True)
                Else
                    Dim wasEmpty = _empty
                    SetEmpty(False)
                    If MyBase.Value <> v Then
                        MyBase.Value = v
                    ElseIf wasEmpty Then
                        OnValueChanged(EventArgs.Empty)
                    End If
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_empty, "", MyBase.Text)
            End Get
            Set(v As String)
                If String.IsNullOrWhiteSpace(v) Then
                    SetEmpty(True)
                Else
                    ' A time alone ("09:30", "09 : 30") keeps the box's date.
                    Dim d = CDate(If(IsDate(v), v, v.Replace(" ", "")))
                    If d.Date = Date.MinValue Then d = If(_empty, Date.Today, MyBase.Value.Date).Add(d.TimeOfDay)
                    Value = d
                End If
            End Set
        End Property

        Private Sub SetEmpty(e As Boolean)
            If _empty = e Then Return
            _empty = e
            ApplyFormat()
            If e Then OnValueChanged(EventArgs.Empty)
        End Sub

        Private Sub ApplyFormat()
            If _empty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
                Return
            End If
            Select Case _format
                Case eDateTimePickerFormat.Long
                    ' frmActing's time boxes pair Long with CustomFormat "HH:mm" and compare the Text as "HH:mm".
                    If String.IsNullOrEmpty(_customFormat) Then
                        MyBase.Format = DateTimePickerFormat.Long
                    Else
                        MyBase.Format = DateTimePickerFormat.Custom : MyBase.CustomFormat = _customFormat
                    End If
                Case eDateTimePickerFormat.Time, eDateTimePickerFormat.LongTime : MyBase.Format = DateTimePickerFormat.Time
                Case eDateTimePickerFormat.ShortTime
                    MyBase.Format = DateTimePickerFormat.Custom : MyBase.CustomFormat = "HH:mm"
                Case eDateTimePickerFormat.Custom
                    MyBase.Format = DateTimePickerFormat.Custom : MyBase.CustomFormat = _customFormat
                Case Else : MyBase.Format = DateTimePickerFormat.Short
            End Select
            ShowUpDown = MyBase.Format = DateTimePickerFormat.Time OrElse (MyBase.Format = DateTimePickerFormat.Custom AndAlso
                Not String.IsNullOrEmpty(MyBase.CustomFormat) AndAlso Not MyBase.CustomFormat.Contains("d") AndAlso Not MyBase.CustomFormat.Contains("M"))
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            _open = True
            MyBase.OnDropDown(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            _open = False
            MyBase.OnCloseUp(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If _empty AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9)) Then SetEmpty(False)
            If AllowEmptyState AndAlso e.KeyCode = Keys.Delete Then
                SetEmpty(True) : e.Handled = True : Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            If _empty AndAlso _open Then SetEmpty(False)
            MyBase.OnValueChanged(eventargs)
            ' The text follows the value, as in .NET (Mono's picker raises no TextChanged here); not while the designer initialises.
            If Not _init Then OnTextChanged(EventArgs.Empty)
        End Sub

        Private _init As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
        End Sub
    End Class
End Namespace
