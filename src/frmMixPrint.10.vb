' Sets up the list spreadsheet and tab strip on the mixed-print form. Clicking the column header
' toggles every checkbox in column C, and the header cell's Tag keeps the toggle state. When the
' tab changes and FormLoadChk is set, the handler picks the sheet for TabGubun and clears its
' rows. It then calls SetTabItemsVisible, SetPrintMaesu and SetPrintButton in that order, so the
' controls match the selected tab.
Imports FarPoint.Win.Spread
Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If e.ColumnHeader = True And e.Button = MouseButtons.Left Then
            Dim sh = sprList.ActiveSheet
            If sh.RowCount = 0 Then Exit Sub

            ' The Tag stores the last toggle. A blank or "0" Tag becomes "1" and unchecks every
            ' box, and a "1" becomes "0" and checks them all.
            Dim Vl = Trim(sh.ColumnHeader.Cells(0, sh.Columns("C").Index).Tag)
            Vl = IIf(Vl = "1", "0", "1")

            sh.ColumnHeader.Cells(0, sh.Columns("C").Index).Tag = Vl
            For ix = 0 To sh.RowCount - 1
                ' Only checkbox cells are set, so rows whose C cell has another cell type keep
                ' their value.
                If TypeOf sh.Cells(ix, sh.Columns("C").Index).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                    sh.Cells(ix, sh.Columns("C").Index).Value = IIf(Vl = "1", False, True)
                End If
            Next
        End If
    End Sub

    Private Sub stabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles stabList.SelectedTabChanged
        If FormLoadChk Then
            ' 투약 and 약카드 share sheet 1, and 표지 uses sheet 4 even though its enum value is 5. 첩약
            ' matches no case, so the current sheet stays active.
            Select Case TabGubun
                Case SelectedTab.수액
                    sprList.ActiveSheetIndex = 0
                Case SelectedTab.투약, SelectedTab.약카드
                    sprList.ActiveSheetIndex = 1
                Case SelectedTab.주사
                    sprList.ActiveSheetIndex = 2
                Case SelectedTab.표지
                    sprList.ActiveSheetIndex = 4
            End Select

            ' The rows are cleared, so the chosen sheet shows nothing until it is loaded again.
            sprList.ActiveSheet.RowCount = 0
            SetTabItemsVisible()
            SetPrintMaesu()
            SetPrintButton()
        End If
    End Sub

    Private Sub SetTabItemsVisible()
        spnlGubun.Visible = (TabGubun = SelectedTab.투약)
        ' The 용법 combo is filled before it is shown, and only for 투약 when ToyakMethod is "Y".
        If TabGubun = SelectedTab.투약 And ToyakMethod = "Y" Then YongbupComboSet()
        lblYongbup.Visible = (TabGubun = SelectedTab.투약 And ToyakMethod = "Y")
        cmbYongbup.Visible = lblYongbup.Visible
    End Sub

    Private Sub SetPrintMaesu()
        ' 투약,수액,주사 =>  매수 Show 
        ' 표지 =>  매수 Show  & 일자
        sePrintMaesu.Visible = True
        dtiEymd.Visible = (TabGubun = SelectedTab.표지)

        Select Case TabGubun
            Case SelectedTab.표지, SelectedTab.수액, SelectedTab.주사
                sePrintMaesu.Value = MixPrintMaesu
            Case SelectedTab.투약
                sePrintMaesu.Value = ToyakPrintMaesu
            Case SelectedTab.첩약
                sePrintMaesu.Visible = False
            ' 약카드 has an empty case, so the count stays visible and keeps its previous value.
            Case SelectedTab.약카드
        End Select
    End Sub

    Private Sub SetPrintButton()
        ' This tests the tab strip's index 4 directly rather than TabGubun.
        If stabList.SelectedTabIndex = 4 Then
            btnBarcode.Text = "약카드"
            lblYmd.Text = "오더일자"
        Else
            btnBarcode.Text = "바코드"
            lblYmd.Text = "진료일자"
        End If
    End Sub

    Private Sub cmbHang_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMok.KeyDown
    End Sub

    Private Structure JyStruct
        Public Auto As Integer
        Public Saup As String
        Public Ymd As String
        Public Chart As String
        Public Suname As String
        Public Jinchal As String
        Public bsCode As String
        Public birthday As String
        Public Sex As String
        Public Age As String
        Public ysCode As String
        Public Myung As String
        Public ilto As Double
        Public Haesu As Integer
        Public Yongbup As String
        Public YongbupName As String
        Public lilto As String
    End Structure

    Public Enum SelectedTab As Integer
        수액 = 0
        투약 = 1
        주사 = 2
        첩약 = 3
        약카드 = 4
        표지 = 5
    End Enum

End Class
