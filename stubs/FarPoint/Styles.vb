' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' Borders, named styles, skins and the renderer settings the designers assign (kept, mostly not drawn).
Namespace FarPoint.Win
    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color = Color.Black
        Public Property Width As Integer = 1
        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
        Public Sub New(color As Color, width As Integer)
            Me.Style = ComplexBorderSideStyle.ThinLine
            Me.Color = color
            Me.Width = width
        End Sub
    End Class

    ' Common base of the cell borders: one side each (Nothing or None = not drawn).
    Public MustInherit Class BorderBase
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
    End Class

    Public Class ComplexBorder
        Inherits BorderBase
        Public Sub New(all As ComplexBorderSide)
            Left = all : Top = all : Right = all : Bottom = all
        End Sub
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        ''' <summary>
        ''' The two diagonal sides are dropped here, so no diagonal line is kept or drawn, unlike
        ''' FarPoint Spread, whose ComplexBorder keeps diagonal sides and can draw them.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonalUp As ComplexBorderSide, diagonalDown As ComplexBorderSide)
            Me.New(left, top, right, bottom)
        End Sub
        ''' <summary>
        ''' The diagonal side and the diagonalUp and diagonalDown flags are ignored in this stub,
        ''' whereas FarPoint Spread draws whichever diagonals the flags turn on.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
    End Class

    Public Class LineBorder
        Inherits BorderBase
        Public Sub New(color As Color)
            Me.New(color, 1, True, True, True, True)
        End Sub
        Public Sub New(color As Color, thickness As Integer)
            Me.New(color, thickness, True, True, True, True)
        End Sub
        Public Sub New(color As Color, thickness As Integer, left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            Dim s As New ComplexBorderSide(color, thickness)
            If left Then Me.Left = s
            If top Then Me.Top = s
            If right Then Me.Right = s
            If bottom Then Me.Bottom = s
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    ' A style: the settings a cell, row, column or area inherits when it has none of its own.
    Public Class StyleInfo
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property CellType As FarPoint.Win.Spread.CellType.ICellType
        Public Property Border As FarPoint.Win.BorderBase
        Public Property Locked As Boolean
        Public Property Renderer As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Public Property Parent As String = ""
        Public Property NoteIndicatorColor As Color = Color.Red
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Name = name
            Me.Parent = parent
        End Sub
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
        Public Overloads Sub AddRange(styles As NamedStyle())
            MyBase.AddRange(styles)
        End Sub
    End Class

    Public Class GridLine
        Public Property Type As GridLineType = GridLineType.Flat
        Public Property Color As Color = Color.FromArgb(208, 215, 229)
        Public Sub New()
        End Sub
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type
            Me.Color = color
        End Sub
        ''' <summary>
        ''' highlight and shadow are ignored here, so the line keeps only type and color, while
        ''' FarPoint Spread's GridLine keeps both as its highlight and shadow colors.
        ''' </summary>
        Public Sub New(type As GridLineType, color As Color, highlight As Color, shadow As Color)
            Me.New(type, color)
        End Sub
        Public Sub New(type As GridLineType, color As Color, highlight As Color, shadow As Color, width As Integer)
            Me.New(type, color)
        End Sub
    End Class

    ' The look settings the designers give the renderers; the stand-in keeps them and draws plainly.
    Public Class RendererSettings
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property LightColor As Color
        Public Property DarkColor As Color
        Public Property TextRotationAngle As Double
        Public Property HorizontalAlignment As FarPoint.Win.HorizontalAlignment
        Public Property VerticalAlignment As FarPoint.Win.VerticalAlignment
        Public Property ActiveFontStyle As FontStyle
        Public Property RightToLeft As RightToLeft
        Public Property PictureZoomEffect As Boolean
        Public Property ZoomFactor As Single = 1.0F
        Public Property ArrowColor As Color
        Public Property TrackBarBackColor As Color
        Public Property BorderActiveColor As Color
        Public Property BorderColor As Color
        Public Property ArrowColorEnabled As Color
        Public Property ArrowColorDisabled As Color
        Public Property SplitBarBackgroundColor As Color
        Public Property Color As Color
        Public Property Thickness As Integer = 1
    End Class
    Public Class EnhancedScrollBarRenderer
        Inherits RendererSettings
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Only arrowColor is kept; the hovered, selected, track, thumb and button colors are
        ''' dropped, unlike FarPoint Spread, whose enhanced scroll bar renderer keeps and paints
        ''' with each of them.
        ''' </summary>
        Public Sub New(arrowColor As Color, arrowHoveredColor As Color, arrowSelectedColor As Color, trackColor As Color, trackHoveredColor As Color, trackSelectedColor As Color, thumbColor As Color, thumbHoveredColor As Color, thumbSelectedColor As Color, buttonColor As Color, buttonHoveredColor As Color)
            Me.ArrowColor = arrowColor
        End Sub
    End Class
    Public Class FlatScrollBarRenderer
        Inherits RendererSettings
    End Class
    Public Class EnhancedFocusIndicatorRenderer
        Inherits RendererSettings
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer)
            Me.Thickness = thickness
        End Sub
        Public Sub New(color As Color, thickness As Integer)
            Me.Color = color
            Me.Thickness = thickness
        End Sub
    End Class
    Public Class FlatFocusIndicatorRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatSelectionRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatInterfaceRenderer
        Inherits RendererSettings
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String
        Public Sub New(names As String)
            Me.Names = names
        End Sub
    End Class

    Public Class StatusBarSkin
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomSliderTrackColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomButtonHoverColor As Color
    End Class

    Public Class SpreadSkin
        Public Property Name As String = ""
        Public Property StatusBarSkin As StatusBarSkin
        Public Property SelectionRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property FocusRenderer As Object
        Public Property DefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property CornerFooterDefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
        Public Property HeaderBackColor As Color = SystemColors.Control
        Public Sub New()
        End Sub
        Friend Sub New(name As String, header As Color)
            Me.Name = name
            HeaderBackColor = header
        End Sub
    End Class

    ''' <summary>
    ''' Each predefined skin here holds only a name and a header back color, with every style and
    ''' renderer left Nothing, while FarPoint Spread's predefined skins also set the cell, header
    ''' and renderer look.
    ''' </summary>
    Public NotInheritable Class DefaultSpreadSkins
        Public Shared ReadOnly Property Office2007 As New SpreadSkin("Office2007", Color.FromArgb(228, 236, 247))
        Public Shared ReadOnly Property Office2016White As New SpreadSkin("Office2016White", Color.White)
        Public Shared ReadOnly Property Office2016Colorful As New SpreadSkin("Office2016Colorful", Color.FromArgb(243, 243, 243))
        Public Shared ReadOnly Property [Default] As New SpreadSkin("Default", SystemColors.Control)
    End Class

    ' The sheet-level skin (SheetView.ActiveSkin).
    Public Class SheetSkin
        Public Property Name As String = ""
    End Class
    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly Property [Default] As New SheetSkin With {.Name = "Default"}
    End Class
End Namespace
