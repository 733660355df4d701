' Plain stand-in for DevComponents DotNetBar (not served by any registry): forms, labels, panels and buttons lannoLia uses.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' These three are only stored; the form keeps its standard Windows Forms caption and icon
        ''' whatever they hold, unlike DotNetBar's OfficeForm.
        ''' </summary>
        Public Property EnableGlass As Boolean
        Public Property RenderFormIcon As Boolean = True
        Public Property RenderFormText As Boolean = True
    End Class

    Public Class LabelX
        Inherits Label

        Public Sub New()
            BackColor = Color.Transparent
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Symbol and its colour and size are only stored; the label draws no icon-font symbol,
        ''' unlike DotNetBar's LabelX.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property ImagePosition As eImagePosition
        Public Property Style As eDotNetBarStyle
        Public Property WordWrap As Boolean

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(value As Boolean)
                Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleCenter, ContentAlignment.TopCenter, ContentAlignment.BottomCenter : Return StringAlignment.Center
                    Case ContentAlignment.MiddleRight, ContentAlignment.TopRight, ContentAlignment.BottomRight : Return StringAlignment.Far
                End Select
                Return StringAlignment.Near
            End Get
            Set(value As StringAlignment)
                TextAlign = If(value = StringAlignment.Center, ContentAlignment.MiddleCenter, If(value = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            BackgroundStyle.Paint(e.Graphics, ClientRectangle)
        End Sub
    End Class

    ''' <summary>A panel that paints its Style (colours, border) and its Text.</summary>
    Public Class PanelEx
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Style As New ItemStyleFrame
        ''' <summary>
        ''' StyleMouseDown and StyleMouseOver are never used for painting here, so the panel keeps
        ''' its Style under the mouse, unlike DotNetBar's PanelEx.
        ''' </summary>
        Public ReadOnly Property StyleMouseDown As New ItemStyleFrame
        Public ReadOnly Property StyleMouseOver As New ItemStyleFrame
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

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
            Dim back = Style.BackColor1.Value()
            If back.IsEmpty Then
                MyBase.OnPaintBackground(e)
            Else
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Style.Border <> eBorderType.None Then
                Dim bc = Style.BorderColor.Value()
                If bc.IsEmpty Then bc = SystemColors.ControlDark
                Using p As New Pen(bc, Math.Max(1, Style.BorderWidth))
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            If Text <> "" Then
                Dim fc = Style.ForeColor.Value()
                If fc.IsEmpty Then fc = ForeColor
                Dim r = ClientRectangle
                r.X += Style.MarginLeft : r.Width -= Style.MarginLeft + Style.MarginRight
                Using b As New SolidBrush(fc), sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = Style.LineAlignment}
                    e.Graphics.DrawString(Text, If(Style.Font, Font), b, r, sf)
                End Using
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Base of ButtonX; holds the look settings.</summary>
    Public Class PopupItemControl
        Inherits Button
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>A button; with sub-items it also opens their menu (from the arrow at its right, or on any click with AutoExpandOnClick).</summary>
    Public Class ButtonX
        Inherits PopupItemControl
        Private Const ArrowWidth As Integer = 14
        Private _menu As ContextMenuStrip

        Public Sub New()
            SubItems = New SubItemsCollection(AddressOf Invalidate)
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property AutoExpandOnClick As Boolean
        Public Property AutoCheckOnClick As Boolean
        Public Event CheckedChanged As EventHandler
        Private _checked As Boolean
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BeginGroup As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePosition As eImagePosition
        Public Property ItemAlignment As eItemAlignment
        ''' <summary>
        ''' Shape, Symbol and ColorTable are only stored, and Checked does not change the look; the
        ''' button paints as a plain Windows Forms button, unlike DotNetBar's ButtonX.
        ''' </summary>
        Public Property Shape As ShapeDescriptor
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property SubItemsExpandWidth As Integer

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property ColorTable As eButtonColor

        Private Function OnArrow(x As Integer) As Boolean
            Return SubItems.Count > 0 AndAlso (AutoExpandOnClick OrElse x >= Width - ArrowWidth)
        End Function

        Private _arrowHit As Boolean

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowHit = e.Button = MouseButtons.Left AndAlso OnArrow(e.X)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _arrowHit Then
                _arrowHit = False
                ShowSubItems()
                Return
            End If
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Public Sub ShowSubItems()
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            _menu.Items.Clear()
            ItemMenus.Fill(_menu.Items, SubItems)
            _menu.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If SubItems.Count > 0 Then
                Dim x = Width - ArrowWidth \ 2 - 3, y = Height \ 2
                e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x - 3, y - 1), New Point(x + 4, y - 1), New Point(x, y + 3)})
            End If
        End Sub
    End Class

    ''' <summary>A splitter (the expand button of the real one is left out).</summary>
    Public Class ExpandableSplitter
        Inherits Splitter
        Public Property Style As eSplitterStyle
        Public Property Expandable As Boolean = True
        Public Property ExpandableControl As Control
        ''' <summary>
        ''' The colour settings below are only stored; the splitter paints as a plain Splitter.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColor2 As Color
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class
End Namespace
