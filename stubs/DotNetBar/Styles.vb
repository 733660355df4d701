' Plain stand-in for DevComponents DotNetBar (not served by any registry): enums, styles and helpers lannoLia uses.
Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        [Default]
        Square
        Rounded
        Diagonal
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP = 0
        Office2003 = 1
        VS2005 = 2
        Office2007 = 3
        Office2010 = 4
        Windows7 = 5
        StyleManagerControlled = 6
        Metro = 7
        Office2013 = 8
        Office2016 = 9
        OfficeMobile2014 = 10
    End Enum

    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Silver
        Office2010Blue
        Office2010Black
        Windows7Blue
        Metro
        Office2013
        OfficeMobile2014
        Office2016
        VisualStudio2012Light
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBackground
        BarDockedBackground2
        BarDockedBorder
        ItemBackground
        ItemBackground2
        ItemBorder
        ItemPressedBackground
        ItemPressedBackground2
        ItemSeparator
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        Custom
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        [Double]
        Etched
        Raised
        Inset
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Etched
        Raised
        Sunken
        Bump
        DoubleLine
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eButtonColor
        None = 0
        Flat = 1
        BlueWithBackground = 2
        OrangeWithBackground = 3
        Office2007WithBackground = 4
        Orange = 5
        Magenta = 6
        BlueOrb = 7
        Blue = 8
        Gray = 9
        Office = 10
    End Enum

    Public Enum eButtonStyle
        [Default]
        TextOnlyAlways
        ImageAndText
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eShortcut
        None = 0
        AltDown = &H40028
        AltDownArrow = &H40028
    End Enum

    Public Enum eDockSide
        None
        Left
        Right
        Top
        Bottom
        Document
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum eItemAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eWatermarkBehavior
        HideOnFocus
        HideNonEmpty
        HideNonFocused
        HideNonInteractive
    End Enum

    Public Enum eSplitterStyle
        Office2003
        Office2007
        Mozilla
    End Enum

    Public Enum eTabStripStyle
        Flat
        Office2003
        Office2007Document
        Office2007Dock
        VS2005
    End Enum

    Public Enum eTabStripAlignment
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
        MultilineNoNavigationBox
    End Enum

    Public Enum eToastPosition
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' <summary>Turns a colour-scheme part into a plain system colour.</summary>
    Friend Module SchemeColors
        Friend Function Resolve(c As Color, part As eColorSchemePart) As Color
            If Not c.IsEmpty Then Return c
            Select Case part
                Case eColorSchemePart.PanelBackground, eColorSchemePart.BarBackground, eColorSchemePart.BarDockedBackground,
                     eColorSchemePart.ItemBackground
                    Return SystemColors.Control
                Case eColorSchemePart.PanelBackground2, eColorSchemePart.BarBackground2, eColorSchemePart.BarDockedBackground2,
                     eColorSchemePart.ItemBackground2
                    Return SystemColors.ControlLight
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder, eColorSchemePart.ItemBorder,
                     eColorSchemePart.ItemSeparator
                    Return SystemColors.ControlDark
                Case eColorSchemePart.PanelText, eColorSchemePart.ItemText
                    Return SystemColors.ControlText
                Case eColorSchemePart.ItemPressedBackground, eColorSchemePart.ItemPressedBackground2
                    Return SystemColors.ControlDark
            End Select
            Return Color.Empty
        End Function
    End Module

    ''' <summary>Box style (background, borders, text) of a control or a part of it.</summary>
    Public Class ElementStyle
        Inherits System.ComponentModel.Component
        Public Property Name As String = ""
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer = 1
        Public Property BorderBottomWidth As Integer = 1
        Public Property BorderLeftWidth As Integer = 1
        Public Property BorderRightWidth As Integer = 1
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment = eStyleTextAlignment.Center
        Public Property Font As Font

        ''' <summary>Fills the background and draws the borders this style sets.</summary>
        Friend Sub Paint(g As Graphics, r As Rectangle)
            ' Only the first back colour is filled. BackColor2, BackColorGradientAngle and
            ' CornerType have no effect in this stub, unlike DotNetBar, which paints a gradient
            ' and rounded or diagonal corners.
            Dim back = SchemeColors.Resolve(BackColor, BackColorSchemePart)
            If Not back.IsEmpty AndAlso back.A > 0 Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, r)
                End Using
            End If
            Dim bc = SchemeColors.Resolve(BorderColor, BorderColorSchemePart)
            If bc.IsEmpty Then bc = SystemColors.ControlDark
            Using p As New Pen(bc)
                ' Every border type other than None is drawn as the same solid line, so Dash, Dot,
                ' Double, Etched and the rest look alike here, unlike DotNetBar, which draws each
                ' kind differently.
                If BorderTop <> eStyleBorderType.None Then p.Width = BorderTopWidth : g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                If BorderBottom <> eStyleBorderType.None Then p.Width = BorderBottomWidth : g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                If BorderLeft <> eStyleBorderType.None Then p.Width = BorderLeftWidth : g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                If BorderRight <> eStyleBorderType.None Then p.Width = BorderRightWidth : g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub
    End Class

    ''' <summary>A colour given either directly or as a colour-scheme part.</summary>
    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
        Public Property Alpha As Integer = 255
        Friend Function Value() As Color
            Return SchemeColors.Resolve(Color, ColorSchemePart)
        End Function
    End Class

    ''' <summary>Style of a PanelEx.</summary>
    Public Class ItemStyleFrame
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderWidth As Integer = 1
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public Property Font As Font
        Public Property MarginLeft As Integer
        Public Property MarginRight As Integer
        Public Property WordWrap As Boolean
    End Class

    Public MustInherit Class ShapeDescriptor
    End Class

    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
        Public Property CornerDiameter As Integer
        Public Sub New()
        End Sub
        Public Sub New(cornerDiameter As Integer)
            Me.CornerDiameter = cornerDiameter
        End Sub
    End Class

    ''' <summary>Application-wide look; this stand-in keeps the plain WinForms look.</summary>
    Public Class StyleManager
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

    ''' <summary>A short message shown over a control that closes by itself.</summary>
    Public NotInheritable Class ToastNotification
        Public Shared Property DefaultTimeoutInterval As Integer = 2000

        Public Shared Sub Show(parent As Control, message As String, Optional position As eToastPosition = eToastPosition.MiddleCenter)
            Show(parent, message, Nothing, DefaultTimeoutInterval, position)
        End Sub

        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutInterval As Integer, Optional position As eToastPosition = eToastPosition.MiddleCenter)
            If parent Is Nothing Then Return
            ' The image argument is never used, so only the text shows in this stub, unlike
            ' DotNetBar, which draws the image beside the message.
            Dim lbl As New Label With {.Text = message, .AutoSize = True, .BackColor = Color.FromArgb(64, 64, 64), .ForeColor = Color.White,
                .Padding = New Padding(12), .Font = New Font(parent.Font.FontFamily, 11.0F, FontStyle.Bold)}
            parent.Controls.Add(lbl)
            Dim x = (parent.ClientSize.Width - lbl.Width) \ 2, y = (parent.ClientSize.Height - lbl.Height) \ 2
            Select Case position
                Case eToastPosition.TopLeft, eToastPosition.MiddleLeft, eToastPosition.BottomLeft : x = 8
                Case eToastPosition.TopRight, eToastPosition.MiddleRight, eToastPosition.BottomRight : x = parent.ClientSize.Width - lbl.Width - 8
            End Select
            Select Case position
                Case eToastPosition.TopLeft, eToastPosition.TopCenter, eToastPosition.TopRight : y = 8
                Case eToastPosition.BottomLeft, eToastPosition.BottomCenter, eToastPosition.BottomRight : y = parent.ClientSize.Height - lbl.Height - 8
            End Select
            lbl.Location = New Point(Math.Max(0, x), Math.Max(0, y))
            lbl.BringToFront()
            Dim t As New Timer With {.Interval = Math.Max(100, timeoutInterval)}
            AddHandler t.Tick, Sub()
                                   t.Stop() : t.Dispose()
                                   parent.Controls.Remove(lbl) : lbl.Dispose()
                               End Sub
            t.Start()
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public Property CanvasColor As Color
        Public Property BaseColor As Color
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
    End Class
End Namespace
