' Plain stand-in for DevExpress.Utils, .Utils.Layout and .LookAndFeel (not served by any registry): only the members lannoLia uses.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    ''' <summary>Font and colours; when tied to a control, setting them sets the control's own.</summary>
    Public Class AppearanceObject
        Private ReadOnly target As Control
        Private _font As Font
        Private _fore As Color = Color.Empty
        Private _back As Color = Color.Empty
        Private _border As Color = Color.Empty

        Public Sub New(Optional target As Control = Nothing)
            Me.target = target
        End Sub

        ''' <summary>
        ''' Nothing in this stub sets or reads these flags, so they stay False after Font or a
        ''' colour is set, whereas DevExpress turns the matching Use flag on when the value is set.
        ''' </summary>
        Public ReadOnly Property Options As New AppearanceOptions

        Public Property Font As Font
            Get
                If _font Is Nothing AndAlso target IsNot Nothing Then Return target.Font
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If target IsNot Nothing Then target.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If _fore.IsEmpty AndAlso target IsNot Nothing Then Return target.ForeColor
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                If target IsNot Nothing Then target.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                If _back.IsEmpty AndAlso target IsNot Nothing Then Return target.BackColor
                Return _back
            End Get
            Set(value As Color)
                _back = value
                If target IsNot Nothing Then target.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' In this stub the colour is only stored and nothing draws a border with it, unlike
        ''' DevExpress.
        ''' </summary>
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value
                If target IsNot Nothing Then target.Invalidate()
            End Set
        End Property
    End Class

    Public Class FormatInfo
        ''' <summary>
        ''' Nothing in this stub formats a value by FormatType or FormatString, unlike DevExpress,
        ''' which applies them to the editor's value.
        ''' </summary>
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class

    ''' <summary>A panel shown over a form; Visible shows and hides it.</summary>
    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' In this stub, SkinName and UseDefaultLookAndFeel are only stored and no control is painted
    ''' by them, unlike DevExpress skins.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.Utils.Layout
    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
        TopDown
        BottomUp
    End Enum

    ''' <summary>Lays its children out one after another, as FlowLayoutPanel does without wrapping.</summary>
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _dir As StackPanelLayoutDirection
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles

        Public Sub New()
            WrapContents = False
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _dir
            End Get
            Set(value As StackPanelLayoutDirection)
                _dir = value
                Select Case value
                    Case StackPanelLayoutDirection.RightToLeft : FlowDirection = FlowDirection.RightToLeft
                    Case StackPanelLayoutDirection.TopDown : FlowDirection = FlowDirection.TopDown
                    Case StackPanelLayoutDirection.BottomUp : FlowDirection = FlowDirection.BottomUp
                    Case Else : FlowDirection = FlowDirection.LeftToRight
                End Select
            End Set
        End Property

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyleMap.ToWin(value, False)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
