Imports cspCalculateStructure.clsCalculateID
Imports cspDrawPrint.clsDrawPrint
Imports lannoLia.modEMRWardRecord
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.clsComRecSVC
Imports cspModComSpread.modComSpread
Imports cspModels
Imports cspModels.Cs2002
Imports cspVarSetup.clsVarSetup
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpressLib.ComboBoxL
Imports DevExpressLib.SpreadCheckBoxL
Imports System.ComponentModel.DataAnnotations
Imports FarPoint.Win.Spread
Imports Farpoint.Win.Spread.CellType
Imports ConvenientLib

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub ToyakBarRead(DBName As String, JyTbl As String, Ymd As String, ByVal tlR As ToyakListRecord, PrintType As String, Optional Jin As String = "",
                             Optional yGubun As Boolean = False)
        Dim Rd As DataTable
        Dim Query, Yongbup As String
        Dim Jy_Auto, Jaeryo, Myung, Uduck, Hcode, mCode As String
        Dim Ilto, LIlto As String
        Dim jyAuto As Double
        Dim jyYscode As String
        Dim jyMyung As String
        Dim jyIlto As Double
        Dim jyHaesu As Integer
        Dim jyYongbup As String
        Dim jyDc As String
        Dim Tquan, Timex As String
        Dim gd As String
        Dim Kind, Kubun, VSV As String
        Dim jyGu As String
        Dim jyDanu As String
        Dim jyCode As String
        Dim jyUpcode As String
        Dim jyPrintGu As String
        Dim PrevChart As String = ""
        Dim ChartNo As String
        Dim Row As Integer
        Dim DraftPrt As Boolean
        Dim DoPrint As Boolean
        Dim Code() As String
        Dim dr, JasinTimex As String
        Dim shr As SheetView
        Dim jr As String = ""
        Dim FromDrugYn As String
        Dim SqlDong, SqlBdrug, SqlSailin As String
        Dim mSelfDrugYn As String = ""
        Dim jyChongto As Integer
        Dim jyAutoList As String = ""
        Dim mRow As Integer
        Dim BunHoName As String = ""
        Dim sTime As String
        Dim YoHang As String
        Dim MokSql As String = ""
        Dim mWhere As String = ""
        Dim gubunYmd As String = If(yGubun, "jy_orderday", "jy_ymd")

        ' The first ten characters of the usage combo are taken as the usage code; an empty
        ' selection becomes "00", which later means no usage filter is added to the query.
        Yongbup = Trim(Mid(cmbYongbup.Text, 1, 10))
        If Yongbup = "" Then Yongbup = "00"

        ' Medication category codes to include: "10" is always included, and "20" and "90" are
        ' added by ward settings; with both settings on, the query gets (jy_mcode = '10' OR
        ' jy_mcode = '20' OR jy_mcode = '90').
        Dim hCodeList = New List(Of String) From {"10"}
        If BaseListR.병동.바코드외용출력 = True Then hCodeList.Add("20")
        If BaseListData.병동.투약바코드지참약포함 = True Then hCodeList.Add("90")


        ' Selects the order lines for one patient visit from the table named by JyTbl on the given
        ' date, restricted to jy_hcode '03'; the date column is jy_orderday when yGubun is set and
        ' jy_ymd otherwise.
        Query = $" 
SELECT jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_yongbup, jy_lilto, jy_hcode, jy_mcode, jy_gu, jy_orderchongto, jy_etc29  FROM {JyTbl} " & vbCrLf &
$"WHERE jy_jrauto = {tlR.jrAuto} " & vbCrLf &
$"AND jy_saup = '{tlR.Saup}' " & vbCrLf &
$"AND jy_weibgu = '{VisitKind}' " & vbCrLf &
$"AND jy_chart = '{tlR.Chart}' " & vbCrLf &
$"AND jy_yuhyung = '{tlR.Yuhyung}' " & vbCrLf &
$"AND jy_jinchal = '{tlR.Jinchal}' " & vbCrLf &
$"AND {gubunYmd} = '{Ymd}' " & vbCrLf &
$"AND jy_hcode = '03'  "

        ' In the medication tab, a selected item category further narrows the rows to that
        ' category code.
        If TabGubun = SelectedTab.투약 Then '약품별 조회
            If MokGubun <> "" Then Query += $" {vbCrLf}" & $"AND jy_mcode = '{cmbMok.GetValue}' "
        End If

        Query += "  " & vbCrLf &
                "AND jy_yscode <> ''" & vbCrLf &
                "AND jy_dc <> '1' "

        ' When self-brought medicines are not to be included, rows with jy_gu '8' are excluded
        ' here, even though "90" may still be absent from the category list.
        If BaseListData.병동.투약바코드지참약포함 = False Then
            Query += vbCrLf & "AND jy_gu <> '8' "  '자가는 제외  
        End If

        Query += $" {vbCrLf}" & $"AND ({String.Join(" OR ", hCodeList.Select(Function(x) $"jy_mcode = '{x}'"))}) "

        ' For order-day mode, PrintType "1" keeps only lines whose jy_etc29 is '2' and "2" keeps
        ' all others; other PrintType values add no condition.
        If yGubun = True Then
            Select Case Trim(PrintType)
                Case "1" '최초
                    Query += vbCrLf & "AND jy_etc29 = '2' "
                Case "2" '추가
                    Query += " " & vbCrLf & "AND jy_etc29 <> '2' "
            End Select
        End If

        ' Only the value "00" skips this extra visit filter, so the default empty Jin still adds a
        ' condition on an empty jy_jinchal.
        If Jin <> "00" Then
            Query += $" {vbCrLf}" & $"AND jy_jinchal = '{Jin}' "
        End If

        If Yongbup <> "00" Then
            Query += $" {vbCrLf}" & $"AND jy_yongbup = '{Yongbup}' "
        End If

        ' Sorting by jy_gu then jy_auto keeps the self-brought rows ('8') together after lower gu
        ' codes and keeps each group in entry order.
        Query += " ORDER BY jy_gu, jy_auto ASC "
        Rd = My_SELECT(myCon, Query, DBName)

        If Rd.Rows.Count = 0 Then
            Rd = Nothing
            Exit Sub
        End If

        ' New rows are appended after the last row of sheet 1 that holds data, so repeated calls
        ' for several patients build one list.
        Row = sprList.Sheets(1).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        For Each nR As DataRow In Rd.Rows

            BunHoName = ""

            jyAuto = nR("jy_auto")
            jyYscode = Trim(nR("jy_yscode") & "")
            jyMyung = Trim(nR("jy_myung") & "")
            jyIlto = nR("jy_ilto")
            jyHaesu = nR("jy_haesu")
            ' The daily dose count is clamped to 1..6 because six dose-time slots are tracked; 0
            ' becomes 1 and 9 becomes 6.
            If jyHaesu = 0 Then jyHaesu = 1
            If jyHaesu > 6 Then jyHaesu = 6
            jyYongbup = Trim(nR("jy_yongbup") & "")
            Uduck = Trim(nR("jy_yongbup") & "")
            ' In order-day mode the print flag jy_etc29 is carried in Ilto, and otherwise jy_lilto
            ' is used; later it decides the processed mark.
            Ilto = If(yGubun = True, nR("jy_etc29"), nR("jy_lilto"))
            Hcode = Trim(nR("Jy_hcode") & "")
            mCode = Trim(nR("jy_mcode") & "")
            jyChongto = nR("jy_orderchongto")

            ' Because the query returns only jy_hcode '03', the usage code looked up in br is
            ' normally "13" followed by the line's usage code, e.g. "13" & "05" gives "1305".
            If Trim(Hcode) = "03" Then
                Uduck = "13" & Uduck
            ElseIf Trim(Hcode) = "04" Then
                Uduck = "14" & Uduck
            End If
            mSelfDrugYn = ""
            If Trim(nR("jy_gu") & "") = "8" Then
                mSelfDrugYn = Trim(nR("jy_gu") & "")    'JY_GU = "8"
            End If

            ' Builds a six-character dose-slot mask from the dose count, e.g. 3 doses give
            ' "111000"; a matching br record later replaces it with br_toyak followed by "00".
            sTime = ""
            For i = 1 To 6
                If i <= jyHaesu Then
                    sTime = sTime & "1"
                Else
                    sTime = sTime & "0"
                End If
            Next

            ' gd is the dose-group digit used for the kt fallback; it starts as "2" and may be
            ' taken from br_username.
            If Trim(Hcode) = "03" Then
                gd = "2"

                If Trim(Uduck) <> "" Then
                    Query = "SELECT br_code, br_myung, br_toyak, br_username, br_etc2 " &
                            "from br"
                    Query += " WHERE br_code = '" & Uduck & "' "
                    Dim drCom = My_SELECT(myCon, Query, WSREC.DBDir)

                    If drCom.Rows.Count > 0 Then
                        gd = Trim(drCom.Rows(0)("br_username") & "")
                        jr = Trim(drCom.Rows(0)("br_myung") & "")
                        ' String comparison keeps gd within "1".."3"; anything outside, including
                        ' an empty value, reverts to "2".
                        If (Trim(gd) < "1") Or (Trim(gd) > "3") Then gd = "2"
                        sTime = Trim(drCom.Rows(0)("br_toyak") & "") & "00"

                        If Trim(drCom.Rows(0)("br_etc2") & "") <> "" Then

                            ' br_etc2 holds up to four comma-separated four-digit times; padding
                            ' to four entries leaves the missing ones as Nothing, which compares
                            ' equal to "" and so becomes "0000".
                            Code = Split(drCom.Rows(0)("br_etc2"), ",")
                            If Code.Length < 4 Then ReDim Preserve Code(3)

                            If Code.Count > 0 Then
                                Dim YoCode = If(Code(0) <> "", Code(0), "0000")
                                Dim BunCode = If(Code(1) <> "", Code(1), "0000")
                                Dim JooCode = If(Code(2) <> "", Code(2), "0000")
                                Dim SiCode = If(Code(3) <> "", Code(3), "0000")

                                ' e.g. br_etc2 "0700,1200" gives "0700120000000000"; only when all
                                ' four entries are empty or "0000" is the result cleared so that
                                ' the kt lookup below supplies the times.
                                BunHoName = $"{YoCode}{BunCode}{JooCode}{SiCode}"

                                If BunHoName = "0000000000000000" Then BunHoName = ""
                            Else
                                BunHoName = ""
                            End If
                        Else
                            BunHoName = ""
                        End If
                    Else
                        If Hanbang Then

                        Else
                            If Trim(Hcode) = "04" And jyHaesu = 2 Then
                                sTime = "101000"
                            End If
                        End If
                    End If
                    drCom = Nothing
                End If
                ' With no time string from br, the times come from kt using code prefix "25" and
                ' the two characters "3" & gd, e.g. gd "1" looks up "31"; if nothing matches, a
                ' fixed time string is used.
                If BunHoName = "" Then
                    dr = "3" & gd

                    Query = " SELECT kt_myung FROM kt "
                    Query += " WHERE LEFT(kt_code, 2) = '25' "
                    Query += " AND MID(kt_code, 3, 2) = '" & dr & "' "
                    Query += " AND MID(kt_code,3, 2) <>'00' "
                    Dim drCom = My_SELECT(myCon, Query, WSREC.DBDir)
                    If drCom.Rows.Count > 0 Then
                        BunHoName = Trim(drCom.Rows(0)("kt_myung") & "")
                    Else
                        BunHoName = "0800130018002200"
                    End If
                    drCom = Nothing
                End If
            End If

            ' Index 0 is unused; slots 1..6 take the four-character time at position (i-1)*4+1 of
            ' BunHoName when the mask has a "1" there. Slots 5 and 6 lie past a 16-character
            ' string and so come out empty.
            Dim arrTime(6) As String
            '시간 
            For i As Integer = 1 To 6
                If Mid(sTime, i, 1) = "1" Then
                    arrTime(i) = Mid(BunHoName, (i - 1) * 4 + 1, 4)
                Else
                    arrTime(i) = ""
                End If
            Next

            ' Converts each HHMM slot to an hour with A/P: "0930" gives "9A", "1100" gives "11A",
            ' "1200" gives "12P", "1400" gives "2P"; non-numeric or empty slots become two spaces.
            For i As Integer = 1 To 6
                If IsNumeric(arrTime(i)) Then
                    If Val(Strings.Left(arrTime(i), 2)) < 10 Then
                        arrTime(i) = Mid(arrTime(i), 2, 1) & "A"
                    ElseIf Val(Strings.Left(arrTime(i), 2)) >= 10 And Val(Strings.Left(arrTime(i), 2)) < 12 Then
                        arrTime(i) = Strings.Left(arrTime(i), 2) & "A"
                    ElseIf Val(Strings.Left(arrTime(i), 2)) = 12 Then
                        arrTime(i) = Strings.Left(arrTime(i), 2) & "P"
                    Else
                        arrTime(i) = (Val(Strings.Left(arrTime(i), 2)) - 12) & "P"
                    End If
                Else
                    arrTime(i) = "  "
                End If

                JasinTimex = ""
                ' Only the first four slots are used: JasinTimex joins them directly for the
                ' usage-time column, and sTime joins them with tabs for the dose-time column.
                JasinTimex = arrTime(1) & arrTime(2) & arrTime(3) & arrTime(4)

                sTime = arrTime(1) & vbTab & arrTime(2) & vbTab & arrTime(3) & vbTab & arrTime(4)
            Next

            Dim arrMars(26) As String
            ' The print-status record is looked up by date, order auto number and the user's
            ' department; any record with Auto > 0 counts as already printed, and Chk defaults to
            ' "0" when none exists.
            Dim Printstatus = PrintstatusRepository.Find(Ymd, jyAuto, CurrentUser.Bu, "")
            Dim hasPrinted = If(Printstatus?.Auto > 0, True, False)
            Dim Chk = If(Printstatus?.Chk, "0")

            ' In normal mode the option buttons filter the list: optOK keeps only printed lines,
            ' optNo only unprinted lines, and any other choice keeps all of them.
            If yGubun = False Then
                Select Case True
                    Case optOK.Checked
                        If hasPrinted = False Then Continue For
                    Case optNo.Checked
                        If hasPrinted = True Then Continue For
                End Select

            End If

            ' The bed code plus chart number identifies the patient group; the room, chart, name
            ' and sex/age columns are filled only on the first row of each group, and PrevChart
            ' starts empty, so every call writes them on its first row.
            jyAutoList = tlR.bsCode & tlR.Chart
            Dim shy = sprList.Sheets(1)
            ' The sheet grows in blocks of 100 rows whenever the write position reaches the
            ' current row count.
            If Row >= shy.RowCount Then shy.RowCount += 100

            ' Each added row gets a checkbox that starts checked, so every listed line is selected
            ' for printing by default.
            shy.Cells(Row, 0).CellType = New CheckBoxCellType : shy.Cells(Row, 0).Value = True

            If PrevChart <> jyAutoList Then
                shy.Cells(Row, shy.Columns("병실").Index).Value = IIf(Trim(tlR.bsCode) = "", "미등록", Mid(tlR.bsCode, 4, 4) & "호")
                shy.Cells(Row, shy.Columns("차트번호").Index).Value = tlR.Chart
                shy.Cells(Row, shy.Columns("수진자").Index).Value = tlR.Suname
                shy.Cells(Row, shy.Columns("성나이").Index).Value = tlR.Sex & "/" & tlR.Age

            End If

            shy.Cells(Row, shy.Columns("투약코드").Index).Value = Trim(jyYscode)
            shy.Cells(Row, shy.Columns("투약명칭").Index).Value = Trim(jyMyung)
            shy.Cells(Row, shy.Columns("투약일투").Index).Value = Format(jyIlto, "###,##0.00")
            shy.Cells(Row, shy.Columns("투약D").Index).Value = jyHaesu
            shy.Cells(Row, shy.Columns("총투").Index).Value = jyChongto
            shy.Cells(Row, shy.Columns("처리").Index).CellType = New ImageCellType

            ' The processed image appears when the line's flag is "2" or, in normal mode, when a
            ' print-status record exists; the Tag keeps the flag ("2", or the stored Chk) for
            ' later use.
            If yGubun = True Then
                shy.Cells(Row, shy.Columns("처리").Index).Value = If(Ilto = "2", CheckImage, Nothing)
                shy.Cells(Row, shy.Columns("처리").Index).Tag = Ilto
            Else
                shy.Cells(Row, shy.Columns("처리").Index).Value = If(Ilto = "2" OrElse hasPrinted = True, CheckImage, Nothing)
                shy.Cells(Row, shy.Columns("처리").Index).Tag = If(Ilto = "2", Ilto, Chk)
            End If

            shy.Cells(Row, shy.Columns("용법코드").Index).Value = jyYongbup
            shy.Cells(Row, shy.Columns("용법명칭").Index).Value = jr
            shy.Cells(Row, shy.Columns("용법시간").Index).Value = JasinTimex
            shy.Cells(Row, shy.Columns("용법D").Index).Value = ""
            ' The columns named with a trailing period hold raw values that ToyakBarcodePrint
            ' reads back, so their names must stay in step with that method.
            shy.Cells(Row, shy.Columns("jyAuto").Index).Value = jyAuto
            shy.Cells(Row, shy.Columns("사.").Index).Value = tlR.Saup
            shy.Cells(Row, shy.Columns("차트번호.").Index).Value = tlR.Chart
            shy.Cells(Row, shy.Columns("유.").Index).Value = tlR.Yuhyung
            shy.Cells(Row, shy.Columns("진.").Index).Value = tlR.Jinchal

            shy.Cells(Row, shy.Columns("성.").Index).Value = tlR.Sex
            shy.Cells(Row, shy.Columns("나이.").Index).Value = tlR.Age
            shy.Cells(Row, shy.Columns("병실.").Index).Value = tlR.bsCode
            shy.Cells(Row, shy.Columns("수액코드.").Index).Value = Trim(jyYscode)
            shy.Cells(Row, shy.Columns("수액명칭.").Index).Value = Trim(jyMyung)
            shy.Cells(Row, shy.Columns("구분.").Index).Value = "M"
            shy.Cells(Row, shy.Columns("Row.").Index).Value = Row
            shy.Cells(Row, shy.Columns("수진자명.").Index).Value = tlR.Suname
            shy.Cells(Row, shy.Columns("SelfMed").Index).Value = mSelfDrugYn

            CellX(shy, Row, "투약시간").Value = sTime


            Row += 1
            shy = Nothing
            ' jr and JasinTimex are reset because they are only assigned when a br record is
            ' found, and otherwise the previous line's usage name and times would carry over.
            jr = ""
            JasinTimex = ""
            PrevChart = jyAutoList
        Next

        Rd = Nothing

    End Sub

    Private Sub ToyakBarcodePrint(Optional rePrint As Boolean = False)

        Dim Sql, Ymd, ListTable, ListName, Saup, Chart, ChartNo, mYuhyung, suName As String
        Dim Row, mRow As Integer
        Dim LastChart As String = ""
        Dim PrtSelf, ToyakOK As Boolean
        Dim JasinTimex As String
        Dim TextRow As Integer = 0
        Dim jyAutoList As String = ""
        Dim jyAutoLast As String = ""
        Dim jyChart As String

        Dim LastChkRow As String = "N"
        Dim sfSelfDrug As String

        ' Printing proceeds only if either the local setting or setup item 225 begins with "Y",
        ' case-insensitively.
        If Strings.Left(UCase(ToyakLocal), 1) <> "Y" And Strings.Left(UCase(WSREC.Setup225), 1) <> "Y" Then
            Msg("투약바코드출력을 사용하지않습니다.!!" & vbCrLf & "환경설정(클라이언트 94번, 99번)을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(ToyakLocal) <> "" Then
            ' The fifth character of the local setting chooses the mode: "Y" prints in up to four
            ' passes per patient, and anything else prints in one pass.
            LastChkRow = Mid(ToyakLocal, 5, 1)
        End If

        ' The business code is the first two characters of the business combo and must be numeric.
        Saup = Strings.Left(cmbSaup.Text, 2)
        If IsNumeric(Saup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("투약바코드를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Ymd = Format(dtiSymd.Value, "yyyyMMdd")

        BarShow(sprList, "출력 준비 중...")

        pnlTop.Enabled = False

        Dim shx = sprList.Sheets(1)
        mRow = shx.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        Dim chkBox As Boolean = False

        ' Walks every sheet row up to the last data row; DoEvents keeps the progress bar
        ' repainting during the long loop.
        With shx
            For i As Integer = 0 To mRow

                Application.DoEvents()


                ' chkBox is updated only on rows whose first cell is a checkbox, so a row without
                ' one inherits the previous row's checked state.
                If TypeOf .Cells(i, 0).CellType Is CheckBoxCellType Then
                    chkBox = CBool(.Cells(i, 0).Value)
                End If

                If chkBox = True Then

                    ChartNo = Trim(.Cells(i, .Columns("차트번호.").Index).Value)

                    If Trim(ChartNo) <> "" Then

                        If IsNumeric(.Cells(i, .Columns("Row.").Index).Value) = True Then
                            Row = .Cells(i, .Columns("Row.").Index).Value
                        End If

                        sfSelfDrug = .Cells(i, .Columns("SelfMed").Index).Text

                        ' Rows are grouped by chart number plus the self-medication flag, so a
                        ' patient's own medicines ("8") print as a separate group from ward
                        ' medicines.
                        jyChart = ChartNo & sfSelfDrug


                        ' Labels are produced once per group, from the first checked row of that
                        ' group; later rows of the same group reuse its ToyakOK result.
                        If Trim(jyAutoLast) <> Trim(jyChart) Then


                            ' The record is built from the hidden columns of the group's first row
                            ' and passed to ToyakSelect, which does the actual selection and
                            ' printing.
                            Dim hanRd(0) As clsJiwon.mixCodeList
                            Dim ToyakListR As New clsJiwon.MixPrintRecord
                            With ToyakListR
                                .mixR = hanRd
                                .codeRecord = New String(0) {}
                                .Ymd = Format(dtiSymd.Value, "yyyyMMdd")

                                .flAuto = If(IsNumeric(shx.Cells(i, shx.Columns("jyAuto").Index).Value), CInt(shx.Cells(i, shx.Columns("jyAuto").Index).Value), 0)
                                .Chart = Trim(shx.Cells(i, shx.Columns("차트번호.").Index).Value)

                                ' The "(S)" suffix on the chart marks a self-brought group on the
                                ' printed label.
                                If sfSelfDrug = "8" Then .Chart = .Chart & "(S)"

                                .Suname = Trim(shx.Cells(i, shx.Columns("수진자명.").Index).Value)
                                .Jinchal = Trim(shx.Cells(i, shx.Columns("진.").Index).Value)
                                .Sex = Trim(shx.Cells(i, shx.Columns("성.").Index).Value)
                                .Age = Trim(shx.Cells(i, shx.Columns("나이.").Index).Value)
                                .bsCode = Trim(shx.Cells(i, shx.Columns("병실.").Index).Value)
                                .flCode = Trim(shx.Cells(i, shx.Columns("수액코드.").Index).Value)

                                ' In four-pass mode the passes 1..4 run in order and stop at the
                                ' first pass that returns False, so ToyakOK holds the result of
                                ' the last pass attempted.
                                If LastChkRow = "Y" Then
                                    For se = 1 To 4
                                        ToyakOK = ToyakSelect(ToyakListR, i, Saup, ChartNo, i, sfSelfDrug, rePrint, LastChkRow, se)
                                        If ToyakOK = False Then
                                            Exit For
                                        End If
                                    Next
                                Else
                                    ToyakOK = ToyakSelect(ToyakListR, i, Saup, ChartNo, i, sfSelfDrug, rePrint, "", 0)
                                End If
                            End With

                            jyAutoLast = Trim(jyChart)

                        End If

                        ' The row is recorded as printed only once its patient's label has printed.
                        If ToyakOK = True Then
                            ' The status is saved with Chk "2" under the user's department, the
                            ' same key that ToyakBarRead uses to look up whether a line was
                            ' printed.
                            PrintstatusRepository.Save(New Printstatus With {
                                .Ymd = Strings.Left(Ymd, 8),
                                .JyAuto = If(IsNumeric(shx.Cells(i, shx.Columns("jyAuto").Index).Value), CInt(shx.Cells(i, shx.Columns("jyAuto").Index).Value), 0),
                                .BuCode = CurrentUser.Bu,
                                .Chk = "2",
                                .InUser = CurrentUser.ID,
                                .UpUser = CurrentUser.ID
                            })
                        End If
                    End If
                End If

                ' Progress counts sheet rows, including unchecked ones, against the last data row.
                BarValue(i + 1, mRow + 1, "출력 중...")

            Next
        End With
        shx = Nothing

        BarDispose()
        pnlTop.Enabled = True

        ' Reloading the list after printing refreshes the processed marks from the newly saved
        ' print status.
        ListLoad(0)

        ' The completion message depends only on the ToyakOK value left by the last group printed.
        If ToyakOK = True Then Msg("투약바코드 출력을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")

    End Sub
End Class
