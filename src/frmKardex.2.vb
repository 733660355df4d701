Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    Private Sub Clear(Optional RecordNothing As Boolean = True)
        InfoSet("차트번호") = ""
        InfoSet("유형") = ""
        InfoSet("수진자명") = ""
        InfoSet("성나이") = ""
        InfoSet("진료실") = ""
        InfoSet("병동") = ""
        InfoSet("전화번호") = ""
        InfoSet("주소") = ""
        InfoSet("입원일자") = ""
        InfoSet("HD") = ""
        InfoSet("수술일자") = ""
        InfoSet("POD") = ""
        InfoSet("수술명") = ""
        txtInNurse.Text = ""

        frmVital.HistoryClear(True)
        frmNurseRecords.HistoryClear(True)
        frmIOSheet.HistoryClear(True)

        spr식이.Sheets(0).RowCount = 0

        spr식이임상관찰.Sheets(0).ColumnCount = 0

        For i As Integer = 0 To sprData2.Sheets.Count - 1
            sprData2.Sheets(i).RowCount = 0
        Next
        For i As Integer = 0 To sprRecord.Sheets.Count - 1
            sprRecord.Sheets(i).RowCount = 0
        Next
        sprSK.Sheets(0).RowCount = 0

        sprKardex.Sheets(0).RowCount = 0
        sprKardex2.Sheets(0).RowCount = 0
        txtHistory.Text = ""
        txtBigo.Text = ""
        txtBigo2.Text = ""

        tab간호기록.SelectedTabIndex = 0
        tabData2.SelectedTabIndex = 0

        If RecordNothing = True Then
            _kardexRecord = New KardexRec()
        End If


    End Sub

    Private Sub jsLoad(cf As KardexRec)

        Dim NewFlag As Boolean = (WKSREC(Val(cf.Saup)).kSetup11 = "Y")
        Dim NewTable As String = HistoryTableNameSeek(cf.Chart, NewFlag)

        Call modCommon.TableCreate(myCon, If(NewFlag, "h", "") + "history", WSREC.DBDir, NewTable)

        sprSK.Sheets(0).RowCount = 0

        Dim Sql As String = String.Format(" 
SELECT dd_code, dd_myung, dd_ymd, dd_gyobu, dd_chongto, dd_ilto, 
       dd_haesu, dd_yongbup, dd_gupyeo, dd_yewe, dd_jinchal, dd_dup
FROM {0} 
WHERE dd_saup = '{1}' 
AND dd_weibgu = '1' 
AND dd_chart = '{2}' 
AND dd_yuhyung = '{3}' 
AND dd_ymd >= '{4}' 
AND dd_ymd <= '{5}' 
AND dd_gubun = 'C' ",
              NewTable, cf.Saup, cf.Chart, cf.Yuhyung, cf.Ibymd, cf.Ymd)

        Dim dt = DpQuery(Of cspModels.Cs2002.Dd)(myCon, Sql, Nothing, "cs2002")

        If dt.Any() = False Then

        Else
            With sprSK.Sheets(0)
                Dim iRow As Integer

                .RowCount = dt.Count

                For Each dd In dt.OrderByDescending(Function(x) x.Ymd).ThenBy(Function(x) x.Dup)
                    If dd.Myung = "" Then dd.Myung = clsJinryo.skMyungSeek(dd.Code, dd.Ymd, cf.Saup, cf.Chart, "1", cf.Yuhyung, dd.Jinchal, NewFlag)
                    .Cells(iRow, .Columns("코드").Index).Value = dd.Code
                    .Cells(iRow, .Columns("상병명칭").Index).Value = dd.Myung
                    .Cells(iRow, .Columns("P").Index).Value = dd.Gyobu
                    .Cells(iRow, .Columns("과").Index).Value = dd.Chongto
                    .Cells(iRow, .Columns("개시일자").Index).Value = Format(Val(Trim(dd.Ilto + dd.Haesu)), "0000-00-00")
                    .Cells(iRow, .Columns("결").Index).Value = dd.Yongbup
                    .Cells(iRow, .Columns("상").Index).Value = dd.Gupyeo
                    .Cells(iRow, .Columns("특정기호").Index).Value = dd.Yewe
                    iRow = iRow + 1
                Next
            End With
        End If
    End Sub

    Private Sub Read_NurseRecord(cf As KardexRec)

        frmNurseRecords.Environment_Setting(True, mUsrR, EMRSIGN, EMRSignFile, EMRSignAuto, Nothing, cf.Saup, "1", cf.Chart, cf.Suname, cf.Yuhyung, cf.Ymd, cf.Jinchal, cf.Sex, cf.Nai, cf.Ibymd, cf.Teymd, cf.bsCode, "")

        Dim Gubun As String = Strings.Left(WSREC.GanhoGubun, 1)

        If Gubun = "1" Then
            frmNurseRecords.History1(cf.Ymd, False, False, False)
        Else
            frmNurseRecords.History(cf.Ymd, False, False)
        End If
    End Sub
    Private Sub Read_Vital(cf As KardexRec)


        Dim dwork As String = Format(dtiYmd.Value, "yyyyMMdd")

        frmVital.Environment_Setting(mUsrR, EMRSIGN, EMRSignAuto, cf.Saup,
                                     dwork, cf.Chart, cf.Suname, cf.Yuhyung,
                                      cf.Jinchal, cf.Ibymd, cf.bsCode, cf.Nai, cf.Sex, "")

        frmVital.History(dwork, False)
    End Sub
    Private Sub Read_IOSheet(cf As KardexRec)

        frmIOSheet.Environment_Setting(mUsrR, cf.Saup, cf.Ymd, cf.Chart, cf.Suname, cf.Yuhyung,
                                      cf.Jinchal, cf.Ibymd, cf.bsCode, cf.Nai, cf.Sex, "")

        frmIOSheet.IOSheetLoad_History("", False)

    End Sub

    Private Function foodLoad(cf As KardexRec) As Boolean

        If cf.Ymd = Nothing Then Return False

        Const BREAKFAST As Integer = 1 : Const LUNCH As Integer = 2 : Const DINNER As Integer = 3 : Const SNACK As Integer = 4

        Const 아침 As String = "01" : Const 점심 As String = "02" : Const 저녁 As String = "03" : Const 간식 As String = "04"

        Dim blR(4) As blRecord

        Dim dwork As String = Format(DateAdd("d", -1, Format(Val(cf.Ymd), "0000-00-00")), "yyyyMMdd")

        spr식이.Sheets("식이").RowCount = 0

        Dim Sql As String = " SELECT * FROM besiklist "
        Sql += " WHERE bl_chart = '" + cf.Chart + "' "
        Sql += " AND bl_ymd >= '" + dwork + "' "
        Sql += " AND bl_ymd <= '" + cf.Ymd + "' "
        Sql += " ORDER BY bl_ymd DESC "

        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing : Return False
        End If

        Dim mTime1 As String = foodTimeSeek(아침)
        Dim mTime2 As String = foodTimeSeek(점심)
        Dim mTime3 As String = foodTimeSeek(저녁)
        Dim mTime4 As String = foodTimeSeek(간식)

        Dim FoodGubun() As String = {"", "b", "l", "d", "k"}

        Dim ga As Double : Dim mYmd As String

        Dim row As Integer
        With spr식이.Sheets("식이")
            .RowCount = dt.Rows.Count
            For Each dRow As DataRow In dt.Rows
                DoEvents(10)
                blRecordClear(blR)
                ga = dRow("bl_auto")
                mYmd = Trim(dRow("bl_ymd") & "")
                For i As Integer = 1 To 4
                    With blR(i)
                        .Chk = Trim(dRow("bl_" & FoodGubun(i) & "_chk") & "")
                        .Gubun = Trim(dRow("bl_" & FoodGubun(i) & "_gubun") & "")
                        .Name = Trim(dRow("bl_" & FoodGubun(i) & "_name") & "")
                        .bGubun = Trim(dRow("bl_" & FoodGubun(i) & "_bgubun") & "")
                        .bName = Trim(dRow("bl_" & FoodGubun(i) & "_bname") & "")
                        .Calory = Trim(dRow("bl_" & FoodGubun(i) & "_calory") & "")
                        .inUser = Trim(dRow("bl_" & FoodGubun(i) & "_inuser") & "")
                        .Memo = Trim(dRow("bl_" & FoodGubun(i) & "_memo") & "")
                        .Cancel = Trim(dRow("bl_" & FoodGubun(i) & "_cancel") & "")
                        .oTime = ""
                        If Trim(.Chk) = "1" Then

                            Select Case i
                                Case BREAKFAST
                                    .oTime = mTime1
                                Case LUNCH
                                    .oTime = mTime2
                                Case DINNER
                                    .oTime = mTime3
                                Case SNACK
                                    .oTime = mTime4
                            End Select
                        End If
                    End With
                Next
                .Cells(row, .Columns.Item("배식일자").Index).Value = Format(Val(mYmd), "0000-00-00")
                For i As Integer = BREAKFAST To SNACK
                    .Cells(row, .Columns.Item("C" & FoodGubun(i)).Index).Value = IIf(blR(i).Chk = "1", True, False)
                    .Cells(row, .Columns.Item("시간" & FoodGubun(i)).Index).Value = TimeStr(blR(i).oTime)
                    .Cells(row, .Columns.Item("식이" & FoodGubun(i)).Index).Value = blR(i).Name + " " + blR(i).Gubun
                    .Cells(row, .Columns.Item("보호자" & FoodGubun(i)).Index).Value = blR(i).bName + " " + blR(i).bGubun
                    .Cells(row, .Columns.Item("칼로리" & FoodGubun(i)).Index).Value = blR(i).Calory
                    .Cells(row, .Columns.Item("메모" & FoodGubun(i)).Index).Value = blR(i).Memo
                Next
                .Cells(row, .Columns("blAuto").Index).Value = ga
                row += 1
            Next
        End With

        dt = Nothing
        Return True

    End Function

    Private Sub blRecordClear(blR() As blRecord)
        For i As Integer = 1 To 4
            With blR(i)
                blR(i) = New blRecord
                .Chk = "0"
                .prevChk = "0"
            End With
        Next
    End Sub

    Private Sub ntprLoad(cf As KardexRec)

        If cf.Ymd = Nothing Then Exit Sub

        Dim mySet = New My.MySettings

        If String.IsNullOrEmpty(mySet.kardex_nstprNum) = True Then


            Dim dwork As String = Format(DateAdd("d", -1, Format(Val(cf.Ymd), "0000-00-00")), "yyyyMMdd")

            spr식이임상관찰.ActiveSheetIndex = 0

            spr식이임상관찰.Sheets("식이(임상관찰)").ColumnCount = 0

            Dim Sql As String = " SELECT * FROM nstpr "
            Sql += " WHERE ntpr_chart = '" + cf.Chart + "' "
            Sql += " AND ntpr_ymd <= '" + cf.Ymd + "' "
            Sql += " AND ntpr_ymd >= '" + dwork + "' "
            Sql += " ORDER BY ntpr_ymd ASC "

            Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing : Exit Sub
            End If

            For Each dRow As DataRow In dt.Rows
                NTPRDisplay(dRow)
            Next

            dt = Nothing

            Return
        End If


        NSTPRSpreadSet(mySet.kardex_nstprNum, cf)

    End Sub

    Private Sub NTPRDisplay(dR As DataRow)

        Dim breakfirst(3) As String : Dim breaklunch(3) As String : Dim breaknext(3) As String
        Dim breaktube(3) As String : Dim breakfeeding(3) As String

        Dim mYmd As String = Trim(dR("ntpr_ymd") & "")

        For nu As Integer = 1 To 3
            breakfirst(nu) = Trim(dR("ntpr_breakfirst" & nu) & "")
            breaklunch(nu) = Trim(dR("ntpr_lunch" & nu) & "")
            breaknext(nu) = Trim(dR("ntpr_dinner" & nu) & "")
            breaktube(nu) = Trim(dR("ntpr_tube" & nu) & "")
            breakfeeding(nu) = Trim(dR("ntpr_tubefeeding" & nu) & "")
        Next

        If Trim(breakfirst(1)) = "" Then
            If Trim(breakfirst(2)) = "" Then
                breakfirst(1) = breakfirst(3)
            Else
                breakfirst(1) = breakfirst(2)
            End If
        End If

        If Trim(breaklunch(1)) = "" Then
            If Trim(breaklunch(2)) = "" Then
                breaklunch(1) = breaklunch(3)
            Else
                breaklunch(1) = breaklunch(2)
            End If
        End If

        If Trim(breaknext(1)) = "" Then
            If Trim(breaknext(2)) = "" Then
                breaknext(1) = breaknext(3)
            Else
                breaknext(1) = breaknext(2)
            End If
        End If

        With spr식이임상관찰.Sheets("식이(임상관찰)")
            Dim col As Integer = .ColumnCount
            .ColumnCount += 3
            .AddSpanCell(0, col, 1, 3)
            .Cells(0, col).Value = Format(Val(mYmd), "0000-00-00")
            .Columns(col, col + 1).Width = 45
            .Columns(col + 2).Width = 85
            .Columns(col, col + 2).HorizontalAlignment = CellHorizontalAlignment.Center
            .Columns(col, col + 2).VerticalAlignment = CellVerticalAlignment.Center
            .Columns(col, col + 2).Locked = True

            .Cells(1, col).Value = "Diet"
            .Cells(1, col + 1).Value = "용량"
            .Cells(1, col + 2).Value = "비고"
            .Cells(2, col).Value = breakfirst(1)
            .Cells(2, col + 1).Value = breaktube(1)
            .Cells(2, col + 2).Value = breakfeeding(1)

            .Cells(3, col).Value = breaklunch(1)
            .Cells(3, col + 1).Value = breaktube(2)
            .Cells(3, col + 2).Value = breakfeeding(2)

            .Cells(4, col).Value = breaknext(1)
            .Cells(4, col + 1).Value = breaktube(3)
            .Cells(4, col + 2).Value = breakfeeding(3)

        End With
    End Sub

    Private Sub NSTPRSpreadSet(nsTprNum As String, cf As KardexRec)

        spr식이임상관찰.ActiveSheetIndex = 1

        ' Sheet 변수 설정
        Dim Sheet As FarPoint.Win.Spread.SheetView = spr식이임상관찰.Sheets("임상관찰")

        Sheet.ClearRange(0, 0, Sheet.RowCount, Sheet.ColumnCount, True)

        ' 열 및 행 헤더 리셋
        Sheet.ColumnHeader.RowCount = 0
        Sheet.RowHeader.ColumnCount = 0
        Sheet.RowCount = 0
        Sheet.ColumnCount = 0

        Dim col As Integer
        col = Sheet.ColumnCount
        Sheet.ColumnCount += 4
        Sheet.RowHeader.ColumnCount = 3
        Sheet.AddSpanCell(0, col, 1, 3)
        Sheet.RowCount = 1
        Sheet.RowHeader.Cells(0, 0).ColumnSpan = 3
        Sheet.RowHeader.Cells(0, 0).Text = "연   월   일"
        Sheet.Cells(0, col).Value = Format(Val(cf.Ymd), "0000-00-00")
        Sheet.RowHeader.Columns(0).Width = 50
        Sheet.RowHeader.Columns(1).Width = 50
        Sheet.RowHeader.Columns(2).Width = 50

        Dim selectnsTpr As List(Of System.Tuple(Of Integer, String))
        Dim sprIndex As Integer


        If nsTprNum = "" Then
            NstprSprSet_Meal(0)
        Else


            Dim sNstpr = Split(nsTprNum, " ")

            selectnsTpr = New List(Of System.Tuple(Of Integer, String))

            For Each part As String In nsTprNum.Split(" "c)
                If part.Contains("Checked") Then
                    Dim pieces As String() = part.Split(":"c)
                    If pieces.Length >= 2 Then
                        Dim num As Integer = Integer.Parse(pieces(0))
                        Dim name As String = pieces(1)
                        selectnsTpr.Add(System.Tuple.Create(num, name))
                    End If
                End If
            Next

            sprIndex = 0

            For Each item In selectnsTpr

                sprSet(item.Item2, sprIndex, cf)
                sprIndex += PlusNumAdd(item.Item2)

            Next

        End If

        For j As Integer = 0 To 3
            For i As Integer = 0 To Sheet.RowCount - 1
                CellX(Sheet, i, j).HorizontalAlignment = CellHorizontalAlignment.Center
                CellX(Sheet, i, j).VerticalAlignment = CellVerticalAlignment.Center
            Next
        Next

        For j As Integer = 0 To Sheet.RowCount - 1
            For i As Integer = 0 To Sheet.ColumnCount - 1
                Sheet.Cells(j, i).Locked = True
            Next
        Next

        ' 정리

        Sheet = Nothing


    End Sub


End Class
