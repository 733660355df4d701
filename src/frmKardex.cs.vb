' Fills the kardex form's clinical-observation sheet and its order and reading sheets from nursing
' TPR records and repository queries. Each NstprSprData_* routine walks the records it is given,
' overwriting its locals on every pass, so only the last record's values are kept. It writes them
' into the "임상관찰" sheet at rows offset from PlusNum, so the caller chooses where each block lands.
' nsTprQuery returns such records for one chart over the kardex day and the day before, oldest
' first. DataLoad2 validates the chart and date range and then loads only the tab selected in
' tabData2, and JisiOrderLoad uses yhHeaderSetting to insert herbal/western group headers.
Imports cspDrawPrint.modPrint
Imports lannoLia.JyRepository
Imports DevExpress.XtraEditors
Imports ComPublic.ComFunc
Imports cspControls
Imports cspModComSpread
Imports cspModCommon
Imports FarPoint.Win.Spread

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "영양 및 식사"

    ''' <summary>
    ''' Every variable is overwritten on each pass, so only the last record is shown; with
    ''' nsTprQuery's ascending order that would be the latest day. Times go through Val and the
    ''' "00:00" pattern, so "930" becomes 930 and prints as "09:30".
    ''' </summary>
    Private Sub NstprSprData_Respiration(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim CPRStart = "" '심폐소생 Start
        Dim CPREnd = "" '종결
        Dim OxyKeep = "" '현재 산소사용중
        Dim OxyOut = ""
        Dim Oxy = "" '산소
        Dim ArtiKeep = "" '인공호흡
        Dim ArtiOut = ""
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            CPRStart = bs.CPRStart
            CPREnd = bs.CPREnd
            OxyKeep = bs.OxygenKeep
            OxyOut = bs.OxygenOut
            Oxy = bs.Oxygen
            ArtiKeep = bs.ArtificialKeep
            ArtiOut = bs.ArtificialOut
        Next

        Dim sv = spr식이임상관찰.Sheets("임상관찰")
        With sv
            ' Times are written only when present because Val of an empty string is 0, which would
            ' print as "00:00". The oxygen fields below are copied as they are, blanks included,
            ' so they overwrite earlier cell contents.
            If CPRStart <> "" Then .Cells(PlusNum + 2, 0).Value = Format(Val(CPRStart), "00:00")
            If CPREnd <> "" Then CellX(sv, PlusNum + 2, 2).Value = Format(Val(CPREnd), "00:00")
            CellX(sv, PlusNum + 4, 0).Value = OxyKeep
            CellX(sv, PlusNum + 4, 2).Value = OxyOut
            CellX(sv, PlusNum + 5, 0).Value = Oxy
            If ArtiKeep <> "" Then CellX(sv, PlusNum + 7, 0).Value = Format(Val(ArtiKeep), "00:00")
            If ArtiOut <> "" Then CellX(sv, PlusNum + 7, 2).Value = Format(Val(ArtiOut), "00:00")
        End With
    End Sub
    ''' <summary>
    ''' tpr(0) is never filled. Slots 1 to 3 of the last record go down column 0 at rows PlusNum+1
    ''' to PlusNum+3.
    ''' </summary>
    Private Sub NstprSprData_SM(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim tpr(3) As String
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            tpr(1) = bs.Mixed1
            tpr(2) = bs.Mixed2
            tpr(3) = bs.Mixed3
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            For c As Integer = 0 To 2
                .Cells(PlusNum + c + 1, 0).Value = tpr(c + 1)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Uses the same layout as NstprSprData_SM: fluid slots 1 to 3 go to column 0, rows PlusNum+1
    ''' to PlusNum+3.
    ''' </summary>
    Private Sub NstprSprData_Fluid(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim tpr(3) As String
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            tpr(1) = bs.Fluid1
            tpr(2) = bs.Fluid2
            tpr(3) = bs.Fluid3
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            For c As Integer = 0 To 2
                .Cells(PlusNum + c + 1, 0).Value = tpr(c + 1)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Each measure has three slots, and each slot gets its own column 0 to 2 on a fixed row
    ''' offset. For example, Urine2 lands at row PlusNum+6, column 1.
    ''' </summary>
    Private Sub NstprSprData_InOut(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim Oral(3), Parenteral(3), Urine(3), Stool(3), Stooltimes(3), Drainage(3) As String
        Dim TIn = ""
        Dim TOut = ""
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            Oral(1) = bs.Oral1
            Oral(2) = bs.Oral2
            Oral(3) = bs.Oral3
            Parenteral(1) = bs.Parenteral1
            Parenteral(2) = bs.Parenteral2
            Parenteral(3) = bs.Parenteral3
            Urine(1) = bs.Urine1
            Urine(2) = bs.Urine2
            Urine(3) = bs.Urine3
            Stool(1) = bs.Stool1
            Stool(2) = bs.Stool2
            Stool(3) = bs.Stool3
            Stooltimes(1) = bs.Stooltimes1
            Stooltimes(2) = bs.Stooltimes2
            Stooltimes(3) = bs.Stooltimes3
            Drainage(1) = bs.Drainage1
            Drainage(2) = bs.Drainage2
            Drainage(3) = bs.Drainage3
            TIn = bs.TotalIntake1
            TOut = bs.TotalOutput1
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            For c As Integer = 0 To 2
                .Cells(PlusNum + 2, c).Value = Oral(c + 1)
                .Cells(PlusNum + 3, c).Value = Parenteral(c + 1)
                .Cells(PlusNum + 6, c).Value = Urine(c + 1)
                .Cells(PlusNum + 7, c).Value = Stool(c + 1)
                .Cells(PlusNum + 8, c).Value = Stooltimes(c + 1)
                .Cells(PlusNum + 9, c).Value = Drainage(c + 1)
                ' Each total has a single value, so it fills only the first column of its row.
                If c = 0 Then
                    .Cells(PlusNum + 4, c).Value = TIn
                    .Cells(PlusNum + 10, c).Value = TOut
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Four time slots map to columns 0 to 3. A slot with no time is skipped entirely, so its cells
    ''' keep whatever they already held.
    ''' </summary>
    Private Sub NstprSprData_Insulin(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim Tm(4), Insulin(4), Ninsulin(4) As String
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            Tm(1) = bs.InsulinTime1
            Tm(2) = bs.InsulinTime2
            Tm(3) = bs.InsulinTime3
            Tm(4) = bs.InsulinTime4
            Insulin(1) = bs.Insulin1
            Insulin(2) = bs.Insulin2
            Insulin(3) = bs.Insulin3
            Insulin(4) = bs.Insulin4
            Ninsulin(1) = bs.Ninsulin1
            Ninsulin(2) = bs.Ninsulin2
            Ninsulin(3) = bs.Ninsulin3
            Ninsulin(4) = bs.Ninsulin4
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            For c As Integer = 0 To 3
                If Tm(c + 1) <> "" Then
                    .Cells(PlusNum + 1, c).Value = Format(Val(Tm(c + 1)), "00:00")
                    .Cells(PlusNum + 2, c).Value = Ninsulin(c + 1)
                    .Cells(PlusNum + 3, c).Value = Insulin(c + 1)
                    ' Row PlusNum+4 is blanked for every slot that has a time.
                    .Cells(PlusNum + 4, c).Value = ""
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Works like the insulin block: slots without a time are skipped, and a time like "1200"
    ''' prints as "12:00".
    ''' </summary>
    Private Sub NstprSprData_Glucose(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim Tm(4), Glucose(4) As String
        For Each bs As cspModels.Cs2002.Nstpr In nsTprData
            Tm(1) = bs.GlucoseTime1
            Tm(2) = bs.GlucoseTime2
            Tm(3) = bs.GlucoseTime3
            Tm(4) = bs.GlucoseTime4
            Glucose(1) = bs.Glucose1
            Glucose(2) = bs.Glucose2
            Glucose(3) = bs.Glucose3
            Glucose(4) = bs.Glucose4
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            For c As Integer = 0 To 3
                If Tm(c + 1) <> "" Then
                    .Cells(PlusNum + 1, c).Value = Format(Val(Tm(c + 1)), "00:00")
                    .Cells(PlusNum + 2, c).Value = Glucose(c + 1)
                End If
            Next
        End With
    End Sub
    Private Sub NstprSprData_Meal(PlusNum As Integer, nsTprData As IEnumerable(Of cspModels.Cs2002.Nstpr))
        Dim Breakfast(3), Lunch(3), Dinner(3), Tube(3), Tubefeeding(3), ymd As String
        With spr식이임상관찰
            ' Count enumerates the sequence. With no records the method returns early and the
            ' sheet is left untouched rather than blanked.
            If nsTprData.Count = 0 Then
                Return
            End If
            For Each bs As cspModels.Cs2002.Nstpr In nsTprData
                Breakfast(1) = bs.Breakfast1
                Breakfast(2) = bs.Breakfast2
                Breakfast(3) = bs.Breakfast3
                Lunch(1) = bs.Lunch1
                Lunch(2) = bs.Lunch2
                Lunch(3) = bs.Lunch3
                Dinner(1) = bs.Dinner1
                Dinner(2) = bs.Dinner2
                Dinner(3) = bs.Dinner3
                Tube(1) = bs.Tube1
                Tube(2) = bs.Tube2
                Tube(3) = bs.Tube3
                Tubefeeding(1) = bs.Tubefeeding1
                Tubefeeding(2) = bs.Tubefeeding2
                Tubefeeding(3) = bs.Tubefeeding3
                ymd = bs.Ymd
            Next

            ' Each meal cell shows the first non-blank of slots 1, 2 and 3. For example, ("", " ",
            ' "X") gives Trim(" ") = "", so slot 3's "X" is used. If all three are blank, the cell
            ' gets slot 3's value.
            If Trim(Breakfast(1)) = "" Then
                If Trim(Breakfast(2)) = "" Then
                    Breakfast(1) = Breakfast(3)
                Else
                    Breakfast(1) = Breakfast(2)
                End If
            End If

            If Trim(Lunch(1)) = "" Then
                If Trim(Lunch(2)) = "" Then
                    Lunch(1) = Lunch(3)
                Else
                    Lunch(1) = Lunch(2)
                End If
            End If

            If Trim(Dinner(1)) = "" Then
                If Trim(Dinner(2)) = "" Then
                    Dinner(1) = Dinner(3)
                Else
                    Dinner(1) = Dinner(2)
                End If
            End If

            ' Meals take rows PlusNum+2 to PlusNum+4. Unlike the meal names, the Tube and
            ' Tubefeeding slots 1 to 3 are not collapsed; they are spread one per meal row in
            ' columns 1 and 2.
            With spr식이임상관찰.Sheets("임상관찰")
                .Cells(PlusNum + 2, 0).Value = Breakfast(1)
                .Cells(PlusNum + 2, 1).Value = Tube(1)
                .Cells(PlusNum + 2, 2).Value = Tubefeeding(1)
                .Cells(PlusNum + 3, 0).Value = Lunch(1)
                .Cells(PlusNum + 3, 1).Value = Tube(2)
                .Cells(PlusNum + 3, 2).Value = Tubefeeding(2)
                .Cells(PlusNum + 4, 0).Value = Dinner(1)
                .Cells(PlusNum + 4, 1).Value = Tube(3)
                .Cells(PlusNum + 4, 2).Value = Tubefeeding(3)
            End With
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Orders for the chart in the chosen date range are shown newest date first. Within a date,
    ''' WSREC.HanLocalYn decides which group comes first: when it is true, herbal orders sort first
    ''' because Not True is False; otherwise western orders do. Dup orders any rows still tied.
    ''' </summary>
    Private Sub JisiOrderLoad(kR As KardexRec)
        Dim sv = sprData2.Sheets("처방지시오더")
        Dim jos = JyRepositoryP.GetJisiOrder(kR, dteSymd.DateTime, EndDateEdit.DateTime)
        Dim adatas = (From s In jos Select New With {s, .hanbang = GetHanbangBySaup(s.Saup)}).
                     Select(Function(e) (e.hanbang, e.s.Auto, e.s.Ymd, e.s.Myung, e.s.Ilto, e.s.Haesu, e.s.Dup,
                     e.s.Chamgo, e.s.Orderday)).
                     OrderByDescending(Function(x) x.Ymd).ThenBy(Function(x) If(WSREC.HanLocalYn, Not x.hanbang, x.hanbang) _
                     ).ThenBy(Function(x) x.Dup).
                     ToList
        ' Row starts at -1 because both the header routine and the loop increment it before
        ' writing.
        Dim Row As Integer = -1
        Dim svNextYmd As String = Nothing
        Dim yhExists = adatas.Any(Function(x) x.hanbang) AndAlso adatas.Any(Function(x) Not x.hanbang)
        Dim svHanbang As Integer = -1
        ' This first count covers only the data rows. Header rows can push past it, so rows are
        ' added 100 at a time and the sheet is trimmed at the end to the last non-empty row.
        sv.RowCount = adatas.Count
        For Each yy In adatas
            yhHeaderSetting(yhExists, svHanbang, yy.hanbang, sv, Row)
            Row += 1
            If Row >= sv.RowCount Then sv.RowCount += 100
            WriteYmdToCell(sv, Row, yy.Ymd, svNextYmd, "일자")
            CellX(sv, Row, "명칭").Value = yy.Myung
            CellX(sv, Row, "일투").Value = yy.Ilto
            CellX(sv, Row, "D").Value = yy.Haesu
            CellX(sv, Row, "참고사항").Value = yy.Chamgo
            CellX(sv, Row, "오더일자").Value = Format(Val(yy.Orderday), "0000-00-00")
            ' Rows whose order date equals the kardex day are colored blue across every column.
            If kR.Ymd = yy.Orderday Then
                sv.Cells(Row, 0, Row, sv.ColumnCount - 1).ForeColor = Color.Blue
            End If
            sv.Rows(Row).Height = sv.GetPreferredRowHeight(Row)
        Next
        sv.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Sub


    ''' <summary>
    ''' Returns the chart's records from the day before the kardex date through the kardex date,
    ''' oldest first. The yyyyMMdd string is reshaped to 0000-00-00 so DateAdd can parse it, moved
    ''' back one day and reformatted, so month and year boundaries roll over correctly.
    ''' </summary>
    Private Function nsTprQuery(kR As KardexRec) As IEnumerable(Of cspModels.Cs2002.Nstpr)
        Dim Sql As String
        Dim strChart = kR.Chart
        Dim strYmd = kR.Ymd
        Dim strYmd2 = Format(DateAdd("d", -1, Format(Val(strYmd), "0000-00-00")), "yyyyMMdd")

        Sql = " SELECT * FROM nstpr WHERE ntpr_chart = @Chart
             AND ntpr_ymd <= @Ymd
             AND ntpr_ymd >= @Prevymd
             ORDER BY ntpr_ymd ASC "
        ' Chart and date values are bound as named parameters from the anonymous object rather
        ' than concatenated into the SQL text.
        Return DpQuery(Of cspModels.Cs2002.Nstpr)(myCon, Sql, New With {.Chart = strChart, .Ymd = strYmd, .Prevymd = strYmd2}, "cs2002")
    End Function

    ''' <summary>
    ''' Adds a full-width header row whenever the herbal/western group changes, but only when both
    ''' groups are present. The Boolean becomes 1 or 0 and is compared with svHanbang, which the
    ''' caller starts at -1, so the first row always gets a header. A group that reappears after the
    ''' other, such as on the next date, gets another header. Row and svHanbang are ByRef so the
    ''' caller's position and state move forward.
    ''' </summary>
    Private Sub yhHeaderSetting(yhExists As Boolean, ByRef svHanbang As Integer, hanbang As Boolean, Sv As SheetView, ByRef Row As Integer)
        If yhExists = True Then
            Dim yh As Integer = Convert.ToInt32(hanbang)
            If svHanbang <> yh Then
                With Sv
                    Row += 1
                    If .RowCount <= Row Then .RowCount += 100
                    .Cells(Row, 0).Value = If(hanbang, "한방", "양방")
                    .Cells(Row, 0).Font = New Font(sprData2.Font, FontStyle.Bold)
                    .Cells(Row, 0).ForeColor = Color.White
                    .Cells(Row, 0).BackColor = Color.DodgerBlue
                    .AddSpanCell(Row, 0, 1, .ColumnCount)
                End With
            End If
            svHanbang = yh
        End If
    End Sub

    ''' <summary>
    ''' This is the reload point for the lower tabs: only the selected tab's loader runs, and a tab
    ''' not listed here loads nothing.
    ''' </summary>
    Private Sub DataLoad2()
        ' Clear empties the info row before it resets the tabs, so nothing loads while it runs.
        If Trim(_kardexRecord.Chart) = "" OrElse InfoSet("차트번호") = "" Then Exit Sub
        ' Only the date parts are compared, so a later start time on the same day still passes.
        If dteSymd.DateTime.Date > EndDateEdit.DateTime.Date Then
            Msg("조회 시작일자가 종료일자보다 늦습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim tab = tabData2.SelectedTab
        If tab Is tabi투약주사기록 Then
            ToyakLoad(_kardexRecord)
        ElseIf tab Is tabi검사기록 Then
            LabLoad(_kardexRecord)
        ElseIf tab Is tabiXray Then
            XrayLoad(_kardexRecord)
        ElseIf tab Is tabi처치기록 Then
            TreatmentLoad(_kardexRecord)
        ElseIf tab Is tabiPRN처방 Then
            PRNLoad(_kardexRecord)
        ElseIf tab Is tabi처방지시오더 Then
            JisiOrderLoad(_kardexRecord)
        ElseIf tab Is tabi판독결과 Then
            PandokLoad(_kardexRecord)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets the row count to 0 first, so an empty result leaves no old rows. svYmd carries the
    ''' previous row's date from one row to the next for WriteYmdToCell.
    ''' </summary>
    Private Sub PandokLoad(kR As KardexRec)
        Dim sv = sprData2.Sheets("판독결과")
        sv.RowCount = 0

        Dim results = BreportRepositoryP.GetPandokResults(kR, dteSymd.DateTime, EndDateEdit.DateTime)
        sv.RowCount = results.Count
        Dim svYmd As String = Nothing
        For row As Integer = 0 To results.Count - 1
            WriteYmdToCell(sv, row, results(row).Ymd, svYmd)
            CellX(sv, row, "코드").Value = results(row).Code
            CellX(sv, row, "명칭").Value = results(row).Myung
            CellX(sv, row, "판독결과").Value = results(row).Result
            sv.Rows(row).Height = sv.GetPreferredRowHeight(row)
        Next
    End Sub

End Class
