' Replacement for the maker's library cspControls (SpreadSizeControl, userFontController), written from their
' callers in lannoLia.
Namespace cspControls
    ''' <summary>Two number boxes that set the font size and row height of every sheet of a spread.</summary>
    Public Class SpreadSizeControl
        Inherits UserControl

        Public Event FontSizeChanged(sender As Object, e As EventArgs)
        Public Event RowHeightChanged(sender As Object, e As EventArgs)

        Private ReadOnly numFont As New NumericUpDown With {.Minimum = 5, .Maximum = 40, .Value = 9, .Width = 50}
        Private ReadOnly numRow As New NumericUpDown With {.Minimum = 8, .Maximum = 200, .Value = 20, .Width = 50}
        Private _spread As Control

        Public Sub New()
            Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
            p.Controls.Add(New Label With {.Text = "글자", .AutoSize = True, .Margin = New Padding(3, 6, 0, 0)})
            p.Controls.Add(numFont)
            p.Controls.Add(New Label With {.Text = "행높이", .AutoSize = True, .Margin = New Padding(3, 6, 0, 0)})
            p.Controls.Add(numRow)
            Controls.Add(p)
            AddHandler numFont.ValueChanged, Sub()
                                                 ApplyFont()
                                                 RaiseEvent FontSizeChanged(Me, EventArgs.Empty)
                                             End Sub
            AddHandler numRow.ValueChanged, Sub()
                                                ApplyRowHeight()
                                                RaiseEvent RowHeightChanged(Me, EventArgs.Empty)
                                            End Sub
        End Sub

        Public Property Spread As Control
            Get
                Return _spread
            End Get
            Set(value As Control)
                _spread = TryCast(value, FarPoint.Win.Spread.FpSpread)
            End Set
        End Property

        Public Property FontSize As Integer
            Get
                Return CInt(numFont.Value)
            End Get
            Set(value As Integer)
                numFont.Value = Math.Max(numFont.Minimum, Math.Min(numFont.Maximum, value))
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return CInt(numRow.Value)
            End Get
            Set(value As Integer)
                numRow.Value = Math.Max(numRow.Minimum, Math.Min(numRow.Maximum, value))
            End Set
        End Property

        Private Sub ApplyFont()
            If _spread Is Nothing Then Return
            _spread.Font = New Font(_spread.Font.FontFamily, FontSize, _spread.Font.Style)
            _spread.Invalidate()
        End Sub

        Private Sub ApplyRowHeight()
            Dim spr = TryCast(_spread, FarPoint.Win.Spread.FpSpread)
            If spr Is Nothing Then Return
            For Each sheet As FarPoint.Win.Spread.SheetView In spr.Sheets
                For r As Integer = 0 To sheet.RowCount - 1
                    sheet.Rows(r).Height = RowHeight
                Next
            Next
            spr.Invalidate()
        End Sub
    End Class

    ''' <summary>Font chooser panel; lannoLia only declares it.</summary>
    Public Class userFontController
        Inherits UserControl
    End Class
End Namespace
