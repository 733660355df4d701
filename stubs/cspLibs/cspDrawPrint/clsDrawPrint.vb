' Replacement for the maker's library cspDrawPrint (clsDrawPrint), written from its callers in lannoLia:
' draws text, boxes and pictures on a PrintDocument page laid out on a grid of cells.
Imports System.Drawing.Printing

Namespace cspDrawPrint
    Public Class clsDrawPrint
        Private g As Graphics
        Private area As RectangleF
        Private cellW As Single = 1, cellH As Single = 1
        Private curFont As New Font("바탕", 10)
        Private textScale As Single = 1

        ''' <summary>Divides the page of e into cols across and rows down; offX/offY shift it (1/100 inch).</summary>
        Public Sub Set_Position(e As PrintPageEventArgs, cols As Single, rows As Single, offX As Single, offY As Single)
            g = e.Graphics
            ' mono's printer page (not a 96 dpi preview bitmap) places text in points (1/72 in) while lines use 1/100 in,
            ' and clips it in the other unit, so text is moved and not clipped.
            textScale = If(Type.GetType("Mono.Runtime") IsNot Nothing AndAlso g.DpiX <> 96, 0.72F, 1.0F)
            area = New RectangleF(e.PageBounds.Left + offX, e.PageBounds.Top + offY, e.PageBounds.Width, e.PageBounds.Height)
            cellW = area.Width / cols
            cellH = area.Height / rows
        End Sub

        ''' <summary>Sets the font used by the later text calls.</summary>
        Public Sub Font(name As String, size As Single, style As FontStyle, unit As GraphicsUnit, Optional charSet As Byte = 1)
            curFont = New Font(name, size, style, unit, charSet)
        End Sub

        Private Function Cell(x1 As Single, y1 As Single, x2 As Single, y2 As Single) As RectangleF
            Return New RectangleF(area.Left + x1 * cellW, area.Top + y1 * cellH, (x2 - x1) * cellW, (y2 - y1) * cellH)
        End Function

        ''' <summary>Writes text in the cell band y1-y2 down, x1-x2 across. align "L", "C" or "R";
        ''' singleLine -1 keeps it on one line; vPos places it down the band (0 top, 0.5 middle).</summary>
        Public Sub myCelText_ForVB(text As String, y1 As Single, y2 As Single, x1 As Single, x2 As Single, align As String,
                                   Optional padX As Single = 0, Optional padY As Single = 0, Optional foreColor As Object = Nothing,
                                   Optional singleLine As Integer = 0, Optional backColor As Object = Nothing,
                                   Optional vPos As Single = 0)
            If g Is Nothing Then Return
            Dim r = Cell(x1, y1, x2, y2)
            If backColor IsNot Nothing Then
                Using b As New SolidBrush(CType(backColor, Color))
                    g.FillRectangle(b, r)
                End Using
            End If
            r = New RectangleF(r.Left + padX, r.Top + padY, Math.Max(1, r.Width - 2 * padX), Math.Max(1, r.Height - padY))
            r = New RectangleF(r.Left * textScale, r.Top * textScale, r.Width, r.Height)
            Dim sf As New StringFormat
            Select Case UCase(align)
                Case "C" : sf.Alignment = StringAlignment.Center
                Case "R" : sf.Alignment = StringAlignment.Far
                Case Else : sf.Alignment = StringAlignment.Near
            End Select
            sf.FormatFlags = StringFormatFlags.NoClip Or If(singleLine <> 0, StringFormatFlags.NoWrap, 0)
            Dim h = g.MeasureString(If(text, ""), curFont, CInt(r.Width), sf).Height
            Dim top = r.Top + Math.Max(0, (r.Height - h) * vPos)
            Using b As New SolidBrush(If(foreColor Is Nothing, Color.Black, CType(foreColor, Color)))
                g.DrawString(If(text, ""), curFont, b, New RectangleF(r.Left, top, r.Width, Math.Max(h, r.Bottom - top)), sf)
            End Using
        End Sub

        ''' <summary>Draws a box from (x1, y1) to (x2, y2), across then down.</summary>
        Public Sub myDrawBox(x1 As Single, y1 As Single, x2 As Single, y2 As Single, Optional penWidth As Single = 1)
            If g Is Nothing Then Return
            Dim r = Cell(x1, y1, x2, y2)
            Using p As New Pen(Color.Black, penWidth)
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
        End Sub

        ''' <summary>Draws img centred in the box (x1, y1)-(x2, y2) keeping its proportions, inside the given padding.</summary>
        Public Sub myDrawPic(img As Image, x1 As Single, y1 As Single, x2 As Single, y2 As Single,
                             padL As Single, padT As Single, padR As Single, padB As Single)
            If g Is Nothing OrElse img Is Nothing Then Return
            Dim r = Cell(x1, y1, x2, y2)
            r = New RectangleF(r.Left + padL, r.Top + padT, r.Width - padL - padR, r.Height - padT - padB)
            Dim k = Math.Min(r.Width / img.Width, r.Height / img.Height)
            Dim w = img.Width * k, h = img.Height * k
            g.DrawImage(img, r.Left + (r.Width - w) / 2, r.Top + (r.Height - h) / 2, w, h)
        End Sub
    End Class
End Namespace
