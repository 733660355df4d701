' Plain stand-in for DevExpress.XtraEditors.Controls and .Repository (not served by any registry): only the members lannoLia uses.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Flat
        HotFlat
        UltraFlat
        Simple
        Office2003
        Style3D
        [Single]
    End Enum

    Friend Module BorderStyleMap
        Function ToWin(b As BorderStyles, defaultHasBorder As Boolean) As BorderStyle
            Select Case b
                Case BorderStyles.NoBorder : Return BorderStyle.None
                Case BorderStyles.Style3D : Return BorderStyle.Fixed3D
                Case BorderStyles.Default : Return If(defaultHasBorder, BorderStyle.FixedSingle, BorderStyle.None)
                ' Flat, HotFlat, UltraFlat, Simple, Office2003 and Single all become one plain
                ' single-line border in this stub, whereas DevExpress draws each of these styles
                ' differently.
                Case Else : Return BorderStyle.FixedSingle
            End Select
        End Function
    End Module

    Public Enum ButtonPredefines
        Glyph
        Combo
        Ellipsis
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        CheckBox
        Radio
        SvgRadioButton1
        SvgRadioButton2
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Class CheckBoxOptions
        Private ReadOnly owner As Control
        Private _style As CheckBoxStyle
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Public Property Style As CheckBoxStyle
            Get
                Return _style
            End Get
            Set(value As CheckBoxStyle)
                _style = value
                If owner IsNot Nothing Then owner.Invalidate()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskSettings
        Private ReadOnly values As New Dictionary(Of String, Object)
        ''' <summary>
        ''' In this stub, Set only stores the value and nothing reads the dictionary, so no mask
        ''' reaches the editor's input; in DevExpress these settings control what may be typed.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
            values(name) = value
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>An editor's Properties: settings kept for (and applied to) the control that owns them.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Protected Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.Controls.EditorButton)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Dim si = TryCast(Owner, ISupportInitialize)
            If si IsNot Nothing Then si.BeginInit()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim si = TryCast(Owner, ISupportInitialize)
            If si IsNot Nothing Then si.EndInit()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Sub New()
        End Sub
        Friend Sub New(owner As TextBox)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property EditFormat As New FormatInfo
        ''' <summary>
        ''' With no owner, this stub drops a set length and reads back 0. With an owner, 0 or less
        ''' is stored as 32767, and a new editor reads 32767. In DevExpress, 0 is the default and
        ''' means no limit.
        ''' </summary>
        Public Property MaxLength As Integer
            Get
                Return If(Owner Is Nothing, 0, CType(Owner, TextBox).MaxLength)
            End Get
            Set(value As Integer)
                If Owner IsNot Nothing Then CType(Owner, TextBox).MaxLength = If(value <= 0, 32767, value)
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Sub New()
            CheckBoxOptions = New DevExpress.XtraEditors.Controls.CheckBoxOptions(Nothing)
        End Sub
        Friend Sub New(owner As CheckBox)
            MyBase.New(owner)
            CheckBoxOptions = New DevExpress.XtraEditors.Controls.CheckBoxOptions(owner)
        End Sub
        Public ReadOnly Property CheckBoxOptions As DevExpress.XtraEditors.Controls.CheckBoxOptions
        ''' <summary>Check editors with the same index (0 or more) in one parent act as radio buttons.</summary>
        Public Property RadioGroupIndex As Integer = -1
        Public Property Caption As String
            Get
                Return If(Owner Is Nothing, "", Owner.Text)
            End Get
            Set(value As String)
                If Owner IsNot Nothing Then Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Friend Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        ''' <summary>The combo box's own item list.</summary>
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return CType(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem
        Private _min, _max As Decimal

        Public Sub New()
        End Sub
        Friend Sub New(owner As NumericUpDown)
            MyBase.New(owner)
            ApplyRange()
        End Sub

        ''' <summary>
        ''' In this stub this value is only stored and nothing reads it; in DevExpress, turning it
        ''' off limits the spin editor to whole numbers.
        ''' </summary>
        Public Property IsFloatValue As Boolean = True
        Public ReadOnly Property MaskSettings As New DevExpress.XtraEditors.Mask.MaskSettings

        ''' <summary>MinValue and MaxValue both 0 mean no limits.</summary>
        Public Property MinValue As Decimal
            Get
                Return _min
            End Get
            Set(value As Decimal)
                _min = value
                ApplyRange()
            End Set
        End Property
        Public Property MaxValue As Decimal
            Get
                Return _max
            End Get
            Set(value As Decimal)
                _max = value
                ApplyRange()
            End Set
        End Property

        Friend Function Clamp(v As Decimal) As Decimal
            If _min = 0D AndAlso _max = 0D Then Return v
            Return Math.Max(_min, Math.Min(_max, v))
        End Function

        Private Sub ApplyRange()
            Dim n = TryCast(Owner, NumericUpDown)
            If n Is Nothing Then Return
            Dim free = (_min = 0D AndAlso _max = 0D)
            n.Minimum = Decimal.MinValue
            n.Maximum = If(free, Decimal.MaxValue, Math.Max(_min, _max))
            n.Minimum = If(free, Decimal.MinValue, _min)
        End Sub
    End Class
End Namespace
