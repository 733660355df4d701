' Builds and exports the indwelling catheter usage statistics: the search button turns the two
' date pickers into yyyyMMdd bounds, fetches the records for that range and fills CatheterSheet
' with one row per record plus a bold totals row. The print and Excel buttons act on the spread
' only once the sheet has rows. The forms buttons open EMR form menus for the form's current
' chart, dated today. ctlStructure maps a DataRow to a per-patient record, filling related fields
' through a chain of lookups.
Imports cspControls
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmCatheterMng
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 구조체 - 리스트 결과값을 MODEL로 치환
    ''' </summary>
    Public Structure ctlStructure
        ''' <summary>
        ''' Ymd is the reference date used when no removal date exists; lookups run in a fixed order
        ''' because each result feeds the next.
        ''' </summary>
        Sub New(dr As DataRow, Ymd As String)
            Chart = dr("ctl_chart")
            ' Jumin and Birth are looked up only for a non-empty chart number, and Birth is
            ' derived from Jumin; otherwise both become empty strings.
            If dr("ctl_chart") <> "" Then
                Jumin = wjJuminSeek(dr("ctl_chart"))
                Birth = birthDaySeek(Jumin)
            Else
                Jumin = "" : Birth = ""
            End If
            SuName = dr("ctl_suname")
            InsertYmd = dr("ctl_insertymd")
            RemoveYmd = dr("ctl_removeymd")
            If Not IsDBNull(dr("NowBsCode")) Then
                bsCode = dr("NowBsCode")
            Else
                bsCode = ""
            End If
            ' A removed catheter is measured up to its removal date instead of the passed-in date,
            ' which also becomes the end date for the Jinchal lookup below.
            If RemoveYmd = "" Then
            Else
                Ymd = RemoveYmd
            End If
            ' Adding 1 counts both end days, so a day difference of 2 gives a period of 3.
            YujiPeriod = Val(GetDaysBySpecificDate(dr("ctl_insertymd"), Ymd)) + 1
            IbYmd = dr("ctl_ibymd")
            pSaup = dr("ctl_saup")
            Gender = dr("ctl_gender")
            Age = dr("ctl_age")

            ' Order matters: Jinchal feeds the pSaup lookup, and pSaup, which replaces the value
            ' read from the row, feeds pYuhyung.
            Jinchal = bshJinchalSeek(myCon, Chart, IbYmd, Ymd)
            pSaup = DoctorSaupSeek3(Jinchal, InsertYmd)
            pYuhyung = YuhyungSeek(Chart, IbYmd, pSaup, InsertYmd)
        End Sub

        Public Chart As String
        Public Jumin As String
        Public SuName As String
        Public InsertYmd As String
        Public RemoveYmd As String
        Public YujiPeriod As Integer
        Public bsCode As String
        Public IbYmd As String
        Public Gender As String
        Public Age As String
        Public Birth As String
        Public Jinchal As String
        Public pYuhyung As String
        Public pSaup As String
    End Structure

    ''' <summary>
    ''' 유치도뇨관 사용 통계 검색
    ''' </summary>
    Private Sub btnSearchTong_Click(sender As Object, e As EventArgs) Handles btnSearchTong.Click
        Dim sYmd As String = dtiTongSymd.Value.ToString("yyyyMMdd")
        Dim eYmd As String = dtiTongEymd.Value.ToString("yyyyMMdd")

        Dim TongList As New List(Of ctlModel)
        TongList = Ictl.TongList(sYmd, eYmd)

        Dim SumDays As Double = 0
        Dim SumTotalDays As Double = 0

        ' Clearing the rows first means an empty or missing result leaves a blank sheet rather
        ' than stale rows.
        CatheterSheet.RowCount = 0
        With CatheterSheet
            ' A Nothing list makes the comparison Nothing, which If treats as False, so no rows
            ' are written.
            If TongList?.Count > 0 Then
                For i As Integer = 0 To TongList.Count - 1
                    .RowCount = TongList.Count
                    CellX(CatheterSheet, i, "차트번호").Value = TongList(i).Chart
                    CellX(CatheterSheet, i, "성명").Value = TongList(i).SuName
                    CellX(CatheterSheet, i, "입원일자").Value = DateDisplay(TongList(i).IbYmd)
                    CellX(CatheterSheet, i, "퇴원일자").Value = DateDisplay(TongList(i).TeYmd)
                    ' A non-empty live room lookup overrides the stored bsCode when they differ;
                    ' otherwise the stored code is shown.
                    Dim bs As String = NowBsSeek(TongList(i).Chart, TongList(i).IbYmd)
                    If bs <> "" AndAlso bs <> TongList(i).bsCode Then
                        CellX(CatheterSheet, i, "병실").Value = bs
                    Else
                        CellX(CatheterSheet, i, "병실").Value = TongList(i).bsCode
                    End If
                    CellX(CatheterSheet, i, "성").Value = TongList(i).Gender
                    CellX(CatheterSheet, i, "나이").Value = TongList(i).Age
                    CellX(CatheterSheet, i, "생년월일").Value = DateDisplay(TongList(i).Birth)
                    CellX(CatheterSheet, i, "진료실").Value = TongList(i).Jinchal
                    CellX(CatheterSheet, i, "삽입일자").Value = TongList(i).InsertYmd
                    CellX(CatheterSheet, i, "제거일자").Value = TongList(i).RemoveYmd
                    CellX(CatheterSheet, i, "사용일수").Value = TongList(i).Days
                    CellX(CatheterSheet, i, "총재원일수").Value = TongList(i).TotalDays

                    CellX(CatheterSheet, i, "사용률").Value = TongList(i).Days / TongList(i).TotalDays

                    SumDays += TongList(i).Days
                    SumTotalDays += TongList(i).TotalDays
                    .Rows(i).Font = New Font("malgun gothic", 9)
                Next

                ' One extra row holds the totals; its first 11 columns from column 0 are merged
                ' under the centred label.
                CatheterSheet.RowCount += 1
                .AddSpanCell(.RowCount - 1, 0, 1, 11)
                CellX(CatheterSheet, CatheterSheet.RowCount - 1, "차트번호").Value = "[ 총 계 ]"
                CellX(CatheterSheet, CatheterSheet.RowCount - 1, "차트번호").HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                CellX(CatheterSheet, CatheterSheet.RowCount - 1, "사용일수").Value = SumDays
                CellX(CatheterSheet, CatheterSheet.RowCount - 1, "총재원일수").Value = SumTotalDays
                ' The overall rate is total used days over total stay days, not the mean of row
                ' rates: rows of 3/10 and 1/2 give 4/12, about 0.33.
                CellX(CatheterSheet, CatheterSheet.RowCount - 1, "사용률").Value = SumDays / SumTotalDays
                .Rows(.RowCount - 1).Font = New Font("malgun gothic", 9, FontStyle.Bold)
            End If
        End With
    End Sub

    ''' <summary>
    ''' yyyy-MM-dd
    ''' </summary>
    Private Function DateDisplay(Ymd As String) As String
        ' Only an 8-character value is reformatted, so "12345678" becomes "1234-56-78"; any other
        ' length comes back unchanged.
        DateDisplay = Ymd
        If Len(Ymd) = 8 Then DateDisplay = "" : DateDisplay = Microsoft.VisualBasic.Left(Ymd, 4) & "-" & Mid(Ymd, 5, 2) & "-" & Mid(Ymd, 7, 2)
    End Function

    Private Sub btnTongPrint_Click(sender As Object, e As EventArgs) Handles btnTongPrint.Click
        ' Refuses to print when the search has produced no rows.
        If CatheterSheet.RowCount = 0 Then
            Msg("출력할 내용이 없습니다.") : Exit Sub
        End If

        PrintLoad(sprTongList, "3")
    End Sub

    Private Sub btnTongExcel_Click(sender As Object, e As EventArgs) Handles btnTongExcel.Click
        If CatheterSheet.RowCount = 0 Then
            Msg("저장할 리스트가 없습니다.") : Exit Sub
        End If

        ' Saves only after the user answers Yes.
        If Msg("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo) = vbNo Then Exit Sub
        SaveExcel("[유치도뇨관 사용통계 리스트]", sprTongList, True)
    End Sub

    Private Sub btnForms_ArrowButtonClick(sender As Object, e As EventArgs) Handles btnForms.ArrowButtonClick
        Dim ectr As New EMRFormContextMenuStrip
        Dim Ymd As String = Now.Date.ToString("yyyyMMdd")
        ' Weibgu is a form-level field, so setting it here also changes its value for any later
        ' code that reads it.
        Weibgu = "1"

        Dim ToolItem() = ectr.GetToolStripItemList(CurrentUser, Saup, Chart, Ymd, Weibgu, Yuhyung, Jinchal, EMRSignAuto).ToArray

        ectr.Items.Clear()
        ectr.Items.AddRange(ToolItem)
        Dim bt As DevExpress.XtraEditors.DropDownButton = DirectCast(sender, DevExpress.XtraEditors.DropDownButton)

        Call ectr.Show(CurrentUser, Saup, Chart, Ymd, Weibgu, Yuhyung, Jinchal, EMRSignAuto)
    End Sub

    Private Sub btnForms_Click(sender As Object, e As EventArgs) Handles btnForms.Click
        Dim ectr As New EMRFormContextMenuStrip
        Dim Ymd As String = Now.Date.ToString("yyyyMMdd")

        ' Lists forms for the current chart with today's date and a fixed "1" argument.
        Call ectr.ShowFormList(CurrentUser, Chart, Ymd, "1")
    End Sub
End Class
