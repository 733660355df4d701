' Plain stand-in for DevExpress.XtraEditors (not served by any registry): only the members lannoLia uses.
' Each editor is the WinForms control it resembles; Properties/Appearance settings go to that control.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly owner As ButtonBase
        Friend Sub New(owner As ButtonBase)
            Me.owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return owner.Image
            End Get
            Set(value As Image)
                owner.Image = value
                owner.ImageAlign = ContentAlignment.MiddleLeft
                owner.TextImageRelation = TextImageRelation.ImageBeforeText
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Sub New()
            Appearance = New AppearanceObject(Me)
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
    End Class

    ''' <summary>A button with an arrow part on its right: a click there raises ArrowButtonClick instead of Click.</summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Private Const ArrowWidth As Integer = 16

        Public Event ArrowButtonClick As EventHandler
        ''' <summary>Shown under the button when its arrow is clicked.</summary>
        Public Property DropDownControl As XtraBars.PopupMenu

        Public Sub New()
            Padding = New Padding(0, 0, ArrowWidth, 0)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim p = PointToClient(Control.MousePosition)
            If ClientRectangle.Contains(p) AndAlso p.X >= Width - ArrowWidth Then
                RaiseEvent ArrowButtonClick(Me, e)
                If DropDownControl IsNot Nothing Then DropDownControl.ShowPopup(PointToScreen(New Point(0, Height)))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x = Width - ArrowWidth
            Dim cy = Height \ 2
            Using pen As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawLine(pen, x, 4, x, Height - 5)
            End Using
            Dim pts = {New Point(x + 4, cy - 2), New Point(x + 12, cy - 2), New Point(x + 8, cy + 2)}
            Using br As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(br, pts)
            End Using
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox
        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemTextEdit
    End Class

    ''' <summary>A check box; with Properties.RadioGroupIndex set, the boxes of one parent sharing it act as radio buttons.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements ISupportInitialize
        Private initializing As Boolean

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = (value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso CBool(value))
            End Set
        End Property

        Private ReadOnly Property InGroup As Boolean
            Get
                Return Properties IsNot Nothing AndAlso Properties.RadioGroupIndex >= 0
            End Get
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso InGroup AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim o = TryCast(c, CheckEdit)
                    If o IsNot Nothing AndAlso o IsNot Me AndAlso o.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then o.Checked = False
                Next
            End If
            ' As in DevExpress, a value set between the designer's BeginInit and EndInit raises no CheckedChanged.
            If Not initializing Then MyBase.OnCheckedChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If Checked AndAlso InGroup Then
                ' A checked radio stays checked when clicked again.
                AutoCheck = False
                MyBase.OnClick(e)
                AutoCheck = True
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        ''' <summary>
        ''' Radio and both Svg styles all draw the same plain Windows radio glyph in this stub, not
        ''' DevExpress's own skinned or vector glyphs.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim st = If(Properties Is Nothing, CheckBoxStyle.Default, Properties.CheckBoxOptions.Style)
            If st = CheckBoxStyle.Default OrElse st = CheckBoxStyle.CheckBox Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim bg = BackColor
            If bg.A < 255 AndAlso Parent IsNot Nothing Then bg = Parent.BackColor
            e.Graphics.Clear(bg)
            Dim sz = 13
            Dim state = If(Checked, ButtonState.Checked, ButtonState.Normal)
            If Not Enabled Then state = state Or ButtonState.Inactive
            ControlPaint.DrawRadioButton(e.Graphics, 1, (Height - sz) \ 2, sz, sz, state)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(sz + 4, 0, Width - sz - 4, Height),
                                  If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemComboBox
    End Class

    Public Class DateEdit
        Inherits DateTimePicker
        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        Public Property DateTime As Date
            Get
                Return Value
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                ' In this stub, Nothing or DBNull leaves the shown date unchanged and EditValue
                ' never reads back as Nothing, whereas a DevExpress DateEdit accepts a null value
                ' and shows an empty editor.
                If value IsNot Nothing AndAlso value IsNot DBNull.Value Then Me.Value = CDate(value)
            End Set
        End Property
    End Class

    Public Class SpinEdit
        Inherits NumericUpDown
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New RepositoryItemSpinEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit

        ''' <summary>Out-of-range values are brought into range instead of failing.</summary>
        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(value As Decimal)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = If(value Is Nothing OrElse value Is DBNull.Value OrElse CStr(value) = "", 0D, CDec(value))
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class CheckedListBoxItem
        Friend owner As CheckedListBoxControl
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object

        ''' <summary>
        ''' In this stub, a state set before the item is added to a list is dropped and reads back
        ''' Unchecked; a DevExpress item keeps its own check state and carries it into the list.
        ''' </summary>
        Public Property CheckState As CheckState
            Get
                Dim i = Index()
                If i < 0 Then Return CheckState.Unchecked
                If i = owner.pendingIndex Then Return owner.pendingState
                Return owner.GetItemCheckState(i)
            End Get
            Set(value As CheckState)
                Dim i = Index()
                If i >= 0 Then owner.SetItemCheckState(i, value)
            End Set
        End Property

        Private Function Index() As Integer
            If owner Is Nothing Then Return -1
            Return owner.BaseItems.IndexOf(Me)
        End Function

        Public Overrides Function ToString() As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Private ReadOnly owner As CheckedListBoxControl
        Friend Sub New(owner As CheckedListBoxControl)
            Me.owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As CheckedListBoxItem
            Get
                Return CType(owner.BaseItems(index), CheckedListBoxItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return owner.BaseItems.Count
            End Get
        End Property
        Public Function Add(value As Object) As Integer
            Dim it = TryCast(value, CheckedListBoxItem)
            If it Is Nothing Then it = New CheckedListBoxItem(value)
            it.owner = owner
            Return owner.BaseItems.Add(it)
        End Function
        Public Sub Clear()
            owner.BaseItems.Clear()
        End Sub
    End Class

    ''' <summary>A checked list whose items read their new state while ItemCheck runs (as DevExpress raises it after the change).</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Shadows Event ItemCheck As ItemCheckEventHandler

        Public Sub New()
            CheckOnClick = True
            Appearance = New AppearanceObject(Me)
            Items = New CheckedListBoxItemCollection(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection

        Friend ReadOnly Property BaseItems As CheckedListBox.ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        ' While ItemCheck runs, the item being changed already reads as its new state.
        Friend pendingIndex As Integer = -1
        Friend pendingState As CheckState

        Protected Overrides Sub OnItemCheck(ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            pendingIndex = ice.Index
            pendingState = ice.NewValue
            Try
                RaiseEvent ItemCheck(Me, ice)
            Finally
                pendingIndex = -1
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As BorderStyles

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            BorderStyle = BorderStyles.Default
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = BorderStyleMap.ToWin(value, True)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' In this stub the caption appearance is tied to no control, so its settings never change
        ''' how the caption looks, unlike DevExpress; CustomHeaderButtonsLocation is only stored.
        ''' </summary>
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property CustomHeaderButtonsLocation As GroupElementLocation

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
