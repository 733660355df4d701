' Replacement for the maker's library cspModComSpread (tree rows), written from its callers in lannoLia:
' a node row with a +/- button cell and the sub rows under it, opened and closed by the button.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Namespace cspModComSpread
    Partial Public Module modComSpread
#Region "tree rows (a node row with a +/- button and the sub rows under it)"
        Private Class NodeTag
            Public Key As String
            Public IsSub As Boolean
            Public Expanded As Boolean = True
            Public Plus As Image, Minus As Image
        End Class

        ''' <summary>Makes (row, col) the +/- button of node key; its sub rows come from sNode_SubCreate.</summary>
        Public Sub sNode_Create(sheet As SheetView, row As Integer, col As Integer, key As String, text As String,
                                imgPlus As Image, imgMinus As Image, tag As Object)
            Dim n As New NodeTag With {.Key = key, .Plus = imgPlus, .Minus = imgMinus}
            sheet.Rows(row).Tag = n
            sheet.Cells(row, col).CellType = New ButtonCellType With {.Text = text, .Picture = imgMinus}
        End Sub

        ''' <summary>Marks row as a sub row of node key, showing text in col.</summary>
        Public Sub sNode_SubCreate(sheet As SheetView, row As Integer, col As Integer, key As String, text As String, foreColor As Color)
            sheet.Rows(row).Tag = New NodeTag With {.Key = key, .IsSub = True}
            sheet.Cells(row, col).Value = text
            sheet.Cells(row, col).ForeColor = foreColor
        End Sub

        Private Sub SetNode(sheet As SheetView, row As Integer, col As Integer, expanded As Boolean)
            Dim n = TryCast(sheet.Rows(row).Tag, NodeTag)
            If n Is Nothing OrElse n.IsSub Then Return
            n.Expanded = expanded
            Dim bt = TryCast(sheet.Cells(row, col).CellType, ButtonCellType)
            If bt IsNot Nothing Then bt.Picture = If(expanded, n.Minus, n.Plus)
            For r = row + 1 To sheet.RowCount - 1
                Dim s = TryCast(sheet.Rows(r).Tag, NodeTag)
                If s Is Nothing OrElse Not s.IsSub OrElse s.Key <> n.Key Then Exit For
                sheet.Rows(r).Visible = expanded
            Next
        End Sub

        ''' <summary>From startRow on, collapses (mode 0) or expands (mode 1) every node whose button is in col.</summary>
        Public Sub sNode_HideMode(sheet As SheetView, startRow As Integer, col As Integer, mode As Integer)
            For r = startRow To sheet.RowCount - 1
                SetNode(sheet, r, col, mode <> 0)
            Next
        End Sub

        ''' <summary>ButtonClicked handler: a click on a node's button opens or closes its sub rows.</summary>
        Public Sub sNode_ButtonClickedEvent(sender As Object, e As EditorNotifyEventArgs)
            Dim spr = TryCast(sender, FpSpread)
            If spr Is Nothing Then Return
            Dim sheet = spr.ActiveSheet
            Dim n = TryCast(sheet.Rows(e.Row).Tag, NodeTag)
            If n Is Nothing OrElse n.IsSub OrElse Not TypeOf sheet.Cells(e.Row, e.Column).CellType Is ButtonCellType Then Return
            SetNode(sheet, e.Row, e.Column, Not n.Expanded)
        End Sub
#End Region

    End Module
End Namespace
