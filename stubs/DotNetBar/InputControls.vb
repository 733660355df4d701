' Plain stand-in for DevComponents DotNetBar (not served by any registry): the input controls of DevComponents.DotNetBar.Controls lannoLia uses.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar.Controls

    Public Enum eFlyoutDisplayMode
        Manual
        MouseClick
        MouseHover
        MouseOver
    End Enum

    ''' <summary>Settings of a button shown inside an input control.</summary>
    Public Class InputButtonSettings
        Private ReadOnly _changed As Action
        Private _visible As Boolean
        Private _text As String = ""
        Private _symbol As String = ""
        Private _enabled As Boolean = True
        Friend Sub New(changed As Action)
            _changed = changed
        End Sub
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : _changed()
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : _changed()
            End Set
        End Property
        Public Property Symbol As String
            Get
                Return _symbol
            End Get
            Set(value As String)
                _symbol = If(value, "") : _changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : _changed()
            End Set
        End Property
        ''' <summary>
        ''' Shortcut, Tooltip, Image and DisplayPosition are only stored; the inner button shows
        ''' just Caption, Visible and Enabled, with no tooltip, image or reordering, unlike
        ''' DotNetBar.
        ''' </summary>
        Public Property Shortcut As eShortcut
        Public Property Tooltip As String = ""
        Public Property Image As Image
        Public Property DisplayPosition As Integer
        ''' <summary>Caption for the button: its text, else an ellipsis in place of the icon-font symbol.</summary>
        Friend ReadOnly Property Caption As String
            Get
                If _text <> "" Then Return _text
                Return "…"
            End Get
        End Property
    End Class

    ''' <summary>A text box with up to two custom buttons at its right and a watermark.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly _btn1 As New Button With {.Dock = DockStyle.Right, .Width = 20, .Visible = False, .Cursor = Cursors.Default, .TabStop = False, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _btn2 As New Button With {.Dock = DockStyle.Right, .Width = 20, .Visible = False, .Cursor = Cursors.Default, .TabStop = False, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _mark As New Label With {.ForeColor = SystemColors.GrayText, .BackColor = Color.Transparent, .Dock = DockStyle.Fill, .Visible = False, .Cursor = Cursors.IBeam}
        Private _watermark As String = ""

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            ButtonCustom = New InputButtonSettings(Sub() SyncButton(_btn1, ButtonCustom))
            ButtonCustom2 = New InputButtonSettings(Sub() SyncButton(_btn2, ButtonCustom2))
            _btn1.FlatAppearance.BorderSize = 0
            _btn2.FlatAppearance.BorderSize = 0
            Controls.Add(_mark)
            Controls.Add(_btn2)
            Controls.Add(_btn1)
            AddHandler _btn1.Click, Sub() If Enabled Then RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            AddHandler _btn2.Click, Sub() If Enabled Then RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
            AddHandler _mark.Click, Sub() Focus()
        End Sub

        Public ReadOnly Property ButtonCustom As InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings
        ''' <summary>
        ''' Border, WatermarkColor and FocusHighlightEnabled are only stored: the watermark is
        ''' always drawn in GrayText and the box gets no focus highlight, unlike DotNetBar's
        ''' TextBoxX.
        ''' </summary>
        Public ReadOnly Property Border As New ElementStyle
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkBehavior As eWatermarkBehavior
        Public Property WatermarkColor As Color
        Public Property FocusHighlightEnabled As Boolean

        Public Property WatermarkText As String
            Get
                Return _watermark
            End Get
            Set(value As String)
                _watermark = If(value, "")
                _mark.Text = _watermark
                SyncMark()
            End Set
        End Property

        Public Sub PerformButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub SyncButton(b As Button, s As InputButtonSettings)
            If s Is Nothing Then Return
            b.Text = s.Caption
            b.Visible = s.Visible
            b.Enabled = s.Enabled
        End Sub

        Private Sub SyncMark()
            Dim hide = _watermark = "" OrElse TextLength > 0 OrElse (Focused AndAlso WatermarkBehavior <> eWatermarkBehavior.HideNonEmpty)
            _mark.Visible = Not hide
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            SyncMark()
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            SyncMark()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            SyncMark()
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) AndAlso Not Multiline Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' <summary>A check box; with CheckBoxStyle RadioButton it acts as a radio button among the radio-style boxes of its parent.
    ''' As in DotNetBar, a check box raises Click before its state changes (handlers read the old state), a radio-style box after it
    ''' is checked, and a right click raises MouseClick.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private _cbStyle As eCheckBoxStyle
        Public Event CheckValueChanged As EventHandler

        Public Sub New()
            BackColor = Color.Transparent
            AutoCheck = False
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckValueChecked As Object = "Y"
        Public Property CheckValueUnchecked As Object = "N"
        Public Property CheckValueIndeterminate As Object

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _cbStyle
            End Get
            Set(value As eCheckBoxStyle)
                _cbStyle = value
                Invalidate()
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Select Case CheckState
                    Case CheckState.Checked : Return CheckValueChecked
                    Case CheckState.Indeterminate : Return CheckValueIndeterminate
                End Select
                Return CheckValueUnchecked
            End Get
            Set(value As Object)
                If Object.Equals(value, CheckValueChecked) OrElse (TypeOf value Is Boolean AndAlso CBool(value)) Then
                    CheckState = CheckState.Checked
                ElseIf ThreeState AndAlso Object.Equals(value, CheckValueIndeterminate) Then
                    CheckState = CheckState.Indeterminate
                Else
                    CheckState = CheckState.Unchecked
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _cbStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
            If _cbStyle = eCheckBoxStyle.RadioButton Then Return
            If CheckState = CheckState.Unchecked Then
                CheckState = CheckState.Checked
            ElseIf CheckState = CheckState.Checked AndAlso ThreeState Then
                CheckState = CheckState.Indeterminate
            Else
                CheckState = CheckState.Unchecked
            End If
        End Sub

        ' Mono's CheckBox raises no MouseClick for the right button.
        Private _mouseClicked As Boolean
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _mouseClicked = False
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            _mouseClicked = True
            MyBase.OnMouseClick(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right AndAlso Not _mouseClicked AndAlso ClientRectangle.Contains(e.Location) Then OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If _cbStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckBoxX)()
                    If c IsNot Me AndAlso c._cbStyle = eCheckBoxStyle.RadioButton Then c.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            NotifyValue()
        End Sub

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            NotifyValue()
        End Sub

        Private _lastState As CheckState
        Private Sub NotifyValue()
            If CheckState = _lastState Then Return
            _lastState = CheckState
            RaiseEvent CheckValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _cbStyle = eCheckBoxStyle.RadioButton AndAlso Appearance = Appearance.Normal Then
                Dim r As New Rectangle(0, (Height - 13) \ 2, 13, 13)
                Dim bg = BackColor
                Dim p = Parent
                While bg.A < 255 AndAlso p IsNot Nothing
                    bg = p.BackColor : p = p.Parent
                End While
                Using b As New SolidBrush(If(bg.A < 255, SystemColors.Control, bg))
                    e.Graphics.FillRectangle(b, r)
                End Using
                ControlPaint.DrawRadioButton(e.Graphics, r, If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            End If
        End Sub
    End Class

    ''' <summary>A combo box; items are drawn by this control (designers set OwnerDrawFixed), several DropDownColumns are shown side by side.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle
        Public Property DropDownColumns As String = ""
        ''' <summary>
        ''' DropDownColumnsHeaders, WatermarkText, FocusCuesEnabled and RenderBorder are only
        ''' stored; the list draws no column headers and an empty box shows no watermark, unlike
        ''' DotNetBar.
        ''' </summary>
        Public Property DropDownColumnsHeaders As String = ""
        Public Property WatermarkText As String = ""
        Public Property FocusCuesEnabled As Boolean = True
        Public Property RenderBorder As Boolean

        ' .NET clears a bound combo at the first -1; Mono's lands on item 0 then, and clears only at a second -1.
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = value
                If value = -1 AndAlso MyBase.SelectedIndex <> -1 Then MyBase.SelectedIndex = -1
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim item = Items(e.Index)
                Dim txt = GetItemText(item)
                Dim cols = DropDownColumns.Split(","c).Select(Function(c) c.Trim()).Where(Function(c) c <> "").ToArray()
                If cols.Length > 1 AndAlso (e.State And DrawItemState.ComboBoxEdit) = 0 AndAlso TypeOf item Is DataRowView Then
                    Dim drv = CType(item, DataRowView)
                    ' The columns are joined into one text, two spaces apart, only in the open
                    ' list and only for DataRowView items, rather than laid out in aligned columns
                    ' as DotNetBar does; a column the table lacks gives an empty part.
                    txt = String.Join("  ", cols.Select(Function(c) If(drv.Row.Table.Columns.Contains(c), drv(c).ToString(), "")))
                End If
                Dim fc = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, txt, e.Font, e.Bounds, fc, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A panel with a frame and an optional caption.</summary>
    Public Class GroupPanel
        Inherits Panel
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Public ReadOnly Property Style As New ElementStyle
        ''' <summary>
        ''' StyleMouseDown and StyleMouseOver are never painted here, so the panel keeps its Style
        ''' under the mouse, unlike DotNetBar's GroupPanel.
        ''' </summary>
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property DrawTitleBox As Boolean = True

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Style.Paint(e.Graphics, ClientRectangle)
            Dim bc = SchemeColors.Resolve(Style.BorderColor, Style.BorderColorSchemePart)
            If Style.BorderTop = eStyleBorderType.None AndAlso Style.BorderLeft = eStyleBorderType.None Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, If(bc.IsEmpty, SystemColors.ControlDark, bc), ButtonBorderStyle.Solid)
            End If
            If Text <> "" Then
                Dim f = If(Style.Font, Font)
                Dim fc = SchemeColors.Resolve(Style.TextColor, Style.TextColorSchemePart)
                Dim flags = TextFormatFlags.Top Or TextFormatFlags.NoPrefix Or If(Style.TextAlignment = eStyleTextAlignment.Center, TextFormatFlags.HorizontalCenter, If(Style.TextAlignment = eStyleTextAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left))
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(3, 2, Width - 6, f.Height + 2), If(fc.IsEmpty, ForeColor, fc), flags)
            End If
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' WatermarkText is only stored; an empty box shows no watermark, unlike DotNetBar's
        ''' RichTextBoxEx.
        ''' </summary>
        Public Property WatermarkText As String = ""
    End Class

    ''' <summary>A progress bar that can show its Text over the bar.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        ''' <summary>
        ''' ChunkColor, ChunkColor2, TextVisible and Text are only stored: nothing here paints the
        ''' text or colours the bar, unlike DotNetBar's ProgressBarX, which draws the text over the
        ''' bar when TextVisible is True.
        ''' </summary>
        Public Property TextVisible As Boolean

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

    Public Class MaskedTextBoxAdv
        Inherits MaskedTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>Shows its Content control in a pop-up next to TargetControl (on click, or on hover with MouseOver).</summary>
    Public Class Flyout
        Inherits Component
        Private _target As Control
        Private _host As ToolStripDropDown
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Content As Control
        Public Property Parent As Form
        Public Property DropShadow As Boolean
        Public Property DisplayMode As eFlyoutDisplayMode = eFlyoutDisplayMode.MouseClick
        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.Click, AddressOf TargetClick
                    RemoveHandler _target.MouseEnter, AddressOf TargetEnter
                End If
                _target = value
                If _target IsNot Nothing Then
                    AddHandler _target.Click, AddressOf TargetClick
                    AddHandler _target.MouseEnter, AddressOf TargetEnter
                End If
            End Set
        End Property
        Private Sub TargetClick(sender As Object, e As EventArgs)
            If DisplayMode = eFlyoutDisplayMode.MouseClick Then Show()
        End Sub
        Private Sub TargetEnter(sender As Object, e As EventArgs)
            If DisplayMode = eFlyoutDisplayMode.MouseOver OrElse DisplayMode = eFlyoutDisplayMode.MouseHover Then Show()
        End Sub
        Public Sub Show()
            If Content Is Nothing OrElse _target Is Nothing Then Return
            If _host Is Nothing Then
                _host = New ToolStripDropDown With {.Padding = Padding.Empty, .DropShadowEnabled = DropShadow}
                Content.Visible = True
                _host.Items.Add(New ToolStripControlHost(Content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = Content.Size})
            End If
            _host.Show(_target, New Point(0, _target.Height))
        End Sub
        Public Sub Close()
            _host?.Close()
        End Sub
        ' The pop-up (and the Content it took in) goes with the owner's components.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _host?.Dispose() : _host = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>An on/off switch drawn as a sliding button; click toggles Value.</summary>
    Public Class SwitchButton
        Inherits Control
        Private _value As Boolean
        Public Event ValueChanged As EventHandler
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property SwitchWidth As Integer = 28
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property IsReadOnly As Boolean
        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(v As Boolean)
                If v = _value Then Return
                _value = v
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not IsReadOnly Then Value = Not Value
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = ClientRectangle
            e.Graphics.FillRectangle(If(_value, Brushes.SteelBlue, SystemBrushes.ControlDark), r)
            Dim sw = Math.Min(SwitchWidth, Width \ 2)
            Dim knob = If(_value, New Rectangle(Width - sw, 0, sw, Height), New Rectangle(0, 0, sw, Height))
            e.Graphics.FillRectangle(SystemBrushes.ControlLightLight, knob)
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDarkDark, ButtonBorderStyle.Solid)
            Dim tr = If(_value, New Rectangle(0, 0, Width - sw, Height), New Rectangle(sw, 0, Width - sw, Height))
            TextRenderer.DrawText(e.Graphics, If(_value, OnText, OffText), Font, tr, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A slider (track bar) with Value and ValueChanged.</summary>
    Public Class Slider
        Inherits TrackBar
        Public Sub New()
            TickStyle = TickStyle.None
            AutoSize = False
            Maximum = 100
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' LabelVisible and Text are only stored; the slider shows no label, unlike DotNetBar's
        ''' Slider.
        ''' </summary>
        Public Property LabelVisible As Boolean
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
    End Class

    ''' <summary>A horizontal line.</summary>
    Public Class Line
        Inherits Control
        Public Property LineColor As Color = SystemColors.ControlDark
        Public Property Thickness As Integer = 1
        Public Property VerticalLine As Boolean
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using p As New Pen(LineColor, Thickness)
                If VerticalLine Then
                    e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height)
                Else
                    e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
                End If
            End Using
        End Sub
    End Class
End Namespace
