Option Explicit On
Imports ComPublic.FarPoint.Win.Spread.CellType
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModCommon.CalculateUtils
Imports cspModCommon.FunctionUtils
Imports cspModComRecord.ModComRecord
Imports ComPublic.COMMON_CLASS
Imports ComPublic.STRUCTURE_MODULE
Imports ComPublic.frmVital
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports cspModels
Imports cspModCommon

Module modEMRWardRecord
    Public NtprState As NtprRec
    Public NtpState As NtpRec
    ''' <summary>
    ''' ByongDongDelete takes the Chart and Ibymd of the rows it clears from this shared record and
    ''' does nothing while Chart is blank, so callers must fill it before that call.
    ''' </summary>
    Public GanhoState As GanhoRec
    Public NursingState As NursingRecord
    Public TimeCheckFlag As Boolean
    Public JYTABLE As String
    Public esTable As String
    Public BdCheck As String
    Public HJyTable As String
    ''' <summary>
    ''' NurseComboSet adds its user_jinchal filter only while this holds non-blank text.
    ''' </summary>
    Public Station As String
    Public EMRSIGN As Integer
    Public EMRSignFile As String
    Public EMRSignAuto As String
    Public PJINCHAL As String
    Public EMRDocSignAuto As Double

    Public Structure ByCols
        Dim Cols() As String
        Dim Ymd As String
    End Structure

    Public Structure GanhoRec
        Dim Saup As String
        Dim Chart As String
        Dim Suname As String
        Dim Ibymd As String
        Dim bsCode As String
        Dim Ymd As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Jumin As String
        Dim Sex As String
        Dim Nai As String
        Dim nShift As String
        Dim Teymd As String
        Dim Kwamok As String
        Dim Fymd As String
    End Structure

    Public Structure NtprRec
        Dim nCol As Long
    End Structure

    ''' <summary>
    ''' Three parallel groups of row and time arrays, numbered 1 to 3; nothing in this module sizes
    ''' them, so code that uses them must ReDim them first.
    ''' </summary>
    Public Structure NtpRec
        Dim Head() As String
        Dim Head1() As String
        Dim Ymd() As String
        Dim MealRow1() As String
        Dim MealTimeRow1() As String
        Dim DrinkRow1() As String
        Dim DrinkTimeRow1() As String
        Dim ExcretionRow1() As String
        Dim ExcretionTimeRow1() As String
        Dim NutritionRow1() As String
        Dim NutritionTimeRow1() As String
        Dim MealRow2() As String
        Dim MealTimeRow2() As String
        Dim DrinkRow2() As String
        Dim DrinkTimeRow2() As String
        Dim ExcretionRow2() As String
        Dim ExcretionTimeRow2() As String
        Dim NutritionRow2() As String
        Dim NutritionTimeRow2() As String
        Dim MealRow3() As String
        Dim MealTimeRow3() As String
        Dim DrinkRow3() As String
        Dim DrinkTimeRow3() As String
        Dim ExcretionRow3() As String
        Dim ExcretionTimeRow3() As String
        Dim NutritionRow3() As String
        Dim NutritionTimeRow3() As String
    End Structure

    ''' <summary>
    ''' Field layout follows the ns table columns that nsReadFromRs maps; the o-prefixed fields at
    ''' the end hold a copy of Time, Neyong1, Neyong2, Nurse and Etc4 as they were read.
    ''' </summary>
    Public Structure NursingRecord
        Dim Auto As Double
        Dim Saup As String
        Dim Chart As String
        Dim Ibymd As String
        Dim Ymd As String
        Dim Dup As Long
        Dim Time As String
        Dim Teymd As String
        Dim Yuhyung As String
        Dim bsCode As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Jumin As String
        Dim Nurse As String
        Dim Weymd As String
        Dim Neyong1 As String
        Dim Neyong2 As String
        Dim USERNAME As String
        Dim ntpsAuto As Double
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim NeyongRTF1 As String
        Dim NeyongRTF2 As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String
        Dim upUser As String ' 수정자
        Dim dcUser As String '삭제자
        Dim inSign As String '입력싸인
        Dim upSign As String '수정싸인 
        Dim dcSign As String '삭제싸인
        Dim inCert As String '입력 인증데이터
        Dim upCert As String '수정 인증데이터
        Dim dcCert As String '삭제 인증데이터
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim Shift As String
        Dim Sex As String '성별
        Dim Age As String '나이
        Dim oTime As String
        Dim oNeyong1 As String
        Dim oNeyong2 As String
        Dim oNurse As String
        Dim oImportant As String
    End Structure

    Public Structure pickUpListRecord
        Dim Auto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim Ymd As String
        Dim Chart As String
        Dim Pickuped As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim Ilto As Double
        Dim Haesu As Long
        Dim Chongto As Long
        Dim Yongbup As String
        Dim Chamgo As String
        Dim hCode As String
        Dim mCode As String
        Dim User As String
        Dim DateY As String
        Dim teChk As String
        Dim orderDay As String
        Dim orderChongto As Long
    End Structure

    Public Structure pickUpRecord
        Dim jrAuto As Double
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Pickuped As String
        Dim FIbymd As String
        Dim Teymd As String
        Dim ibChk As String
        Dim teChk As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
        Dim User As String
        Dim DateY As String
    End Structure

    ''' <summary>
    ''' The flag strings Check, Batch, in_Index and Dc reset to "0" rather than to an empty string
    ''' in nsIORecordClear; amounts are Doubles apart from the Long out_UrineFreq and ibTerm.
    ''' </summary>
    Public Structure nsIORecord
        Dim Auto As Double
        Dim itAuto As Double
        Dim Ibymd As String
        Dim Ymd As String
        Dim Check As String
        Dim Saup As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim bsCode As String
        Dim Suname As String
        Dim Nai As String
        Dim Sex As String
        Dim Jumin As String
        Dim ibTerm As Long
        Dim Shift As String
        Dim ioTime As String
        Dim Nurse As String
        Dim Batch As String
        Dim batchTime As String
        Dim in_Index As String
        Dim in_DietG As Double
        Dim in_DietCal As Double
        Dim in_Water As Double
        Dim in_Etc As String
        Dim in_EtcCc As Double
        Dim in_EtcCal As Double
        Dim in_FluidName As String
        Dim in_FluidTime As String
        Dim in_FluidCc As Double
        Dim in_Fluid As Double
        Dim in_TotalCc As Double
        Dim in_TotalCal As Double
        Dim in_Spare1 As Double
        Dim in_Spare2 As Double
        Dim in_Spare3 As Double
        Dim in_Spare4 As Double
        Dim in_Spare5 As Double
        Dim out_UrineFreq As Long
        Dim out_Urine As Double
        Dim out_Stool As Double
        Dim out_Vomit As Double
        Dim out_Etc As Double
        Dim out_Total As Double
        Dim out_Spare1 As Double
        Dim out_Spare2 As Double
        Dim out_Spare3 As Double
        Dim out_Spare4 As Double
        Dim out_Spare5 As Double
        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String
        Dim inUser As String
        Dim upUser As String
        Dim dcUser As String
        Dim inSign As String
        Dim upSign As String
        Dim dcSign As String
        Dim inCert As String
        Dim upCert As String
        Dim dcCert As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim nHistory As Boolean
    End Structure

    Public Structure ToyakListRecord
        Dim Saup As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim FIbymd As String
        Dim Ibymd As String
        Dim Teymd As String
        Dim Gubun As String
        Dim Jabo As String
        Dim bsCode As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Age As String
        Dim jrAuto As Double
        Dim oConsult As String
        Dim Acting As String
        Dim ibChk As String
        Dim teChk As String
        Dim User As String
    End Structure

    ''' <summary>
    ''' The arrays stay unsized until vsTimeRecordClear runs; Urine, Stool, Drainage and NurseSign
    ''' get three slots and the rest four, matching the nstpr columns numbered 1 to 3 and 1 to 4
    ''' that nstprAddFromVs writes.
    ''' </summary>
    Public Structure vsTimeRecord
        Dim bpLow() As String
        Dim bpHigh() As String
        Dim Temperature() As String
        Dim Pulse() As String
        Dim Respire() As String
        Dim Urine() As String
        Dim Stool() As String
        Dim Drainage() As String
        Dim vsTime() As String
        Dim NurseSign() As String
        Dim Glucose() As String
        Dim bstTime() As String
    End Structure


    ''' <summary>
    ''' Takes the record ByRef, so the caller's own structure is reset; every field except
    ''' oImportant goes back to 0 or an empty string. nsReadFromRs and nsReadFromAuto call it before
    ''' filling a record.
    ''' </summary>
    Public Sub NursingRecordClear(ByRef nsR As NursingRecord)
        nsR.Auto = 0
        nsR.Saup = ""
        nsR.Chart = ""
        nsR.Ibymd = ""
        nsR.Ymd = ""
        nsR.Dup = 0
        nsR.Time = ""
        nsR.Teymd = ""
        nsR.Yuhyung = ""
        nsR.bsCode = ""
        nsR.Jinchal = ""
        nsR.Suname = ""
        nsR.Jumin = ""
        nsR.Nurse = ""
        nsR.Weymd = ""
        nsR.Neyong1 = ""
        nsR.Neyong2 = ""
        nsR.USERNAME = ""
        nsR.ntpsAuto = 0
        nsR.Etc1 = ""
        nsR.Etc2 = ""
        nsR.Etc3 = ""
        nsR.Etc4 = ""
        nsR.Etc5 = ""
        nsR.NeyongRTF1 = ""
        nsR.NeyongRTF2 = ""
        nsR.inDate = ""
        nsR.Update = ""
        nsR.dcDate = ""
        nsR.upUser = ""
        nsR.dcUser = ""
        nsR.inSign = ""
        nsR.upSign = ""
        nsR.dcSign = ""
        nsR.inCert = ""
        nsR.upCert = ""
        nsR.dcCert = ""
        nsR.Etc6 = ""
        nsR.Etc7 = ""
        nsR.Etc8 = ""
        nsR.Etc9 = ""
        nsR.Etc10 = ""
        nsR.Shift = ""
        nsR.Sex = "" '성별
        nsR.Age = "" '나이
        nsR.oTime = ""
        nsR.oNeyong1 = ""
        nsR.oNeyong2 = ""
        nsR.oNurse = ""
    End Sub

    ''' <summary>
    ''' Resets the order-line fields of a CodeListRecord and rebuilds its dose-slot array.
    ''' </summary>
    Public Sub clRecordClear(clR As CodeListRecord)
        Dim I As Long

        ' ReDim without Preserve replaces tsR with a fresh seven-element array, indexes 0 to 6, so
        ' both timeStamp (slots 0 to 5) and timeStamp1 (slots 1 to 6) can index it; the loop below
        ' sets slots 1 to 6 explicitly and leaves slot 0 at its default.
        ReDim clR.tsR(6)
        clR.jyAuto = 0
        clR.Ymd = ""
        clR.Nurse = ""
        clR.ysCode = ""
        clR.ysMyung = ""
        clR.Gu = ""
        clR.Ilto = 0.0#
        clR.Haesu = 0
        clR.brCode = ""
        clR.Yongbup = ""
        clR.Chamgo = ""
        clR.hCode = ""
        clR.mCode = ""
        clR.User = ""
        clR.oActing = ""
        clR.actUser = ""
        clR.actDate = ""
        clR.Dup = 0
        clR.mdAuto = 0
        clR.oHaesu = 0
        clR.oYongbup = ""
        For I = 1 To 6
            clR.tsR(I).Chk = 0
            clR.tsR(I).User = ""
            clR.tsR(I).uName = ""
            clR.tsR(I).tTime = ""
        Next I
    End Sub

    ''' <summary>
    ''' Numeric amounts go to 0, texts to empty and the flag strings Check, Batch, in_Index and Dc
    ''' to "0"; in_FluidName is not assigned here, so it keeps whatever the record held.
    ''' </summary>
    Public Sub nsIORecordClear(ByRef ioR As nsIORecord)
        ioR.Auto = 0
        ioR.itAuto = 0
        ioR.Ibymd = ""
        ioR.Ymd = ""
        ioR.Check = "0"
        ioR.Saup = ""
        ioR.Chart = ""
        ioR.Yuhyung = ""
        ioR.Jinchal = ""
        ioR.bsCode = ""
        ioR.Suname = ""
        ioR.Nai = ""
        ioR.Sex = ""
        ioR.Jumin = ""
        ioR.ibTerm = 0
        ioR.Shift = ""
        ioR.ioTime = ""
        ioR.Nurse = ""
        ioR.Batch = "0"
        ioR.batchTime = ""
        ioR.in_Index = "0"
        ioR.in_DietG = 0
        ioR.in_DietCal = 0
        ioR.in_Water = 0
        ioR.in_Etc = ""
        ioR.in_EtcCc = 0
        ioR.in_EtcCal = 0
        ioR.in_FluidTime = ""
        ioR.in_FluidCc = 0
        ioR.in_Fluid = 0
        ioR.in_TotalCc = 0
        ioR.in_TotalCal = 0
        ioR.in_Spare1 = 0
        ioR.in_Spare2 = 0
        ioR.in_Spare3 = 0
        ioR.in_Spare4 = 0
        ioR.in_Spare5 = 0
        ioR.out_UrineFreq = 0
        ioR.out_Urine = 0
        ioR.out_Stool = 0
        ioR.out_Vomit = 0
        ioR.out_Etc = 0
        ioR.out_Total = 0
        ioR.out_Spare1 = 0
        ioR.out_Spare2 = 0
        ioR.out_Spare3 = 0
        ioR.out_Spare4 = 0
        ioR.out_Spare5 = 0
        ioR.Dc = "0"
        ioR.inDate = ""
        ioR.Update = ""
        ioR.dcDate = ""
        ioR.inUser = ""
        ioR.upUser = ""
        ioR.dcUser = ""
        ioR.inSign = ""
        ioR.upSign = ""
        ioR.dcSign = ""
        ioR.inCert = ""
        ioR.upCert = ""
        ioR.dcCert = ""
        ioR.Etc1 = ""
        ioR.Etc2 = ""
        ioR.Etc3 = ""
        ioR.Etc4 = ""
        ioR.Etc5 = ""
        ioR.nHistory = False
    End Sub

    ''' <summary>
    ''' Sizes the arrays rather than blanking them: ReDim Preserve grows each one an element at a
    ''' time up to its final upper bound (2 for Urine, Stool, Drainage and NurseSign, 3 for the
    ''' others). Values already in a reused record survive, and only newly added slots start as
    ''' Nothing.
    ''' </summary>
    Public Sub vsTimeRecordClear(ByRef vstR As vsTimeRecord)
        Dim I As Integer

        For I = 0 To 3
            ' The I < 3 guard stops the three-slot arrays at upper bound 2 while the loop carries
            ' the four-slot arrays on to 3.
            If I < 3 Then
                ReDim Preserve vstR.Urine(I)
                ReDim Preserve vstR.Stool(I)
                ReDim Preserve vstR.Drainage(I)
                ReDim Preserve vstR.NurseSign(I)
            End If
            ReDim Preserve vstR.bpLow(I)
            ReDim Preserve vstR.bpHigh(I)
            ReDim Preserve vstR.Temperature(I)
            ReDim Preserve vstR.Pulse(I)
            ReDim Preserve vstR.Respire(I)
            ReDim Preserve vstR.vsTime(I)
            ReDim Preserve vstR.Glucose(I)
            ReDim Preserve vstR.bstTime(I)
        Next I
    End Sub

    ''' <summary>
    ''' Binds cmbObj late (it is typed Object) to the member rows with user_bu '11' whose
    ''' user_jungji is on or after Ymd, then selects the entry for tUsrR.ID.
    ''' </summary>
    Public Sub NurseComboSet(ByVal cmbObj As Object, ByVal Ymd As String, tUsrR As cspVarSetup.clsVarSetup.userRecord)
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        ' Each piece begins with a line feed, so the assembled statement keeps one clause per
        ' line; the same pattern recurs through the module.
        SQL += ControlChars.Lf + "SELECT user_id, user_name"
        SQL += ControlChars.Lf + " FROM member "
        SQL += ControlChars.Lf + " WHERE user_bu = '11' "
        ' The date column is compared as text, so Ymd must have the same fixed-width form as
        ' user_jungji for the ordering to hold.
        SQL += ControlChars.Lf + "   AND user_jungji >= '" + Ymd + "' "
        ' The guard tests the module-level Station, while the value filtered on comes from
        ' tUsrR.SeBu.
        If Trim(Station) <> "" Then
            SQL += ControlChars.Lf + "  AND user_jinchal = '" + tUsrR.SeBu + "' "
        End If

        dT = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' With no rows the DataSource is not replaced, so the combo keeps whatever list it had,
        ' and the SelectedValue assignment at the end still runs.
        If dT.Rows.Count > 0 Then
            Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
            ' This blank-key entry always comes first, so SelectedIndex 0 lands on it.
            kvl.Add("", "없음")
            For i As Integer = 0 To dT.Rows.Count - 1
                ' Ids are upper-cased as keys: two ids differing only in case would collide and
                ' make Dictionary.Add throw ArgumentException, and tUsrR.ID must be upper case for
                ' the final selection to find its entry.
                kvl.Add(dT.Rows(i).Item("user_id").ToString.ToUpper, dT.Rows(i).Item("user_name"))
            Next
            ' Wrapping the dictionary in a BindingSource exposes its KeyValuePair items to the
            ' combo, which is why the members bound below are Value and Key.
            cmbObj.DataSource = New BindingSource(kvl, Nothing)
            cmbObj.DisplayMember = "Value"
            cmbObj.ValueMember = "Key"
            cmbObj.SelectedIndex = 0
        End If
        dT = Nothing
        cmbObj.SelectedValue = tUsrR.ID
    End Sub

    ''' <summary>
    ''' Fills a ComboBoxEx with the bsbase rows whose bsb_index is '1', keyed by bsb_station, behind
    ''' a leading '00' entry that ends up selected.
    ''' </summary>
    Public Sub MCombox_Bsbase(ComObj As ComboBoxEx)
        Dim dTbs As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT bsb_station, bsb_stationname"
        SQL += ControlChars.Lf + "FROM bsbase"
        SQL += ControlChars.Lf + "WHERE bsb_index =  '1'"
        dTbs = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dTbs.Rows.Count > 0 Then
            Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
            ' A station coded '00' would clash with this entry and make Add throw.
            kvl.Add("00", "전체")
            For Each row As DataRow In dTbs.Rows
                ' row("bsb_station") is an Object converted implicitly to the String key.
                kvl.Add(row("bsb_station"), CStr(row("bsb_stationname")))
            Next
            ComObj.DataSource = New BindingSource(kvl, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
            ComObj.SelectedIndex = 0
        End If
        dTbs = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds a DevExpress ComboBoxEdit from KtRepository.GetComboBoxMokCodes while carrying the
    ''' current value across the reload.
    ''' </summary>
    Public Sub AddComboBoxItmes_Mokcode(cmb As ComboBoxEdit, hCode As String, mCodes As String, Optional NotALL As Boolean = False, Optional TableName As String = "kt")
        ' Captured before Clear, because clearing the items drops the current selection.
        Dim savedDataValue = cmb.GetValue

        cmb.Properties.Items.Clear()
        ' NotALL=False puts a blank-key entry at the top of the list.
        If Not NotALL Then cmb.AddItem("", "전체")
        ' With a blank hCode the list ends up holding at most the blank entry, and the saved value
        ' is not handed back.
        If Trim(hCode) <> "" Then
            Dim buList As List(Of (code As String, name As String)) = KtRepository.GetComboBoxMokCodes(TableName, hCode, mCodes)
            For Each bu In buList
                ' Each item shows "code name" and carries the tuple itself as its third argument.
                cmb.AddItem(bu.code, $"{bu.code} {bu.name}", bu)
            Next
            cmb.SetValue(savedDataValue)
        End If
    End Sub

    ''' <summary>
    ''' Unlike MCombox_Bsbase this always rebinds: with a blank bsStation the combo holds only the
    ''' '00' entry, otherwise the bsb_index '2' rows of that station follow it, keyed by bsb_ward.
    ''' </summary>
    Public Sub MCombox_Bsbase_sub(ComObj As ComboBoxEx, bsStation As String)
        Dim dTbs As DataTable = Nothing
        Dim SQL As String = ""

        Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
        kvl.Add("00", "전체")
        If bsStation <> "" Then
            SQL = ""
            SQL += ControlChars.Lf + "SELECT bsb_ward, bsb_wardname"
            SQL += ControlChars.Lf + "FROM bsbase"
            SQL += ControlChars.Lf + "WHERE bsb_index =  '2'"
            SQL += ControlChars.Lf + " AND bsb_station = '" + bsStation + "' "
            dTbs = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dTbs.Rows.Count > 0 Then
                For Each row As DataRow In dTbs.Rows
                    kvl.Add(row("bsb_ward"), CStr(row("bsb_wardname")))
                Next
            End If
            dTbs = Nothing
        End If
        ComObj.DataSource = New BindingSource(kvl, Nothing)
        ComObj.DisplayMember = "Value"
        ComObj.ValueMember = "Key"
        ComObj.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads groupbase rows with gb_section '20' and blank gb_gubun through a data reader, in
    ''' gb_group order, and binds them as "code name" behind a '00' entry; unlike groupComboSet it
    ''' neither filters on gb_index nor sets SelectedIndex.
    ''' </summary>
    Public Sub MCombox_Group(ComObj As Object)
        Dim dR As MySql.Data.MySqlClient.MySqlDataReader
        Dim SqlSt, Code, Myung As String

        ' A multi-line string literal; its embedded line breaks and indentation become part of the
        ' SQL text.
        SqlSt = "SELECT gb_group, gb_groupname FROM groupbase
               WHERE gb_section = '20' 
               AND gb_gubun = '' 
               ORDER BY gb_group "
        dR = MyReader(myCon, SqlSt, WSREC.DBDir)

        If dR.HasRows Then
            Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
            kvl.Add("00", "전체")
            ' Read returns False after the last row, which ends the loop.
            Do Until dR.Read = False
                ' Appending "" turns a DBNull column into an empty string before Trim, a pattern
                ' used throughout the module.
                Code = Trim(dR("gb_group") & "")
                Myung = Trim(dR("gb_groupname") & "")
                kvl.Add(Code, $"{Code} {Myung}")
            Loop
            ComObj.DataSource = New BindingSource(kvl, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
        End If
        ' The reader is closed on every path, including the empty one; a MySqlConnection allows
        ' one open reader at a time, so leaving it open would block the next query on myCon.
        dR.Close() : dR.Dispose() : dR = Nothing
    End Sub

    ''' <summary>
    ''' Same groups as MCombox_Group but limited to gb_index '0', shown by name only, and queried
    ''' through My_SELECT without a database argument.
    ''' </summary>
    Public Sub groupComboSet(ComObj As Object)
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = " SELECT gb_group, gb_groupname FROM groupbase "
        SQL += " WHERE gb_section = '20' "
        SQL += " AND gb_gubun = '' "
        SQL += " AND gb_index = '0' "
        SQL += " ORDER BY gb_group ASC "
        dT = My_SELECT(myCon, SQL)

        ' With no rows it returns at once and leaves the combo's existing binding alone.
        If dT.Rows.Count = 0 Then dT = Nothing : Exit Sub
        Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
        kvl.Add("00", "전체")
        For Each row As DataRow In dT.Rows
            kvl.Add(CStr(row("gb_group")), CStr(row("gb_groupname")))
        Next
        ComObj.DataSource = New BindingSource(kvl, Nothing)
        ComObj.DisplayMember = "Value"
        ComObj.ValueMember = "Key"
        ComObj.SelectedIndex = 0
        dT = Nothing
    End Sub

    Public Sub MCombox_Doctor(ComObj As Object, Ymd As String, Optional All As Boolean = False, Optional Hanbang As Boolean = False, Optional ListAll As Boolean = False)
        Dim dTbs As DataTable = Nothing
        Dim SQL As String = ""

        ' A blank Ymd falls back to today in yyyyMMdd form.
        If Ymd = "" Then Ymd = Format(Now, "yyyyMMdd")
        SQL = ""
        SQL += ControlChars.Lf + "SELECT DISTINCT doctor_code as Code, doctor_myung as Myung"
        SQL += ControlChars.Lf + "FROM doctor"
        ' Keeps doctors active on Ymd: either no stop date and a start on or before Ymd, or a stop
        ' date with Ymd between start and stop inclusive.
        SQL += ControlChars.Lf + "WHERE ((doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
        SQL += ControlChars.Lf + "    OR (doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' ))"
        ' All=True skips the department split; otherwise Hanbang picks doctor_Kwamok below '80' or
        ' from '80' up, compared as text.
        If All = False Then
            If Hanbang = False Then
                SQL += ControlChars.Lf + " AND doctor_Kwamok < '80'"
            Else
                SQL += ControlChars.Lf + " AND doctor_Kwamok >= '80'"
            End If
        End If
        SQL += ControlChars.Lf + "ORDER BY doctor_code"


        dTbs = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dTbs.Rows.Count > 0 Then
            Dim omd As Dictionary(Of String, String) = New Dictionary(Of String, String)
            ' ListAll puts the '00' entry first, so SelectedIndex 0 selects it.
            If ListAll = True Then
                omd.Add("00", "전체")
            End If
            For Each row As DataRow In dTbs.Rows
                ' DISTINCT works on code and name together, so a code with two names returns two
                ' rows; this check keeps the first met in doctor_code order and avoids a
                ' duplicate-key exception.
                If omd.Keys.Contains(CStr(row("Code"))) = False Then
                    omd.Add(CStr(row("Code")), CStr(row("Myung")))
                End If
            Next
            ComObj.DataSource = New BindingSource(omd, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
            ComObj.SelectedIndex = 0
        End If
        dTbs = Nothing
    End Sub

    ''' <summary>
    ''' Lists the distinct doctor_saup values for doctors with kwamok below '80', or from '80' up
    ''' when tHanbang is set, and shows the picker only when there is more than one value.
    ''' </summary>
    Public Sub MCombox_Saup(ComObj As Object, LabObj As Object, Optional tHanbang As Boolean = False)
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT DISTINCT doctor_saup"
        SQL += ControlChars.Lf + "FROM doctor "

        If tHanbang = True Then
            SQL += ControlChars.Lf + " WHERE doctor_kwamok >= '80' "
        Else
            SQL += ControlChars.Lf + " WHERE doctor_kwamok < '80' "
        End If

        SQL += ControlChars.Lf + " ORDER BY doctor_saup ASC "

        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no rows the combo is hidden but LabObj is left as it was.
        If dT.Rows.Count = 0 Then
            ComObj.Visible = False
            Exit Sub
        End If
        Dim kvl As Dictionary(Of String, String) = New Dictionary(Of String, String)
        For Each row As DataRow In dT.Rows
            ' Display text is the code followed by a fixed suffix, so key '01' shows '01 사업자'.
            kvl.Add(CStr(row("doctor_saup")), row("doctor_saup") & " 사업자")
        Next
        ComObj.DataSource = New BindingSource(kvl, Nothing)
        ComObj.DisplayMember = "Value"
        ComObj.ValueMember = "Key"
        ComObj.SelectedIndex = 0

        ' With a single value the combo stays bound with index 0 selected, so callers can still
        ' read its value while both controls are hidden.
        If dT.Rows.Count = 1 Then
            LabObj.Visible = False
            ComObj.Visible = False
        Else
            LabObj.Visible = True
            ComObj.Visible = True
        End If
        dT = Nothing
    End Sub


    Public Sub MCombox_Kwamok(ComObj As Object)
        Dim dTbs As DataTable = Nothing
        Dim SQL As String = ""
        SQL = ""
        ' The key is characters 3 and 4 of kt_code: a row '1612' gives key '12'; the '00' sub-code
        ' row of group '16' is excluded.
        SQL += ControlChars.Lf + "SELECT mid(kt_code, 3,2) as Code, kt_myung as Myung"
        SQL += ControlChars.Lf + "FROM kt"
        SQL += ControlChars.Lf + "WHERE mid(kt_code,1,2) = '16'"
        SQL += ControlChars.Lf + " AND mid(kt_code, 3,2) <> '00'"
        SQL += ControlChars.Lf + "ORDER BY kt_code"
        dTbs = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dTbs.Rows.Count > 0 Then
            Dim omd As Dictionary(Of String, String) = New Dictionary(Of String, String)
            For Each row As DataRow In dTbs.Rows
                omd.Add(CStr(row("Code")), CStr(row("Myung")))
            Next
            ComObj.DataSource = New BindingSource(omd, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
            ' -1 leaves nothing selected after binding.
            ComObj.SelectedIndex = -1
        End If
        dTbs = Nothing
    End Sub

    ''' <summary>
    ''' Depth-first search: each child is compared by name, then its own subtree is searched before
    ''' the next sibling, so the first hit in that order wins. CurrentControl itself is never
    ''' compared, and Nothing comes back when no descendant matches.
    ''' </summary>
    Public Function FindControlByName(ControlName As String, CurrentControl As Control) As Control
        Dim foundControl As Control = Nothing
        For Each ctl As Control In CurrentControl.Controls
            If ctl.Name = ControlName Then
                foundControl = ctl
                Exit For
            Else
                ctl = FindControlByName(ControlName, ctl)
                If ctl IsNot Nothing Then
                    foundControl = ctl
                    Exit For
                End If
            End If
        Next
        Return foundControl
    End Function

    ''' <summary>
    ''' Parses "#RRGGBB": "#FF8000" loses its "#", then Val("&amp;HFF")=255, Val("&amp;H80")=128 and
    ''' Val("&amp;H00")=0 give Color.FromArgb(255, 128, 0) with full alpha.
    ''' </summary>
    Public Function ConvertToRbg(HexColor As String) As Color
        ' R, G and B are Strings, so each Val result is held as text and converted back to Integer
        ' when passed to FromArgb.
        Dim R As String
        Dim G As String
        Dim B As String
        HexColor = Replace(HexColor, "#", "")
        R = Val("&H" & Mid(HexColor, 1, 2))
        G = Val("&H" & Mid(HexColor, 3, 2))
        B = Val("&H" & Mid(HexColor, 5, 2))
        Return Color.FromArgb(R, G, B)
    End Function

    ''' <summary>
    ''' Only "1" maps to True; "0", an empty string and any other text map to False.
    ''' </summary>
    Public Function Str_Boolean(value As String) As Boolean
        Dim result As Boolean = False
        If value <> "" Then
            If value = "0" Then
                result = False
            ElseIf value = "1" Then
                result = True
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' True gives 1 and False gives 0; TFtoInt does the same.
    ''' </summary>
    Public Function Boolean_Int(value As Boolean) As Integer
        Dim result As Integer = 0
        If value = True Then
            result = 1
        Else
            result = 0
        End If
        Return result
    End Function

    ''' <summary>
    ''' Clears one day's records for the patient in GanhoState, chosen by Index: 0 runs every part,
    ''' 2 only md, 3 only the vs and nstpr vitals, 5 only hmd, and any other value changes nothing.
    ''' </summary>
    Public Sub ByongDongDelete(USERNAME As String, Ymd As String, Index As Integer)
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""
        ' Without a chart in GanhoState nothing runs at all.
        If Trim(GanhoState.Chart) <> "" Then
            If Index = 0 Or Index = 2 Then
                SQL = ""
                SQL += ControlChars.Lf + "UPDATE md SET "
                ' md rows are only flagged with md_dc '1'; no date or user is recorded for them.
                SQL += ControlChars.Lf + "       md_dc ='1'  "
                SQL += ControlChars.Lf + "WHERE md_chart = '" + GanhoState.Chart + "' "
                SQL += ControlChars.Lf + "  AND md_ibymd = '" + GanhoState.Ibymd + "' "
                SQL += ControlChars.Lf + "  AND md_ymd = '" + Ymd + "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If

            If Index = 0 Or Index = 3 Then
                SQL = ""
                SQL += ControlChars.Lf + "UPDATE vs SET "
                SQL += ControlChars.Lf + "       vs_dc ='1'"
                ' vs rows get the flag plus a yyyyMMddHHmmss stamp from MySQL's DATE_FORMAT and
                ' the USERNAME passed in.
                SQL += ControlChars.Lf + "     , vs_dcdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s') "
                SQL += ControlChars.Lf + "     , vs_dcuser = '" + USERNAME + "'"
                SQL += ControlChars.Lf + "WHERE vs_chart = '" + GanhoState.Chart + "'"
                SQL += ControlChars.Lf + "  AND vs_ibymd = '" + GanhoState.Ibymd + "'"
                SQL += ControlChars.Lf + "  AND vs_ymd = '" + Ymd + "'"
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = ""
                SQL += ControlChars.Lf + "SELECT ntpr_auto"
                SQL += ControlChars.Lf + "FROM nstpr "
                SQL += ControlChars.Lf + "WHERE ntpr_ibymd = '" + GanhoState.Ibymd + "' "
                SQL += ControlChars.Lf + "  AND ntpr_chart = '" + GanhoState.Chart + "' "
                SQL += ControlChars.Lf + "  AND ntpr_ymd = '" + Ymd + "' "
                dT = My_SELECT(myCon, SQL, WSREC.DBDir)

                If dT.Rows.Count > 0 Then
                    Dim ntpAuto As Double
                    ' Only the first nstpr row found for the day is touched, since the UPDATE
                    ' below is keyed on this ntpr_auto.
                    ntpAuto = dT.Rows(0).Item("ntpr_auto")

                    ' Empties the four slots of temperature, pulse, respiration, both blood
                    ' pressures, glucose, glucose time and vs time, the same vital columns
                    ' nstprAddFromVs writes; the row's other columns stay.
                    SQL = ""
                    SQL += ControlChars.Lf + "UPDATE nstpr SET "
                    SQL += ControlChars.Lf + "       ntpr_temperature1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_temperature2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_temperature3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_temperature4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_pulse1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_pulse2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_pulse3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_pulse4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_respire1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_respire2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_respire3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_respire4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bplow1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bplow2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bplow3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bplow4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bphigh1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bphigh2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bphigh3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_bphigh4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucose1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucose2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucose3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucose4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucosetime1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucosetime2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucosetime3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_glucosetime4 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_vstime1 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_vstime2 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_vstime3 = ''"
                    SQL += ControlChars.Lf + "     , ntpr_vstime4 = '' "
                    SQL += ControlChars.Lf + " WHERE ntpr_auto = " & ntpAuto & " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
                dT = Nothing
            End If

            If Index = 0 Or Index = 5 Then
                SQL = ""
                ' hmd rows are removed outright instead of being flagged.
                SQL += ControlChars.Lf + "DELETE FROM hmd "
                SQL += ControlChars.Lf + "WHERE md_chart = '" + GanhoState.Chart + "' "
                SQL += ControlChars.Lf + "  AND md_ibymd = '" + GanhoState.Ibymd + "' "
                SQL += ControlChars.Lf + "  AND md_ymd = '" + Ymd + "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds six 0-based dose slots from in-memory tables: dTBr supplies the br row for hCode '03'
    ''' and dTKt the kt_myung string, read as six 4-character times. A slot gets its time only where
    ''' the six-character mask brToyak holds '1'.
    ''' </summary>
    Public Sub timeStamp(dTBr As DataTable, dTKt As DataTable, ByRef tsR() As TimeStampRecord, hCode As String, Haesu As Integer, brCode As String, Han As Boolean)
        Dim dT As New DataTable
        Dim SQL As String = ""
        Dim brToyak As String = ""
        Dim uj As String = ""
        Dim uj1 As String = ""
        Dim Myung As String = ""
        Dim I As Integer
        Dim tmp As String = ""

        ' Clearing first means masked-off slots and failed lookups never keep values from an
        ' earlier call.
        Call timeStampRecordClear(tsR)

        brToyak = ""
        ' The default mask turns on the first Haesu slots: Haesu 3 gives '111000', 0 or less
        ' '000000', 6 or more '111111'.
        For I = 0 To 5
            If I > (Haesu - 1) Then
                brToyak += "0"
            Else
                brToyak += "1"
            End If
        Next I
        ' hCode '04' with two doses uses the first and third slots instead.
        If Trim(hCode) = "04" And Haesu = 2 Then
            brToyak = "101000"
        End If

        ' hCode '03' looks up its kt row through uj1, which is '3' followed by a variant code uj
        ' that starts at '2'.
        If Trim(hCode) = "03" Then
            uj = "2"
            If Trim(brCode) <> "" Then
                SQL = ""
                SQL = "br_code = '13" & brCode & "' "
                ' A DataTable.Select filter expression, not SQL; the br_code matched is '13'
                ' followed by brCode.
                Dim dR() As DataRow = dTBr.Select(SQL)
                If dR.Count > 0 Then
                    uj = Trim(dR(0)("br_username") & "")
                    ' Non-Han lets br_username '1' or '3' through, Han only '1', and any other
                    ' value becomes '2'; for example '3' with Han=True becomes '2', so the kt code
                    ' looked up is '2532'.
                    If Han = False Then
                        Select Case Trim(uj)
                            Case "1", "3"
                            Case Else
                                uj = "2"
                        End Select
                    Else
                        Select Case Trim(uj)
                            Case "1"
                            Case Else
                                uj = "2"
                        End Select
                    End If

                    ' br_toyak supplies the leading mask characters and '00' is appended to them.
                    brToyak = Trim(dR(0)("br_toyak") & "") & "00"

                Else
                    If Haesu = 2 Then
                        brToyak = "101000"
                    End If
                End If
            Else
                If Haesu = 2 Then
                    brToyak = "101000"
                End If
            End If

            ' For example uj '1' gives uj1 '31' and the kt_code looked up is '2531'.
            uj1 = "3" & uj

            SQL = ""
            SQL = "kt_code = '25" & uj1 & "' "
            Dim dR1() As DataRow = dTKt.Select(SQL)
            If dR1.Count > 0 Then
                Myung = Trim(dR1(0)("kt_myung") & "")
            Else
                ' A fixed 16-character fallback is used when no kt row exists, filling four slots.
                Myung = "0800130018002200"
            End If

        Else
            ' Other hCodes build uj from a letter or the second character of hCode plus Haesu:
            ' '10' with Haesu 3 gives 'A3' (kt_code '25A3'), and '05' with Haesu 2 gives '52'
            ' (kt_code '2552'). With Han=True only '15' maps to a letter.
            If Han = False Then
                Select Case Trim(hCode)
                    Case "10"
                        uj = "A" & Haesu
                    Case "11"
                        uj = "B" & Haesu
                    Case "12"
                        uj = "C" & Haesu
                    Case "13", "14", "15"
                        uj = "D" & Haesu
                    Case Else
                        uj = Mid(hCode, 2, 1) & Haesu
                End Select
            Else
                Select Case Trim(hCode)
                    Case "15"
                        uj = "D" & Haesu
                    Case Else
                        uj = Mid(hCode, 2, 1) & Haesu
                End Select
            End If

            SQL = ""
            SQL = "kt_code = '25" & uj & "' "
            Dim dR1() As DataRow = dTKt.Select(SQL)
            ' With no kt row, 24 zeros give six '0000' slots, except that hCode '04' uses the same
            ' 16-character fallback as '03'.
            If dR1.Count = 0 Then
                Myung = "000000000000000000000000"
                If Trim(hCode) = "04" Then
                    Myung = "0800130018002200"
                End If
            Else
                If Han = False Then
                    ' For '04' with two doses the first two times are spread out: tmp 'aaaabbbb'
                    ' becomes 'aaaa0000bbbb0000', so mask '101000' puts 'aaaa' in slot 0 and
                    ' 'bbbb' in slot 2. Han=True skips this spreading.
                    If Trim(hCode) = "04" And Haesu = 2 Then
                        tmp = Trim(dR1(0)("kt_myung") & "")
                        Myung = Mid(tmp, 1, 4) + "0000" + Mid(tmp, 5, 4) + "0000"
                    Else
                        Myung = Trim(dR1(0)("kt_myung") & "")
                    End If
                Else
                    Myung = Trim(dR1(0)("kt_myung") & "")
                End If
            End If
        End If

        For I = 0 To 5
            If Mid(brToyak, I + 1, 1) = "1" Then
                tsR(I).tTime = Mid(Myung, (I + 1 - 1) * 4 + 1, 4)
                tsR(I).timeCheck = "1"
            Else
                tsR(I).tTime = ""
                tsR(I).timeCheck = "0"
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Resets slots 0 to 5; the array needs at least six elements or the indexing throws.
    ''' </summary>
    Private Sub timeStampRecordClear(tsR() As TimeStampRecord)
        Dim I As Long

        For I = 0 To 5
            With tsR(I)
                .Chk = "0"
                .User = ""
                .uName = ""
                .tTime = ""
                .timeCheck = "0"
            End With
        Next I
    End Sub

    ''' <summary>
    ''' Lays a saved md row from the in-memory dTMd over the times timeStamp put in clR.tsR, then
    ''' converts slots 0 to 5 to HH:mm.
    ''' </summary>
    Public Sub mdRead(dTMd As DataTable, ByRef clR As CodeListRecord, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String)
        Dim dr() As DataRow = Nothing
        ' A Nothing table returns before any conversion, leaving the slots in raw form.
        If dTMd Is Nothing Then Exit Sub
        ' Filter text for DataTable.Select; the line feeds are harmless inside the expression.
        Dim WSQL As String = "md_saup = '" & Saup & "' "
        WSQL += ControlChars.Lf + "  AND md_chart = '" & Chart & "' "
        WSQL += ControlChars.Lf + "  AND md_ymd = '" & Ymd & "' "
        WSQL += ControlChars.Lf + "  AND md_jyauto = " & clR.jyAuto & " "
        Dim I As Integer

        dr = dTMd.Select(WSQL)
        ' Expects HHmm text: '0830' becomes '08:30', while '2500' gives '25:00', which IsDate
        ' rejects, so an empty string. Text that already has a colon, such as '08:30', becomes
        ' '08::3' and is rejected as well, so times reaching it here must be colon-free.
        Dim ConvertTimeFull = Function(tTime As String) As String
                                  Dim rtnTime As String
                                  Dim fmtTime As String = Strings.Left(tTime, 2) & ":" & Mid(tTime, 3, 2)
                                  If IsDate(fmtTime) Then
                                      rtnTime = fmtTime
                                  Else
                                      rtnTime = ""
                                  End If
                                  Return rtnTime
                              End Function
        ' With no saved row only the format conversion is applied to the computed times.
        If dr.Count = 0 Then
            For I = 0 To 5
                clR.tsR(I).tTime = ConvertTimeFull(clR.tsR(I).tTime)
            Next I
            Exit Sub
        End If
        ' Only the first matching row is read.
        clR.mdAuto = dr(0).Item("md_auto")
        clR.mdDup = dr(0).Item("md_dup")
        clR.oHaesu = dr(0).Item("md_haesu")
        clR.oYongbup = Trim(dr(0).Item("md_etc2") & "")

        clR.tsR(0).Chk = Trim(dr(0).Item("md_chk1") & "")
        clR.tsR(1).Chk = Trim(dr(0).Item("md_chk2") & "")
        clR.tsR(2).Chk = Trim(dr(0).Item("md_chk3") & "")
        clR.tsR(3).Chk = Trim(dr(0).Item("md_chk4") & "")
        clR.tsR(4).Chk = Trim(dr(0).Item("md_chk5") & "")
        clR.tsR(5).Chk = Trim(dr(0).Item("md_chk6") & "")

        clR.tsR(0).User = Trim(dr(0).Item("md_user1") & "")
        clR.tsR(1).User = Trim(dr(0).Item("md_user2") & "")
        clR.tsR(2).User = Trim(dr(0).Item("md_user3") & "")
        clR.tsR(3).User = Trim(dr(0).Item("md_user4") & "")
        clR.tsR(4).User = Trim(dr(0).Item("md_user5") & "")
        clR.tsR(5).User = Trim(dr(0).Item("md_user6") & "")
        clR.oChange = False
        ' And binds tighter than Or: the row counts as changed when Haesu differs from md_haesu,
        ' or when md_etc2 is non-blank and differs from brCode.
        If clR.Haesu <> clR.oHaesu Or Trim(clR.oYongbup) <> "" And Trim(clR.brCode) <> Trim(clR.oYongbup) Then
            ' On a change, only slots already checked (Chk of '1' or more as text, so '' and '0'
            ' fail) take their saved time, and unchecked slots keep the computed one. For example,
            ' saved Haesu 2 with checks '1','0' and current Haesu 3: slot 0 takes md_time1, while
            ' slots 1 and 2 keep timeStamp's times.
            If Trim(clR.tsR(0).Chk) >= "1" Then
                clR.tsR(0).tTime = Trim(dr(0).Item("md_time1") & "")
            End If
            If Trim(clR.tsR(1).Chk) >= "1" Then
                clR.tsR(1).tTime = Trim(dr(0).Item("md_time2") & "")
            End If
            If Trim(clR.tsR(2).Chk) >= "1" Then
                clR.tsR(2).tTime = Trim(dr(0).Item("md_time3") & "")
            End If
            If Trim(clR.tsR(3).Chk) >= "1" Then
                clR.tsR(3).tTime = Trim(dr(0).Item("md_time4") & "")
            End If
            If Trim(clR.tsR(4).Chk) >= "1" Then
                clR.tsR(4).tTime = Trim(dr(0).Item("md_time5") & "")
            End If
            If Trim(clR.tsR(5).Chk) >= "1" Then
                clR.tsR(5).tTime = Trim(dr(0).Item("md_time6") & "")
            End If
            ' oChange records that this mixed path was taken.
            clR.oChange = True
        Else
            ' Unchanged: all six saved times replace the computed ones, empty ones included.
            clR.tsR(0).tTime = Trim(dr(0).Item("md_time1") & "")
            clR.tsR(1).tTime = Trim(dr(0).Item("md_time2") & "")
            clR.tsR(2).tTime = Trim(dr(0).Item("md_time3") & "")
            clR.tsR(3).tTime = Trim(dr(0).Item("md_time4") & "")
            clR.tsR(4).tTime = Trim(dr(0).Item("md_time5") & "")
            clR.tsR(5).tTime = Trim(dr(0).Item("md_time6") & "")
        End If
        clR.mdUser = Trim(dr(0).Item("md_username") & "")
        For I = 0 To 5
            clR.tsR(I).tTime = ConvertTimeFull(clR.tsR(I).tTime)
        Next I
    End Sub

    ''' <summary>
    ''' Database-backed form of mdRead: it queries the table named by mdTbl, writes into a separate
    ''' tsR array and returns the row's values through ByRef parameters.
    ''' </summary>
    Public Sub mdRead_select(mdTbl As String, clR As CodeListRecord, ByRef tsR() As TimeStampRecord, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String, ByRef mdDup As Long, ByRef mdUser As String, ByRef mdAuto As Double, ByRef oHaesu As Integer, ByRef oYongbup As String, Optional ByRef oChange As Boolean = False)
        Dim dT As New DataTable
        Dim SQL As String = ""
        Dim I As Integer

        ' The outputs are zeroed first, so a missing row leaves them at 0, empty or False.
        mdDup = 0
        mdUser = ""
        mdAuto = 0
        oHaesu = 0
        oYongbup = ""
        oChange = False

        SQL = ""
        ' mdTbl is inserted as given, so the caller decides the table name and any qualification.
        SQL += ControlChars.Lf + "SELECT * FROM " & mdTbl
        SQL += ControlChars.Lf + "WHERE md_saup = '" & Saup & "' "
        SQL += ControlChars.Lf + "  AND md_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND md_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND md_jyauto = " & clR.jyAuto & " "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)

        Dim ConvertTimeFull = Function(tTime As String) As String
                                  Dim rtnTime As String
                                  Dim fmtTime As String = Strings.Left(tTime, 2) & ":" & Mid(tTime, 3, 2)
                                  If IsDate(fmtTime) Then
                                      rtnTime = fmtTime
                                  Else
                                      rtnTime = ""
                                  End If
                                  Return rtnTime
                              End Function

        If dT.Rows.Count = 0 Then
            For I = 0 To 5
                tsR(I).tTime = ConvertTimeFull(tsR(I).tTime)
            Next I
        Else
            mdAuto = dT.Rows(0).Item("md_auto")
            mdDup = dT.Rows(0).Item("md_dup")
            oHaesu = dT.Rows(0).Item("md_haesu")
            oYongbup = Trim(dT.Rows(0).Item("md_etc2") & "")

            tsR(0).Chk = Trim(dT.Rows(0).Item("md_chk1") & "")
            tsR(1).Chk = Trim(dT.Rows(0).Item("md_chk2") & "")
            tsR(2).Chk = Trim(dT.Rows(0).Item("md_chk3") & "")
            tsR(3).Chk = Trim(dT.Rows(0).Item("md_chk4") & "")
            tsR(4).Chk = Trim(dT.Rows(0).Item("md_chk5") & "")
            tsR(5).Chk = Trim(dT.Rows(0).Item("md_chk6") & "")

            tsR(0).User = Trim(dT.Rows(0).Item("md_user1") & "")
            tsR(1).User = Trim(dT.Rows(0).Item("md_user2") & "")
            tsR(2).User = Trim(dT.Rows(0).Item("md_user3") & "")
            tsR(3).User = Trim(dT.Rows(0).Item("md_user4") & "")
            tsR(4).User = Trim(dT.Rows(0).Item("md_user5") & "")
            tsR(5).User = Trim(dT.Rows(0).Item("md_user6") & "")

            ' Same change test as in mdRead, with the same And-before-Or precedence.
            If clR.Haesu <> oHaesu Or Trim(oYongbup) <> "" And Trim(clR.brCode) <> Trim(oYongbup) Then
                If Trim(tsR(0).Chk) >= "1" Then
                    ' Colons are stripped before ConvertTimeFull, so saved times in either 'HH:mm'
                    ' or 'HHmm' form end up as 'HH:mm'.
                    tsR(0).tTime = Replace(Trim(dT.Rows(0).Item("md_time1") & ""), ":", "")
                End If
                If Trim(tsR(1).Chk) >= "1" Then
                    tsR(1).tTime = Replace(Trim(dT.Rows(0).Item("md_time2") & ""), ":", "")
                End If
                If Trim(tsR(2).Chk) >= "1" Then
                    tsR(2).tTime = Replace(Trim(dT.Rows(0).Item("md_time3") & ""), ":", "")
                End If
                If Trim(tsR(3).Chk) >= "1" Then
                    tsR(3).tTime = Replace(Trim(dT.Rows(0).Item("md_time4") & ""), ":", "")
                End If
                If Trim(tsR(4).Chk) >= "1" Then
                    tsR(4).tTime = Replace(Trim(dT.Rows(0).Item("md_time5") & ""), ":", "")
                End If
                If Trim(tsR(5).Chk) >= "1" Then
                    tsR(5).tTime = Replace(Trim(dT.Rows(0).Item("md_time6") & ""), ":", "")
                End If
                oChange = True
            Else
                tsR(0).tTime = Replace(Trim(dT.Rows(0).Item("md_time1") & ""), ":", "")
                tsR(1).tTime = Replace(Trim(dT.Rows(0).Item("md_time2") & ""), ":", "")
                tsR(2).tTime = Replace(Trim(dT.Rows(0).Item("md_time3") & ""), ":", "")
                tsR(3).tTime = Replace(Trim(dT.Rows(0).Item("md_time4") & ""), ":", "")
                tsR(4).tTime = Replace(Trim(dT.Rows(0).Item("md_time5") & ""), ":", "")
                tsR(5).tTime = Replace(Trim(dT.Rows(0).Item("md_time6") & ""), ":", "")
            End If
            mdUser = Trim(dT.Rows(0).Item("md_username") & "")

            For I = 0 To 5
                tsR(I).tTime = ConvertTimeFull(tsR(I).tTime)
            Next I
        End If

        dT = Nothing
    End Sub

    ''' <summary>
    ''' 1-based twin of timeStampRecordClear covering slots 1 to 6; the array needs an upper bound
    ''' of at least 6, as clRecordClear gives.
    ''' </summary>
    Private Sub timeStampRecordClear1(tsR() As TimeStampRecord)
        Dim I As Long

        For I = 1 To 6
            With tsR(I)
                .Chk = "0"
                .User = ""
                .uName = ""
                .tTime = ""
                .timeCheck = "0"
            End With
        Next I
    End Sub

    ''' <summary>
    ''' 1-based form of timeStamp that queries br and kt directly instead of filtering passed
    ''' tables, and has no Han branch: br_username narrows to '1' or '3', else '2', and hCodes '10'
    ''' to '15' always map to letters.
    ''' </summary>
    Public Sub timeStamp1(ByVal hCode As String, ByVal Haesu As Integer, brCode As String, ByRef tsR() As TimeStampRecord)
        Dim dT As New DataTable
        Dim SQL As String = ""
        Dim brToyak As String = ""
        Dim uj As String = ""
        Dim uj1 As String = ""
        Dim Myung As String = ""
        Dim I As Integer

        Call timeStampRecordClear1(tsR)
        brToyak = ""
        For I = 1 To 6
            If I > Haesu Then
                brToyak += "0"
            Else
                brToyak += "1"
            End If
        Next I
        If Trim(hCode) = "04" And Haesu = 2 Then
            brToyak = "101000"
        End If
        If Trim(hCode) = "03" Then
            uj = "2"
            If Trim(brCode) <> "" Then
                SQL = ""
                ' The first br row for '13' followed by brCode supplies both the variant code and
                ' the mask.
                SQL += ControlChars.Lf + "SELECT br_toyak, br_username FROM br "
                SQL += ControlChars.Lf + " WHERE br_code = '13" & brCode & "' "
                dT = My_SELECT(myCon, SQL, WSREC.DBDir)
                If dT.Rows.Count > 0 Then
                    uj = Trim(dT.Rows(0).Item("br_username") & "")
                    Select Case Trim(uj)
                        Case "1", "3"
                        Case Else
                            uj = "2"
                    End Select
                    ' br_toyak plus '00' forms the mask, as in timeStamp.
                    brToyak = Trim(dT.Rows(0).Item("br_toyak") & "") & "00"
                Else
                    If Haesu = 2 Then
                        brToyak = "101000"
                    End If
                End If
                dT = Nothing
            Else
                If Haesu = 2 Then
                    brToyak = "101000"
                End If
            End If

            uj1 = "3" & uj
            SQL = ""
            SQL += ControlChars.Lf + "SELECT kt_myung FROM kt "
            ' Matches like timeStamp's in-memory kt_code '25' & uj1 lookup, except that a longer
            ' kt_code with the same first four characters also matches here.
            SQL += ControlChars.Lf + " WHERE LEFT(kt_code, 2) = '25' "
            SQL += ControlChars.Lf + " AND MID(kt_code, 3, 2) = '" + uj1 + "' "
            SQL += ControlChars.Lf + " AND MID(kt_code,3, 2) <>'00' "
            dT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dT.Rows.Count > 0 Then
                Myung = Trim(dT.Rows(0).Item("kt_myung") & "")
            Else
                Myung = "0800130018002200"
            End If
            dT = Nothing
        Else
            ' Same letter mapping as the non-Han branch of timeStamp: '10' with Haesu 1 gives
            ' 'A1'.
            Select Case Trim(hCode)
                Case "10"
                    uj = "A" & Haesu
                Case "11"
                    uj = "B" & Haesu
                Case "12"
                    uj = "C" & Haesu
                Case "13", "14", "15"
                    uj = "D" & Haesu
                Case Else
                    uj = Mid(hCode, 2, 1) & Haesu
            End Select

            SQL = ""
            SQL += ControlChars.Lf + "SELECT kt_myung FROM kt "
            SQL += ControlChars.Lf + " WHERE LEFT(kt_code, 2) = '25' "
            SQL += ControlChars.Lf + " AND MID(kt_code, 3, 2) = '" + uj + "' "
            SQL += ControlChars.Lf + " AND MID(kt_code,3, 2) <>'00' "
            dT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dT.Rows.Count = 0 Then
                Myung = "000000000000000000000000"
                If Trim(hCode) = "04" Then
                    Myung = "0800130018002200"
                End If
            Else
                If Trim(hCode) = "04" And Haesu = 2 Then
                    Dim tmp As String
                    tmp = Trim(dT.Rows(0).Item("kt_myung") & "")
                    Myung = Strings.Left(tmp, 4) + "0000" + Mid(tmp, 5, 4) + "0000"
                Else
                    Myung = Trim(dT.Rows(0).Item("kt_myung") & "")
                End If
            End If
            dT = Nothing
        End If
        ' Slot I (1 to 6) takes characters (I-1)*4+1 to (I-1)*4+4 of Myung.
        For I = 1 To 6
            If Mid(brToyak, I, 1) = "1" Then
                tsR(I).tTime = Mid(Myung, (I - 1) * 4 + 1, 4)
                tsR(I).timeCheck = "1"
            Else
                tsR(I).tTime = ""
                tsR(I).timeCheck = "0"
            End If
        Next I
    End Sub

    Public Function TFtoInt(TFB As Boolean) As Integer
        If TFB = True Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Copies one vs row into a new vitalSignRecord, trimming text columns and turning DBNull into
    ''' empty text; vs_ibymd fills FIbymd, and Dc and the three Sign fields are blanked rather than
    ''' read.
    ''' </summary>
    Public Function vsReadFromRs(dR As DataRow) As vitalSignRecord
        Dim vsR As New vitalSignRecord
        ' vs_auto is assigned without the & "" guard, so this column must not be NULL.
        vsR.Auto = dR("vs_auto")
        vsR.Saup = Trim(dR("vs_saup") & "")
        vsR.Chart = Trim(dR("vs_chart") & "")
        vsR.FIbymd = Trim(dR("vs_ibymd") & "")
        vsR.Ymd = Trim(dR("vs_ymd") & "")
        vsR.Time = Trim(dR("vs_time") & "")
        vsR.Teymd = Trim(dR("vs_teymd") & "")
        vsR.Yuhyung = Trim(dR("vs_yuhyung") & "")
        vsR.bsCode = Trim(dR("vs_bscode") & "")
        vsR.Jinchal = Trim(dR("vs_jinchal") & "")
        vsR.Suname = Trim(dR("vs_suname") & "")
        vsR.Nurse = Trim(dR("vs_nurse") & "")
        vsR.Weymd = Trim(dR("vs_weymd") & "")
        vsR.Hulap1 = Trim(dR("vs_hulap1") & "")
        vsR.Hulap2 = Trim(dR("vs_hulap2") & "")
        vsR.Maekbak = Trim(dR("vs_maekbak") & "")
        vsR.Cheon = Trim(dR("vs_cheon") & "")
        vsR.Hohup = Trim(dR("vs_hohup") & "")
        vsR.Weight = Trim(dR("vs_weight") & "")
        vsR.Height = Trim(dR("vs_height") & "")
        vsR.Bmi = Trim(dR("vs_bmi") & "")
        ' BMI is computed from weight and height only when the row has none stored and both values
        ' are present.
        If Trim(vsR.Bmi) = "" And Trim(vsR.Weight) <> "" And Trim(vsR.Height) <> "" Then vsR.Bmi = CalculateBMI(vsR.Weight, vsR.Height)
        vsR.inTake = Trim(dR("vs_intake") & "")
        vsR.Urine = Trim(dR("vs_urine") & "")
        vsR.Stools = Trim(dR("vs_stools") & "")
        vsR.Fluids = Trim(dR("vs_fluids") & "")
        vsR.Blood = Trim(dR("vs_blood") & "")
        vsR.Aspiration = Trim(dR("vs_aspiration") & "")
        vsR.Drainage = Trim(dR("vs_drainage") & "")
        vsR.Vomitus = Trim(dR("vs_vomitus") & "")
        vsR.USERNAME = Trim(dR("vs_username") & "")
        vsR.Glucose = Trim(dR("vs_glucose") & "")
        vsR.SPO2 = Trim(dR("vs_spo2") & "")
        vsR.Etc1 = Trim(dR("vs_etc1") & "")
        vsR.Etc2 = Trim(dR("vs_etc2") & "")
        vsR.Etc3 = Trim(dR("vs_etc3") & "")
        vsR.Etc4 = Trim(dR("vs_etc4") & "")
        vsR.Etc5 = Trim(dR("vs_etc5") & "")
        vsR.Dc = ""
        vsR.inDate = Trim(dR("vs_indate") & "")
        vsR.Update = Trim(dR("vs_update") & "")
        vsR.dcDate = Trim(dR("vs_dcdate") & "")
        vsR.upUser = Trim(dR("vs_upuser") & "")
        vsR.dcUser = Trim(dR("vs_dcuser") & "")
        vsR.inSign = ""
        vsR.upSign = ""
        vsR.dcSign = ""
        vsR.inCert = Trim(dR("vs_incert") & "")
        vsR.upCert = Trim(dR("vs_upcert") & "")
        vsR.dcCert = Trim(dR("vs_dccert") & "")
        vsR.Etc6 = Trim(dR("vs_etc6") & "")
        vsR.Etc7 = Trim(dR("vs_etc7") & "")
        vsR.Etc8 = Trim(dR("vs_etc8") & "")
        vsR.Etc9 = Trim(dR("vs_etc9") & "")
        vsR.Etc10 = Trim(dR("vs_etc10") & "")
        vsR.Shift = Trim(dR("vs_shift") & "")
        Return vsR
    End Function

    ''' <summary>
    ''' Rebuilds the nstpr vitals for ovsR's chart and day from all vs rows not flagged dc, in time
    ''' then auto order. It then inserts an nstpr row if none exists for that chart and day, or
    ''' updates the vital columns of the first one found.
    ''' </summary>
    Public Sub nstprAddFromVs(ovsR As vitalSignRecord, USERNAME As String)
        Dim dT As New DataTable
        Dim SQL As String
        Dim tvsR As New vitalSignRecord
        Dim tvsTime As New vsTimeRecord
        Dim bpCnt As Long = 0
        Dim gluCnt As Long = 0
        Dim bpHulap As Boolean = False
        Dim gluCheon As Boolean = False
        Dim ibTerm As Long = 0
        Dim ntpAuto As Double = 0
        ' The arrays must be sized before vsTimeAdd indexes them.
        Call vsTimeRecordClear(tvsTime)

        SQL = ""
        SQL += ControlChars.Lf + "SELECT * FROM vs "
        SQL += ControlChars.Lf + "WHERE vs_chart = '" & ovsR.Chart & "'  "
        SQL += ControlChars.Lf + "  AND vs_ymd = '" & ovsR.Ymd & "' "
        SQL += ControlChars.Lf + "  AND vs_dc <> '1' "
        SQL += ControlChars.Lf + "ORDER BY vs_time ASC, vs_auto ASC "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dT.Rows.Count > 0 Then
            For Each dr As DataRow In dT.Rows
                tvsR = vsReadFromRs(dr)
                bpHulap = False
                ' Any of the five vitals present counts the row; only the first four counted rows
                ' (bpCnt 1 to 4) fill slots, and later ones are skipped.
                If Trim(tvsR.Hulap1) <> "" Or Trim(tvsR.Hulap2) <> "" Or Trim(tvsR.Cheon) <> "" Or Trim(tvsR.Maekbak) <> "" Or Trim(tvsR.Hohup) <> "" Then
                    bpCnt += 1
                    If bpCnt < 5 Then bpHulap = True
                End If

                gluCheon = False
                ' Glucose is counted separately, so a row can add glucose without vitals and vice
                ' versa.
                If Trim(tvsR.Glucose) <> "" Then
                    gluCnt += 1
                    If gluCnt < 5 Then gluCheon = True
                End If
                If bpHulap = True Then
                    ' vsTimeAdd puts each value in the first empty slot of its array, slots 0 to 3
                    ' here.
                    Call vsTimeAdd(tvsTime.bpHigh, tvsR.Hulap2, 3)
                    Call vsTimeAdd(tvsTime.bpLow, tvsR.Hulap1, 3)
                    Call vsTimeAdd(tvsTime.Temperature, tvsR.Cheon, 3)
                    Call vsTimeAdd(tvsTime.Pulse, tvsR.Maekbak, 3)
                    Call vsTimeAdd(tvsTime.Respire, tvsR.Hohup, 3)
                    Call vsTimeAdd(tvsTime.vsTime, tvsR.Time, 3)
                    ' Signs have three slots (0 to 2), so the sign of a fourth counted row finds
                    ' no empty slot and is not stored.
                    Call vsTimeAdd(tvsTime.NurseSign, tvsR.USERNAME, 2)
                End If
                If gluCheon = True Then
                    Call vsTimeAdd(tvsTime.Glucose, tvsR.Glucose, 3)
                    Call vsTimeAdd(tvsTime.bstTime, tvsR.Time, 3)
                End If
            Next
        End If
        dT = Nothing
        ' Day number of the stay counted from 1: a Ymd two days after FIbymd gives 2 + 1 = 3.
        ibTerm = DateDiff("d", Dtrim(ovsR.FIbymd), Dtrim(ovsR.Ymd)) + 1
        SQL = ""
        SQL += ControlChars.Lf + "SELECT ntpr_auto"
        SQL += ControlChars.Lf + "FROM nstpr "
        SQL += ControlChars.Lf + "WHERE ntpr_chart = '" & ovsR.Chart & "' "
        SQL += ControlChars.Lf + "  AND ntpr_ymd = '" & ovsR.Ymd & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no row yet, REPLACE INTO with a NULL ntpr_auto lets the auto-increment key assign a
        ' new one. Intake, output, meal and other non-vital columns are written empty, and Urine,
        ' Stool and Drainage, which this method never fills, go in blank.
        If dT.Rows.Count = 0 Then
            SQL = ""
            SQL += ControlChars.Lf + "REPLACE INTO nstpr "
            SQL += ControlChars.Lf + "       (ntpr_auto, ntpr_itauto, ntpr_ibymd, ntpr_ymd, ntpr_check, ntpr_gubun, ntpr_saup, ntpr_chart, ntpr_yuhyung, ntpr_jinchal, ntpr_bscode, ntpr_suname"
            SQL += ControlChars.Lf + "      , ntpr_nai, ntpr_sex , ntpr_jumin, ntpr_ibterm, ntpr_tel, ntpr_juso"
            SQL += ControlChars.Lf + "      , ntpr_temperature1, ntpr_temperature2, ntpr_temperature3, ntpr_temperature4"
            SQL += ControlChars.Lf + "      , ntpr_pulse1, ntpr_pulse2, ntpr_pulse3, ntpr_pulse4"
            SQL += ControlChars.Lf + "      , ntpr_respire1, ntpr_respire2, ntpr_respire3, ntpr_respire4"
            SQL += ControlChars.Lf + "      , ntpr_bplow1, ntpr_bplow2, ntpr_bplow3, ntpr_bplow4"
            SQL += ControlChars.Lf + "      , ntpr_bphigh1, ntpr_bphigh2, ntpr_bphigh3, ntpr_bphigh4"
            SQL += ControlChars.Lf + "      , ntpr_glucose1, ntpr_glucose2, ntpr_glucose3, ntpr_glucose4"
            SQL += ControlChars.Lf + "      , ntpr_oral1, ntpr_oral2, ntpr_oral3"
            SQL += ControlChars.Lf + "      , ntpr_parenteral1, ntpr_parenteral2, ntpr_parenteral3"
            SQL += ControlChars.Lf + "      , ntpr_totalintake1, ntpr_totalintake2, ntpr_totalintake3"
            SQL += ControlChars.Lf + "      , ntpr_urine1, ntpr_urine2, ntpr_urine3"
            SQL += ControlChars.Lf + "      , ntpr_stool1, ntpr_stool2, ntpr_stool3"
            SQL += ControlChars.Lf + "      , ntpr_drainage1, ntpr_drainage2, ntpr_drainage3"
            SQL += ControlChars.Lf + "      , ntpr_totaloutput1, ntpr_totaloutput2, ntpr_totaloutput3"
            SQL += ControlChars.Lf + "      , ntpr_fluid1, ntpr_fluid2, ntpr_fluid3"
            SQL += ControlChars.Lf + "      , ntpr_mixed1, ntpr_mixed2, ntpr_mixed3"
            SQL += ControlChars.Lf + "      , ntpr_breakfirst1, ntpr_breakfirst2, ntpr_breakfirst3"
            SQL += ControlChars.Lf + "      , ntpr_lunch1, ntpr_lunch2, ntpr_lunch3"
            SQL += ControlChars.Lf + "      , ntpr_dinner1, ntpr_dinner2, ntpr_dinner3"
            SQL += ControlChars.Lf + "      , ntpr_tube1, ntpr_tube2, ntpr_tube3"
            SQL += ControlChars.Lf + "      , ntpr_tubefeeding1, ntpr_tubefeeding2, ntpr_tubefeeding3"
            SQL += ControlChars.Lf + "      , ntpr_cprstart, ntpr_cprend, ntpr_oxygenkeep, ntpr_oxygenout, ntpr_oxygen, ntpr_artificialkeep, ntpr_artificialout, ntpr_tintubation"
            SQL += ControlChars.Lf + "      , ntpr_erorder1, ntpr_erorder2, ntpr_erorder3, ntpr_erorder4"
            SQL += ControlChars.Lf + "      , ntpr_nursesign1, ntpr_nursesign2, ntpr_nursesign3"
            SQL += ControlChars.Lf + "      , ntpr_username, ntpr_etc1, ntpr_etc2, ntpr_etc3, ntpr_etc4, ntpr_etc5"
            SQL += ControlChars.Lf + "      , ntpr_glucosetime1, ntpr_glucosetime2, ntpr_glucosetime3, ntpr_glucosetime4"
            SQL += ControlChars.Lf + "      , ntpr_insulin1, ntpr_insulin2, ntpr_insulin3, ntpr_insulin4"
            SQL += ControlChars.Lf + "      , ntpr_insulintime1, ntpr_insulintime2, ntpr_insulintime3, ntpr_insulintime4"
            SQL += ControlChars.Lf + "      , ntpr_oxygen1, ntpr_oxygen2, ntpr_oxygen3"
            SQL += ControlChars.Lf + "      , ntpr_vstime1, ntpr_vstime2, ntpr_vstime3, ntpr_vstime4"
            SQL += ControlChars.Lf + "      , ntpr_ninsulin1, ntpr_ninsulin2, ntpr_ninsulin3, ntpr_ninsulin4"
            SQL += ControlChars.Lf + "      , ntpr_ekgstart, ntpr_ekgend, ntpr_ekgspo2 )"
            SQL += ControlChars.Lf + " VALUES ( "
            ' ntpr_itauto is 0 and ntpr_check and ntpr_gubun are '0'; the jumin, tel and juso
            ' columns are left empty.
            SQL += ControlChars.Lf + "         NULL, 0, '" & ovsR.FIbymd & "', '" & ovsR.Ymd & "', '0', '0', '" & ovsR.Saup & "', '" & ovsR.Chart & "', '" & ovsR.Yuhyung & "', '" & ovsR.Jinchal & "', '" & ovsR.bsCode & "'"
            SQL += ControlChars.Lf + "      , '" & ovsR.Suname & "', '" & ovsR.Nai & "', '" & ovsR.Sex & "', '', " & ibTerm & ", '', ''"
            ' Each value group must stay in the same order as the column list above, or values
            ' land in the wrong columns.
            SQL += ControlChars.Lf + "      , '" & tvsTime.Temperature(0) & "', '" & tvsTime.Temperature(1) & "', '" & tvsTime.Temperature(2) & "', '" & tvsTime.Temperature(3) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Pulse(0) & "', '" & tvsTime.Pulse(1) & "', '" & tvsTime.Pulse(2) & "', '" & tvsTime.Pulse(3) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Respire(0) & "', '" & tvsTime.Respire(1) & "', '" & tvsTime.Respire(2) & "', '" & tvsTime.Respire(3) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.bpLow(0) & "', '" & tvsTime.bpLow(1) & "', '" & tvsTime.bpLow(2) & "', '" & tvsTime.bpLow(3) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.bpHigh(0) & "', '" & tvsTime.bpHigh(1) & "', '" & tvsTime.bpHigh(2) & "', '" & tvsTime.bpHigh(3) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Glucose(0) & "', '" & tvsTime.Glucose(1) & "', '" & tvsTime.Glucose(2) & "', '" & tvsTime.Glucose(3) & "'"
            SQL += ControlChars.Lf + "      , '', '', '', '', '', '', '', '', ''"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Urine(0) & "', '" & tvsTime.Urine(1) & "', '" & tvsTime.Urine(2) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Stool(0) & "', '" & tvsTime.Stool(1) & "', '" & tvsTime.Stool(2) & "'"
            SQL += ControlChars.Lf + "      , '" & tvsTime.Drainage(0) & "', '" & tvsTime.Drainage(1) & "', '" & tvsTime.Drainage(2) & "'"
            SQL += ControlChars.Lf + "      , '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''"
            SQL += ControlChars.Lf + "      , '" & tvsTime.NurseSign(0) & "', '" & tvsTime.NurseSign(1) & "', '" & tvsTime.NurseSign(2) & "'"
            SQL += ControlChars.Lf + "      , '" & USERNAME & "'"
            SQL += ControlChars.Lf + "      , '', '', '', '', ''"
            SQL += ControlChars.Lf + "      , '" & tvsTime.bstTime(0) & "', '" & tvsTime.bstTime(1) & "', '" & tvsTime.bstTime(2) & "', '" & tvsTime.bstTime(3) & "'"
            SQL += ControlChars.Lf + "      , '', '', '', '', '', '', '', '', '', '', ''"
            SQL += ControlChars.Lf + "      , '" & tvsTime.vsTime(0) & "', '" & tvsTime.vsTime(1) & "', '" & tvsTime.vsTime(2) & "', '" & tvsTime.vsTime(3) & "'"
            SQL += ControlChars.Lf + "      , '', '', '', '', '', '', '' ) "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Else
            ' For an existing row only ibterm, the four-slot vitals, glucose, glucose times and vs
            ' times change; intake, output and sign columns keep their values.
            ntpAuto = dT.Rows(0).Item("ntpr_auto")
            SQL = ""
            SQL += ControlChars.Lf + "UPDATE nstpr SET "
            SQL += ControlChars.Lf + "      ntpr_ibterm = " & ibTerm
            SQL += ControlChars.Lf + "    , ntpr_temperature1 = '" & tvsTime.Temperature(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_temperature2 = '" & tvsTime.Temperature(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_temperature3 = '" & tvsTime.Temperature(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_temperature4 = '" & tvsTime.Temperature(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_pulse1 = '" & tvsTime.Pulse(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_pulse2 = '" & tvsTime.Pulse(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_pulse3 = '" & tvsTime.Pulse(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_pulse4 = '" & tvsTime.Pulse(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_respire1 = '" & tvsTime.Respire(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_respire2 = '" & tvsTime.Respire(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_respire3 = '" & tvsTime.Respire(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_respire4 = '" & tvsTime.Respire(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bplow1 = '" & tvsTime.bpLow(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bplow2 = '" & tvsTime.bpLow(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bplow3 = '" & tvsTime.bpLow(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bplow4 = '" & tvsTime.bpLow(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bphigh1 = '" & tvsTime.bpHigh(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bphigh2 = '" & tvsTime.bpHigh(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bphigh3 = '" & tvsTime.bpHigh(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_bphigh4 = '" & tvsTime.bpHigh(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucose1 = '" & tvsTime.Glucose(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucose2 = '" & tvsTime.Glucose(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucose3 = '" & tvsTime.Glucose(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucose4 = '" & tvsTime.Glucose(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucosetime1 = '" & tvsTime.bstTime(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucosetime2 = '" & tvsTime.bstTime(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucosetime3 = '" & tvsTime.bstTime(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_glucosetime4 = '" & tvsTime.bstTime(3) & "'"
            SQL += ControlChars.Lf + "    , ntpr_vstime1 = '" & tvsTime.vsTime(0) & "'"
            SQL += ControlChars.Lf + "    , ntpr_vstime2 = '" & tvsTime.vsTime(1) & "'"
            SQL += ControlChars.Lf + "    , ntpr_vstime3 = '" & tvsTime.vsTime(2) & "'"
            SQL += ControlChars.Lf + "    , ntpr_vstime4 = '" & tvsTime.vsTime(3) & "' "
            SQL += ControlChars.Lf + "WHERE ntpr_auto = " & ntpAuto & " "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If
        dT = Nothing
    End Sub

    ''' <summary>
    ''' Looks up br_myung by the full br_code given; unlike timeStamp, no '13' prefix is added.
    ''' </summary>
    Public Function YongbupNameSeek1(Yongbup As String) As String
        Dim dT As New DataTable
        Dim SQL As String = ""

        SQL = ""
        SQL = " SELECT br_myung FROM br "
        SQL += " WHERE br_code = '" & Yongbup & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            YongbupNameSeek1 = ""
        Else
            YongbupNameSeek1 = Trim(dT.Rows(0).Item("br_myung") & "")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Calls getYsFormula for ysCode on Ymd with Gonghyu '0' and returns oIlto as given in both
    ''' branches; oHaesu becomes 1 when a formula string comes back and errMsg is '1'.
    ''' </summary>
    Public Function ysFormulaCalculate(ysCode As String, Ymd As String, ByRef oIlto As Double, ByRef oHaesu As Integer) As Double
        Dim Pack As Double = 0.0#
        Dim mPack As Double = 0.0#
        Dim errMsg As String = ""
        Dim Gonghyu As String = "0"
        Dim inYsCode As String = ysCode
        Dim inYmd As String = Ymd
        Dim GetYsCode As String
        Dim inPack As String = Pack
        Dim inMpack As String = mPack
        ' inPack and inMpack start as the text of 0.0; errMsg and GetYsCode are filled by the
        ' call.
        Dim chameeString As String = cspModCommon.clsCalcModule.getYsFormula(Gonghyu, inYsCode, inYmd, inPack, inMpack, errMsg, GetYsCode)
        mPack = CType(inMpack, Double)
        Pack = CType(inPack, Double)
        If Trim(chameeString) = "" Then
            ysFormulaCalculate = oIlto
        Else
            ysFormulaCalculate = oIlto
            If Trim(errMsg) = "1" Then
                oHaesu = 1
            End If
        End If
    End Function

    ''' <summary>
    ''' '1' and '2' map to their labels; anything else, blank included, gives an empty string.
    ''' </summary>
    Public Function dcIndexNameSeek(dcIndex As String) As String
        Select Case Trim(dcIndex)
            Case "1"
                dcIndexNameSeek = "DC처방"
            Case "2"
                dcIndexNameSeek = "착오처방"
            Case Else
                dcIndexNameSeek = ""
        End Select
    End Function

    ''' <summary>
    ''' Returns wj_birthday for the chart and fills Sex through ByRef; both come back empty when the
    ''' chart has no wj row. nsReadFromRs uses it to set Sex and to feed AgeCalculate.
    ''' </summary>
    Public Function wjBirthSeek(Chart As String, Optional ByRef Sex As String = "") As String
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT wj_birthday, wj_sex FROM wj "
        SQL += ControlChars.Lf + " WHERE wj_chart = '" & Chart & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            Sex = ""
            wjBirthSeek = ""
        Else
            Sex = Trim(dT.Rows.Item(0).Item("wj_sex") & "")
            wjBirthSeek = Trim(dT.Rows.Item(0).Item("wj_birthday") & "")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Applies the same activity window as MCombox_Doctor to one doctor_code and returns the first
    ''' row's name, or an empty string.
    ''' </summary>
    Public Function Doctor_Name(jinchal As String, ymd As String) As String
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT doctor_code, doctor_myung"
        SQL += ControlChars.Lf + "FROM doctor"
        SQL += ControlChars.Lf + "WHERE doctor_code = '" & jinchal & "'"
        SQL += ControlChars.Lf + "  AND (( doctor_jungji = '' AND doctor_ymd <= '" & ymd & "' )"
        SQL += ControlChars.Lf + "       OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ymd & "' AND doctor_jungji >= '" & ymd & "' ))"
        SQL += ControlChars.Lf + "ORDER BY doctor_code"
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dT.Rows.Count > 0 Then
            Doctor_Name = dT.Rows(0).Item("doctor_myung")
        Else
            Doctor_Name = ""
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' ORDER BY sk_ymd DESC with LIMIT 1 picks the newest sk row for the code.
    ''' </summary>
    Public Function SK_Myung(skcode As String) As String
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT sk_ymd, sk_code, sk_kormyung"
        SQL += ControlChars.Lf + "from sk"
        SQL += ControlChars.Lf + "Where  sk_code  = '" & skcode & "'"
        SQL += ControlChars.Lf + "order by sk_ymd DESC LIMIT 1"

        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            SK_Myung = dT.Rows(0).Item("sk_kormyung")
        Else
            SK_Myung = ""
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' kt lookup under the '27' prefix: Code '01' reads kt_code '2701'.
    ''' </summary>
    Public Function foodTimeSeek(Code As String) As String
        Dim dT As New DataTable
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT kt_myung FROM kt "
        SQL += ControlChars.Lf + "WHERE kt_code = '27" & Code & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            foodTimeSeek = ""
        Else
            foodTimeSeek = Trim(dT.Rows.Item(0).Item("kt_myung") & "")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Finds the first non-dc ns row at that chart, day and time; 0 means none. The alias nsauto is
    ''' read back as "nsAuto", which works because DataTable column lookup ignores case.
    ''' </summary>
    Public Function nsAutoSeek(Chart As String, Ymd As String, nsTime As String) As Double
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT ns_auto AS nsauto"
        SQL += ControlChars.Lf + "FROM ns "
        SQL += ControlChars.Lf + "WHERE ns_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND ns_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND ns_time = '" & nsTime & "' "
        SQL += ControlChars.Lf + "  AND ns_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsAutoSeek = 0
        Else
            nsAutoSeek = dT.Rows.Item(0).Item("nsAuto")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Reads jy_myung from a per-month table named by the Mis or Jinryo directory prefix, Saup,
    ''' '.jy' and the first six characters of Ymd, so Saup '01' gives prefix &amp; '01.jy' &amp;
    ''' yyyyMM.
    ''' </summary>
    Public Function jyNameSeek(ByVal jyAuto As Double, Saup As String, Chart As String, Ymd As String, Optional Hanbang As Boolean = False) As String
        Dim dT As DataTable = Nothing
        Dim SQL As String
        Dim tJyTbl As String

        If Hanbang = True Then
            tJyTbl = WSREC.MisDir & Saup & ".jy" & Strings.Left(Ymd, 6)
        Else
            tJyTbl = WSREC.JinryoDir & Saup & ".jy" & Strings.Left(Ymd, 6)
        End If
        ' Any error in the lookup, such as a month with no table, jumps to L0 and returns an empty
        ' string.
        On Error GoTo L0
        SQL = ""
        SQL += ControlChars.Lf + "SELECT jy_myung"
        SQL += ControlChars.Lf + "FROM " & tJyTbl & " "
        SQL += ControlChars.Lf + "WHERE jy_auto = " & jyAuto & " "
        SQL += ControlChars.Lf + "  AND jy_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND jy_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND jy_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            jyNameSeek = ""
        Else
            jyNameSeek = Trim(dT.Rows.Item(0).Item("jy_myung") & "")
        End If
        dT = Nothing
        On Error GoTo 0
        Exit Function
L0:
        On Error GoTo 0
        jyNameSeek = ""
    End Function

    ''' <summary>
    ''' md_dup of the first non-dc md row matching jyAuto, saup, chart and day, or 0.
    ''' </summary>
    Public Function mdDupSeek(ByVal jyAuto As Double, Saup As String, Chart As String, Ymd As String) As Long
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT md_dup"
        SQL += ControlChars.Lf + "FROM md "
        SQL += ControlChars.Lf + "WHERE md_saup = '" & Saup & "' "
        SQL += ControlChars.Lf + "  AND md_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND md_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND md_jyauto = " & jyAuto & " "
        SQL += ControlChars.Lf + "  AND md_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            mdDupSeek = 0
        Else
            mdDupSeek = dT.Rows.Item(0).Item("md_dup")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Returns '2' when jrAuto has no live, non-'M' jy row with a ysCode and jy_bs below '1'.
    ''' Otherwise it returns '1' if such a row with jy_bs '1' or above also exists, else '0'; the
    ''' numbers are converted to the String return type.
    ''' </summary>
    Private Function jrPickupedSeek(jrAuto As Double, Chart As String, Ymd As String, JyTbl As String) As String
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT * FROM " & JyTbl & " "
        SQL += ControlChars.Lf + "WHERE jy_jrauto = " & jrAuto & " "
        SQL += ControlChars.Lf + "  AND jy_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND jy_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND jy_gu <> 'M' "
        SQL += ControlChars.Lf + "  AND jy_yscode <> '' "
        SQL += ControlChars.Lf + "  AND jy_bs < '1' "
        SQL += ControlChars.Lf + "  AND jy_dc <> '1' "
        SQL += ControlChars.Lf + "LIMIT 1 "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            jrPickupedSeek = 2
        Else
            SQL = ""
            SQL += ControlChars.Lf + "SELECT * FROM " & JyTbl & " "
            SQL += ControlChars.Lf + "WHERE jy_jrauto = " & jrAuto & " "
            SQL += ControlChars.Lf + "  AND jy_chart = '" & Chart & "' "
            SQL += ControlChars.Lf + "  AND jy_ymd = '" & Ymd & "' "
            SQL += ControlChars.Lf + "  AND jy_bs >= '1' "
            SQL += ControlChars.Lf + "  AND jy_yscode <> '' "
            SQL += ControlChars.Lf + "  AND jy_gu <> 'M' "
            SQL += ControlChars.Lf + "  AND jy_dc <> '1' "
            SQL += ControlChars.Lf + "LIMIT 1 "
            dT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dT.Rows.Count = 0 Then
                jrPickupedSeek = 0
            Else
                jrPickupedSeek = 1
            End If
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' True when a live ptschedule row with ps_weibgu '1' covers nsTime on that day; times compare
    ''' as text, so HHmm values must be zero-padded.
    ''' </summary>
    Public Function ptScheduleCheck(Chart As String, Ymd As String, nsTime As String, Optional ByRef disMessage As String = "") As Boolean
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""
        disMessage = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT ps_stime, ps_etime, ps_etcname"
        SQL += ControlChars.Lf + " FROM ptschedule "
        SQL += ControlChars.Lf + "WHERE ps_weibgu = '1' "
        SQL += ControlChars.Lf + "  AND ps_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND ps_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND ps_stime <= '" & nsTime & "' "
        SQL += ControlChars.Lf + "  AND ps_etime >= '" & nsTime & "' "
        SQL += ControlChars.Lf + "  AND ps_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            ptScheduleCheck = False
        Else
            ptScheduleCheck = True
            Dim psEtcName As String
            Dim psStime As String
            Dim psEtime As String
            psEtcName = Trim(dT.Rows(0).Item("ps_etcname") & "")
            psStime = Trim(dT.Rows(0).Item("ps_stime") & "")
            psEtime = Trim(dT.Rows(0).Item("ps_etime") & "")
            ' Left 2 gives the hour and Mid from position 3 the minutes, so ps_stime '1330' shows
            ' '13시 30분'.
            disMessage = Strings.Left(psStime, 2) & "시 " & Mid(psStime, 3) & "분 부터 "
            disMessage += Strings.Left(psEtime, 2) & "시 " & Mid(psEtime, 3) & "분 까지 " & psEtcName & " 스케줄이 잡혀있습니다.!!"
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' LAST_INSERT_ID() belongs to the connection, not the table: it is the last auto key generated
    ''' on myCon, returned once per row of esTbl. It reflects esTbl only when read right after an
    ''' insert into it on the same connection, and an empty esTbl returns 0.
    ''' </summary>
    Public Function esAutoSeek(esTbl As String) As Double
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT LAST_INSERT_ID() AS esauto FROM " & esTbl & " "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            esAutoSeek = 0
        Else
            esAutoSeek = dT.Rows.Item(0).Item("esAuto")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' wj_suname for the chart, or an empty string when there is no wj row.
    ''' </summary>
    Public Function sunameSeek(Chart As String) As String
        Dim dT As DataTable = Nothing
        Dim SQL As String = ""

        SQL = " SELECT wj_suname FROM wj "
        SQL += " WHERE wj_chart = '" & Chart & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            sunameSeek = ""
        Else
            sunameSeek = Trim(dT.Rows.Item(0).Item("wj_suname") & "")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Writes vsValue into the first empty slot from 0 to Inxs; slots still Nothing count as empty,
    ''' since VB compares Nothing equal to "". When every slot is taken the value is dropped, and an
    ''' Inxs past the array's upper bound throws once the search reaches that index.
    ''' </summary>
    Public Sub vsTimeAdd(vsTimes() As String, vsValue As String, Inxs As Long)
        Dim I As Integer
        For I = 0 To CInt(Inxs)
            If vsTimes(I) = "" Then
                vsTimes(I) = vsValue
                Exit Sub
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Thin wrapper over CalculateBMI, the same routine vsReadFromRs uses.
    ''' </summary>
    Public Function bmiCalculate(vsWeight As String, vsHeight As String) As String
        bmiCalculate = CalculateBMI(vsWeight, vsHeight)
    End Function

    ''' <summary>
    ''' Blanks tImage's Filename and refreshes it, then, for a non-empty ID with a member row,
    ''' deletes any earlier file at APPPATH\tmp\tempsign.jpg.
    ''' </summary>
    Private Sub SignBoho(Optional ID As String = "", Optional tImage As Object = Nothing)
        Dim dT As New DataTable
        Dim SQL As String
        Dim signFile As String = ""
        Dim signChk As Boolean

        With tImage
            .Filename = ""
            .Refresh()
        End With
        If ID <> "" Then
            SQL = ""
            SQL += ControlChars.Lf + "SELECT user_sign as sign FROM member"
            SQL += ControlChars.Lf + "WHERE user_id = '" & ID & "'"
            dT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dT.Rows.Count > 0 Then
                signFile = APPPATH & "\tmp\tempsign.jpg"
                If Dir(signFile) <> "" Then
                    Kill(signFile)
                End If
                If signChk = True Then
                    With tImage
                        .Filename = signFile
                        .Refresh()
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True and replaces nsR with the mapped row when the ns_auto exists; on False nsR
    ''' stays as NursingRecordClear left it.
    ''' </summary>
    Public Function nsReadFromAuto(nsAuto As Double, ByRef nsR As NursingRecord) As Boolean
        Dim dT As New DataTable
        Dim SQL As String
        Call NursingRecordClear(nsR)

        SQL = ""
        SQL += ControlChars.Lf + "SELECT * FROM ns "
        SQL += ControlChars.Lf + "WHERE ns_auto = " & nsAuto & " "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsReadFromAuto = False
        Else
            nsReadFromAuto = True
            Dim dr As DataRow = dT.Rows(0)
            nsR = nsReadFromRs(dr)
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Decides whether nsTime on Ymd falls inside a stayoverlist period and, when it does, builds a
    ''' message with the period's bounds.
    ''' </summary>
    Public Function stayOverCheck(Chart As String, Ymd As String, nsTime As String, Optional ByRef disMessage As String = "") As Boolean
        Dim dT As New DataTable
        Dim SQL As String
        Dim soYmd As String = ""
        Dim soTime As String = ""
        Dim seYmd As String = ""
        Dim seTime As String = ""
        Dim soStr As String = ""
        disMessage = ""

        SQL = ""
        SQL += ControlChars.Lf + "SELECT sol_index, sol_symd, sol_stime, sol_eymd, sol_etime, sol_check, sol_rymd, sol_rtime "
        SQL += ControlChars.Lf + "FROM stayoverlist "
        SQL += ControlChars.Lf + "WHERE sol_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND sol_symd <= '" & Ymd & "' "
        ' Candidate rows start on or before Ymd and end on or after it, using sol_eymd while
        ' sol_check is '0' and sol_rymd once it is '1'.
        SQL += ControlChars.Lf + "  AND (( sol_check = '0' AND sol_eymd >= '" & Ymd & "' ) OR ( sol_check = '1' AND sol_rymd >= '" & Ymd & "' ))"
        SQL += ControlChars.Lf + "  AND sol_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
            stayOverCheck = False
        Else
            Dim soIndex As String
            ' Only the first matching row is used when periods overlap.
            soIndex = Trim(dT.Rows(0).Item("sol_index") & "")
            soYmd = Trim(dT.Rows(0).Item("sol_symd") & "")
            ' Only the first four characters of the stored times are used, so longer time text
            ' compares as HHmm.
            soTime = Strings.Left(Trim(dT.Rows(0).Item("sol_stime") & ""), 4)
            seYmd = Trim(dT.Rows(0).Item("sol_eymd") & "")
            seTime = Strings.Left(Trim(dT.Rows(0).Item("sol_etime") & ""), 4)
            ' sol_check '1' replaces the planned end with the sol_rymd date and sol_rtime time.
            If Trim(dT.Rows(0).Item("sol_check") & "") = "1" Then
                seYmd = Trim(dT.Rows(0).Item("sol_rymd") & "")
                seTime = Strings.Left(Trim(dT.Rows(0).Item("sol_rtime") & ""), 4)
            End If
            ' Index '1' spans days: on the start day nsTime must run from the start time to
            ' '2400', on the end day from '0000' to the end time, and days in between pass without
            ' a time test. On a start day at '1800', nsTime '2030' passes and '1700' fails.
            If Trim(soIndex) = "1" Then
                If Trim(soYmd) = Trim(Ymd) Then
                    If Trim(nsTime) >= Trim(soTime) And Trim(nsTime) <= "2400" Then
                    Else
                        stayOverCheck = False
                        Exit Function
                    End If
                ElseIf Trim(seYmd) = Trim(Ymd) Then
                    If Trim(nsTime) >= "0000" And Trim(nsTime) <= Trim(seTime) Then
                    Else
                        stayOverCheck = False
                        Exit Function
                    End If
                End If
                soStr = "외박"
            Else
                ' Any other index compares times only, start to end, whatever the date.
                If Trim(nsTime) >= Trim(soTime) And Trim(nsTime) <= Trim(seTime) Then
                Else
                    stayOverCheck = False
                    Exit Function
                End If
                soStr = "외출"
            End If
            stayOverCheck = True
            ' Format on an integer with a literal pattern spreads the digits: soTime '0930'
            ' becomes 930 and prints as '09시 30분'.
            disMessage = Format(CInt(soYmd), "0000년 00월 00일") & " "
            disMessage += Format(CInt(soTime), "00시 00분") & "부터 "
            disMessage += Format(CInt(seYmd), "0000년 00월 00일") & " "
            disMessage += Format(CInt(seTime), "00시 00분") & "까지 " & soStr & " 중입니다..!!"
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Returns the next ns_dup number for the chart and day: IFNULL turns no rows into 0, so the
    ''' first record gets 1, and an existing maximum of 3 gives 4.
    ''' </summary>
    Public Function nsMaxDupSeek(Chart As String, Ymd As String) As Long
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT IFNULL(MAX(ns_dup), 0) AS maxdup"
        SQL += ControlChars.Lf + "FROM ns "
        SQL += ControlChars.Lf + "WHERE ns_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND ns_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND ns_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsMaxDupSeek = 1
        Else
            ' Fallback to 1 if the maximum still arrives as DBNull.
            If IsDBNull(dT.Rows(0).Item("maxdup")) Then
                nsMaxDupSeek = 1
            Else
                nsMaxDupSeek = dT.Rows(0).Item("maxdup") + 1
            End If
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' With DSection the match is on the first four characters of nsd_code, so ndCode 'A1234'
    ''' matches any code starting 'A123'; otherwise the whole code must match. 0 means none.
    ''' </summary>
    Public Function nsDRGAutoSeek(Chart As String, Ymd As String, nsAuto As Double, ndCode As String, Optional DSection As Boolean = False) As Double
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT nsd_auto AS nsdauto FROM nsdrg "
        SQL += ControlChars.Lf + "WHERE nsd_nsauto = " & nsAuto & " "
        SQL += ControlChars.Lf + "  AND nsd_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND nsd_ymd = '" & Ymd & "' "
        If DSection = True Then SQL += ControlChars.Lf + "  AND LEFT(nsd_code, 4) = '" & Strings.Left(ndCode, 4) & "' "
        If DSection = False Then SQL += ControlChars.Lf + "  AND nsd_code = '" & ndCode & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsDRGAutoSeek = 0
        Else
            nsDRGAutoSeek = dT.Rows(0).Item("nsdAuto")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' As in esAutoSeek, LAST_INSERT_ID() yields myCon's last generated key once per matching nsdrg
    ''' row, so the result is that key whenever the row exists and 0 otherwise; it points at this
    ''' row only right after inserting it on myCon.
    ''' </summary>
    Public Function nsdAutoSeek(nsAuto As Double, Chart As String, Ymd As String, Code As String) As Double
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT LAST_INSERT_ID() AS nsdauto"
        SQL += ControlChars.Lf + "FROM nsdrg "
        SQL += ControlChars.Lf + "WHERE nsd_nsauto = " & nsAuto & " "
        SQL += ControlChars.Lf + "  AND nsd_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND nsd_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND nsd_code = '" & Code & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsdAutoSeek = 0
        Else
            nsdAutoSeek = dT.Rows(0).Item("nsdAuto")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' True when the chart has any live ns row that day saved under a username other than the one
    ''' given.
    ''' </summary>
    Public Function nsUserSeek(Chart As String, Ymd As String, USERNAME As String) As Boolean
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT * FROM ns "
        SQL += ControlChars.Lf + "WHERE ns_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND ns_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND ns_username <> '" & USERNAME & "' "
        SQL += ControlChars.Lf + "  AND ns_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            nsUserSeek = False
        Else
            nsUserSeek = True
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Overload in which the caller supplies the table name and the database, DbName followed by
    ''' Saup; errors also return an empty string.
    ''' </summary>
    Public Function jyNameSeek(DbName As String, jyTbl As String, ByVal jyAuto As Double, Saup As String, Chart As String, Ymd As String, Optional Hanbang As Boolean = False) As String
        Dim dT As New DataTable
        Dim SQL As String

        On Error GoTo L0
        SQL = ""
        SQL += ControlChars.Lf + "SELECT jy_myung"
        SQL += ControlChars.Lf + "FROM " & jyTbl & " "
        SQL += ControlChars.Lf + "WHERE jy_auto = " & jyAuto & " "
        SQL += ControlChars.Lf + "  AND jy_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND jy_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND jy_dc <> '1' "
        dT = My_SELECT(myCon, SQL, DbName & Saup)
        If dT.Rows.Count = 0 Then
            jyNameSeek = ""
        Else
            jyNameSeek = Trim(dT.Rows(0).Item("jy_myung") & "")
        End If
        dT = Nothing
        On Error GoTo 0
        Exit Function
L0:
        On Error GoTo 0
        jyNameSeek = ""
    End Function

    ''' <summary>
    ''' Same md_dup lookup against the table named by mdTbl.
    ''' </summary>
    Public Function mdDupSeek(ByVal jyAuto As Double, Saup As String, Chart As String, Ymd As String, mdTbl As String) As Long
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT md_dup"
        SQL += ControlChars.Lf + "FROM   " & mdTbl
        SQL += ControlChars.Lf + "WHERE md_saup = '" & Saup & "' "
        SQL += ControlChars.Lf + "  AND md_chart = '" & Chart & "' "
        SQL += ControlChars.Lf + "  AND md_ymd = '" & Ymd & "' "
        SQL += ControlChars.Lf + "  AND md_jyauto = " & jyAuto & " "
        SQL += ControlChars.Lf + "  AND md_dc <> '1' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            mdDupSeek = 0
        Else
            mdDupSeek = dT.Rows(0).Item("md_dup")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' 'Y' when a gh row exists for the date, else 'N'; ysSeek compares its Gonghyu argument with
    ''' 'Y' without regard to case.
    ''' </summary>
    Public Function GonghyuCheck(Ymd As String) As String
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT * FROM gh "
        SQL += ControlChars.Lf + "WHERE gh_ymd = '" & Trim(Ymd) & "' "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            GonghyuCheck = "N"
        Else
            GonghyuCheck = "Y"
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' ntps_auto for the NtpAuto parent, shift and dup, or 0.
    ''' </summary>
    Public Function ntpsAutoSeek(NtpAuto As Double, nShift As String, Dup As Long) As Double
        Dim dT As New DataTable
        Dim SQL As String

        SQL = ""
        SQL += ControlChars.Lf + "SELECT ntps_auto FROM ntps "
        SQL += ControlChars.Lf + "WHERE ntps_ntpauto = " & NtpAuto & " "
        SQL += ControlChars.Lf + "  AND ntps_shift = '" & nShift & "' "
        SQL += ControlChars.Lf + "  AND ntps_dup = " & Dup & " "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            ntpsAutoSeek = 0
        Else
            ntpsAutoSeek = dT.Rows(0).Item("ntps_auto")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Loads clsCalculate from cspCalculate.dll by reflection and reads the code's master data for
    ''' Ymd and Yuhyung. A non-empty ReadResult returns False with tJy untouched; otherwise tJy is
    ''' filled as a single-dose line.
    ''' </summary>
    Public Function ysSeek(ysCode As String, ysMyung As String, Ilto As Double, Ymd As String, Gonghyu As String, Yuhyung As String, ByRef tJy As cspCalculateStructure.clsCalculateStructure.jyRecord, USERNAME As String) As Boolean
        Dim haemoRS As New Object
        ' The object is used late-bound, so a mismatch in ysReadFromCode's signature shows only at
        ' run time.
        haemoRS = DllReflection("cspCalculate.dll", "clsCalculate")

        Dim tWYD As cspCalculateStructure.clsCalculateStructure.wysRecord = haemoRS.ysReadFromCode(ysCode, Ymd, Yuhyung)
        If tWYD.ReadResult <> "" Then
            ysSeek = False
            Exit Function
        Else
            ysSeek = True
            tJy.mcAuto = 0
            tJy.ysCode = tWYD.Code
            tJy.Myung = tWYD.korMyung
            tJy.Yakgu = tWYD.Yakgu
            tJy.Sutakgu = tWYD.Sutakgu
            tJy.Yoyangno = tWYD.Yoyangno

            tJy.Gasan = tWYD.Gasan
            tJy.Yewe = tWYD.Yewe
            tJy.dCode = tWYD.Dcode
            tJy.Amp = tWYD.Amp
            tJy.yCode = tWYD.yCode
            tJy.Tejang = tWYD.Tejang

            tJy.ghChk = tWYD.ghChk
            tJy.smChk = tWYD.smChk
            tJy.naiChk = tWYD.naiChk
            tJy.noinChk = tWYD.noinChk
            tJy.xrayChk = tWYD.xrayChk
            tJy.maChk = tWYD.maChk
            tJy.ycodeChk = tWYD.ycodeChk
            tJy.weChk = tWYD.weChk

            tJy.AddPct = tWYD.addPct
            tJy.MinusPct = tWYD.minusPct
            tJy.Dur = tWYD.Dur
            tJy.Age = tWYD.Age
            tJy.AgeDanwi = tWYD.ageDanwi
            tJy.Sungbun = tWYD.Sungbun
            tJy.NotLDRG = tWYD.notLDRG
            tJy.Bigup = tWYD.Bigup
            tJy.Bohoon = tWYD.Bohoon
            tJy.NotJumsu = tWYD.notJumsu
            tJy.spCode = tWYD.spCode

            tJy.Jy5 = ""
            tJy.Jy14 = tWYD.extendCode
            tJy.Jy15 = tWYD.Wys3
            tJy.Jy1 = Trim(tWYD.Gu)
            tJy.Gu = ""
            ' Maps the code's Gu: '1' to '1', '3' to '2', '4' to '3', '5' to '5', '6' to '6'; any
            ' other value, '2' included, leaves Gu empty.
            Select Case Trim(tJy.Jy1)
                Case "1" : tJy.Gu = "1"
                Case "3" : tJy.Gu = "2"
                Case "4" : tJy.Gu = "3"
                Case "5" : tJy.Gu = "5"
                Case "6" : tJy.Gu = "6"
            End Select

            ' Wecode is '*' unless Yewe holds a value.
            tJy.Wecode = "*"
            If Trim(tJy.Yewe) <> "" Then tJy.Wecode = tJy.Yewe
            tJy.hCode = tWYD.hCode
            tJy.mCode = tWYD.mCode
            tJy.Danga = tWYD.Danga
            tJy.Jumsu = tWYD.Danga
            tJy.Ilto = Ilto
            ' Haesu and Chongto start at 1, so Kumak = Danga * Ilto: Danga 1200 with Ilto 2 gives
            ' 2400.
            tJy.Haesu = 1
            tJy.Chongto = 1
            tJy.Htoyak = Ilto
            tJy.Yongbup = tWYD.Yongbup

            tJy.Simya = ""
            tJy.Extendcode = ""
            tJy.Gyobu = 0

            tJy.Kumak = tJy.Danga * tJy.Ilto * tJy.Chongto
            tJy.Gumsaymd = ""
            tJy.gsChk = ""
            tJy.Username = Trim(USERNAME)
            tJy.Giwang = 0
            tJy.dpGubun = ""
            tJy.dpCode = ""
            tJy.SutakKiho = ""
            ' Only hCode '09' with Yakgu '1' and a Sutakgu above '00' (compared as text) carries
            ' dpGubun '01' plus the Sutakgu and Yoyangno values.
            If Trim(tJy.hCode) = "09" And Trim(tJy.Yakgu) = "1" And Trim(tJy.Sutakgu) > "00" Then
                tJy.dpGubun = "01"
                tJy.dpCode = tJy.Sutakgu
                tJy.SutakKiho = tJy.Yoyangno
            End If

            tJy.Send = ""
            tJy.bCode = tWYD.buCode

            tJy.jCode = tWYD.Wys2
            ' jCode is kept only when bCode has a value.
            If Trim(tJy.bCode) = "" Then
                tJy.jCode = ""
            End If

            tJy.Chamgo = ""
            tJy.Changeymd = ""
            tJy.Bs = "1"
            tJy.rIlto = 0
            tJy.mIlto = 0
            tJy.lIlto = 0
            tJy.dIlto = 1
            tJy.bIlto = 1

            tJy.ybChasu = ""
            tJy.Jy6 = 0
            tJy.Jy7 = 0
            tJy.Jy8 = 0
            tJy.BaseIlto = tJy.Ilto
            ' Jy7 becomes '1' only for hCode '05' or '08' with Yakgu '1' or '2', a Gonghyu of 'Y'
            ' (see GonghyuCheck) and ghChk 'Y'.
            If (Trim(tJy.hCode) = "05" Or Trim(tJy.hCode) = "08") And (Trim(tJy.Yakgu) = "1" Or Trim(tJy.Yakgu) = "2") Then
                If UCase(Gonghyu) = "Y" And UCase(tJy.ghChk) = "Y" Then
                    tJy.Jy7 = "1"
                End If
            End If
            tJy.jyEtc2 = tWYD.Wys12

        End If
    End Function

    ''' <summary>
    ''' cc entry under gubun '07'; RTrim removes trailing spaces only.
    ''' </summary>
    Public Function nurseSoSeek(soCode As String) As String
        Dim dT As DataTable
        Dim SQL As String

        SQL = " SELECT cc_myung FROM cc "
        SQL += " WHERE cc_gubun = '07' "
        SQL += " AND cc_code = '" & soCode & "' "
        dT = My_SELECT(myCon, SQL)
        If dT.Rows.Count = 0 Then
            nurseSoSeek = ""
        Else
            nurseSoSeek = RTrim(dT.Rows(0).Item("cc_myung") & "")
        End If
        dT = Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty list, when the code is missing, so callers must test for
    ''' Nothing before indexing; otherwise element 0 is cc_myung and element 1 cc_myung2.
    ''' </summary>
    Public Function nurseSoSeek2(soCode As String) As List(Of String)
        Dim dT As DataTable
        Dim SQL As String
        Dim soV As New List(Of String)

        SQL = " SELECT cc_myung, cc_myung2 FROM cc "
        SQL += " WHERE cc_gubun = '07' "
        SQL += " AND cc_code = '" & soCode & "' "
        dT = My_SELECT(myCon, SQL)
        If dT.Rows.Count = 0 Then
            soV = Nothing
        Else
            soV.Add(RTrim(dT.Rows(0).Item("cc_myung") & ""))
            soV.Add(RTrim(dT.Rows(0).Item("cc_myung2") & ""))
        End If
        Return soV
    End Function

    ''' <summary>
    ''' Maps one ns row into a cleared NursingRecord; Jumin stays empty and the sign fields are
    ''' blanked, while Sex and Age come from the wj table rather than from the row.
    ''' </summary>
    Public Function nsReadFromRs(dR As DataRow) As NursingRecord
        Dim nsR As New NursingRecord
        Dim wgb As String = ""

        Call NursingRecordClear(nsR)
        nsR.Auto = dR("ns_auto")
        nsR.Saup = Trim(dR("ns_saup") & "")
        nsR.Chart = Trim(dR("ns_chart") & "")
        nsR.Ibymd = Trim(dR("ns_ibymd") & "")
        nsR.Ymd = Trim(dR("ns_ymd") & "")
        nsR.Dup = dR("ns_dup")
        nsR.Time = Trim(dR("ns_time") & "")
        nsR.Teymd = Trim(dR("ns_teymd") & "")
        nsR.Yuhyung = Trim(dR("ns_yuhyung") & "")
        nsR.bsCode = Trim(dR("ns_bscode") & "")
        nsR.Jinchal = Trim(dR("ns_jinchal") & "")
        nsR.Suname = Trim(dR("ns_suname") & "")
        nsR.Nurse = Trim(dR("ns_nurse") & "")
        nsR.Weymd = Trim(dR("ns_weymd") & "")
        nsR.Neyong1 = Trim(dR("ns_neyong1") & "")
        nsR.Neyong2 = Trim(dR("ns_neyong2") & "")
        nsR.USERNAME = Trim(dR("ns_username") & "")
        nsR.ntpsAuto = dR("ns_ntpsauto")
        nsR.Etc1 = Trim(dR("ns_etc1") & "")
        nsR.Etc2 = Trim(dR("ns_etc2") & "")
        nsR.Etc3 = Trim(dR("ns_etc3") & "")
        nsR.Etc4 = Trim(dR("ns_etc4") & "")
        nsR.Etc5 = Trim(dR("ns_etc5") & "")
        nsR.NeyongRTF1 = Trim(dR("ns_neyong1rtf") & "")
        nsR.NeyongRTF2 = Trim(dR("ns_neyong2rtf") & "")
        nsR.inDate = Trim(dR("ns_indate") & "")
        nsR.Update = Trim(dR("ns_update") & "")
        nsR.dcDate = Trim(dR("ns_dcdate") & "")
        nsR.upUser = Trim(dR("ns_upuser") & "")
        nsR.dcUser = Trim(dR("ns_dcuser") & "")
        nsR.inSign = ""
        nsR.upSign = ""
        nsR.dcSign = ""
        nsR.inCert = Trim(dR("ns_incert") & "")
        nsR.upCert = Trim(dR("ns_upcert") & "")
        nsR.dcCert = Trim(dR("ns_dccert") & "")
        nsR.Etc6 = Trim(dR("ns_etc6") & "")
        nsR.Etc7 = Trim(dR("ns_etc7") & "")
        nsR.Etc8 = Trim(dR("ns_etc8") & "")
        nsR.Etc9 = Trim(dR("ns_etc9") & "")
        nsR.Etc10 = Trim(dR("ns_etc10") & "")
        nsR.Shift = Trim(dR("ns_shift") & "")
        ' wjBirthSeek sets nsR.Sex through its ByRef argument and returns the birthday that
        ' AgeCalculate needs.
        wgb = wjBirthSeek(nsR.Chart, nsR.Sex)
        ' Only the first three characters of AgeCalculate's result are read, by Val, which stops
        ' at the first non-digit; the resulting Double is stored back as text.
        nsR.Age = Val(Mid(AgeCalculate(nsR.Ymd, wgb), 1, 3))

        ' Copies of the values as read, kept beside the editable fields so later changes to Time,
        ' Neyong1, Neyong2, Nurse or Etc4 can be compared against them.
        nsR.oTime = nsR.Time
        nsR.oNeyong1 = nsR.Neyong1
        nsR.oNeyong2 = nsR.Neyong2
        nsR.oNurse = nsR.Nurse
        nsR.oImportant = nsR.Etc4
        Return nsR
    End Function

    ''' <summary>
    ''' Copies one row of NsTbl (default 'ns') into nslogs under logIndex: the row is mapped by
    ''' nsReadFromRs, each text value passes through SqlStr with 0, and ns_dc is written as '0'.
    ''' Nothing is logged when the auto is not found.
    ''' </summary>
    Public Sub nsLogsInsertFromAuto(nsAuto As Double, logIndex As String, Optional NsTbl As String = "ns")
        Dim dT As DataTable
        Dim SQL As String
        Dim nsR As New NursingRecord

        SQL = " SELECT * FROM " & NsTbl
        SQL += " WHERE ns_auto = " & nsAuto & " "
        dT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            nsR = nsReadFromRs(dT.Rows(0))
            ' Numeric fields (Auto, Dup, ntpsAuto) go through unchanged; Jumin arrives empty
            ' because nsReadFromRs never fills it.
            Call nsLogsTableInsert(SqlStr(logIndex, 0), nsR.Auto, SqlStr(nsR.Saup, 0), SqlStr(nsR.Chart, 0), SqlStr(nsR.Ibymd, 0), SqlStr(nsR.Ymd, 0),
                                   nsR.Dup, SqlStr(nsR.Time, 0), SqlStr(nsR.Teymd, 0), SqlStr(nsR.Yuhyung, 0), SqlStr(nsR.bsCode, 0), SqlStr(nsR.Jinchal, 0), SqlStr(nsR.Suname, 0),
                                   SqlStr(nsR.Jumin, 0), SqlStr(nsR.Nurse, 0), SqlStr(nsR.Weymd, 0), SqlStr(nsR.Neyong1, 0), SqlStr(nsR.Neyong2, 0),
                                   SqlStr(nsR.USERNAME, 0), nsR.ntpsAuto, SqlStr(nsR.Etc1, 0), SqlStr(nsR.Etc2, 0), SqlStr(nsR.Etc3, 0), SqlStr(nsR.Etc4, 0), SqlStr(nsR.Etc5, 0),
                                   "0", SqlStr(nsR.NeyongRTF1, 0), SqlStr(nsR.NeyongRTF2, 0), SqlStr(nsR.inDate, 0), SqlStr(nsR.Update, 0), SqlStr(nsR.dcDate, 0), SqlStr(nsR.upUser, 0),
                                   SqlStr(nsR.dcUser, 0), SqlStr(nsR.inSign, 0), SqlStr(nsR.upSign, 0), SqlStr(nsR.dcSign, 0), SqlStr(nsR.inCert, 0), SqlStr(nsR.upCert, 0), SqlStr(nsR.dcCert, 0),
                                   SqlStr(nsR.Etc6, 0), SqlStr(nsR.Etc7, 0), SqlStr(nsR.Etc8, 0), SqlStr(nsR.Etc9, 0), SqlStr(nsR.Etc10, 0), SqlStr(nsR.Shift, 0))
        End If
    End Sub


    ''' <summary>
    ''' Builds the nslogs REPLACE with a NULL ns_logauto for a new auto key and ns_logdate from
    ''' MySQL's clock as yyyyMMddHHmmss. Values go into the SQL text as given, so callers such as
    ''' nsLogsInsertFromAuto prepare them with SqlStr first, and the parameter order must match the
    ''' column list.
    ''' </summary>
    Public Sub nsLogsTableInsert(logIndex As String, nsAuto As Double, Saup As String, Chart As String, Ibymd As String, Ymd As String,
                        Dup As Long, nsTime As String, Teymd As String, Yuhyung As String,
                        bsCode As String, Jinchal As String, Suname As String, Jumin As String,
                        Nurse As String, Weymd As String, Neyong1 As String, Neyong2 As String, nsUser As String,
                        ntpsAuto As Double, Etc1 As String, Etc2 As String, Etc3 As String, Etc4 As String, Etc5 As String,
                        nsDc As String, neyong1Rtf As String, neyong2Rtf As String, inDate As String, Update As String,
                        dcDate As String, upUser As String, dcUser As String, inSign As String, upSign As String, dcSign As String,
                        inCert As String, upCert As String, dcCert As String, Etc6 As String, Etc7 As String, Etc8 As String,
                        Etc9 As String, Etc10 As String, nShift As String)
        Dim SQL As String = ""

        SQL = " REPLACE INTO nslogs "
        SQL += " ( ns_logauto, ns_logdate, ns_logindex, ns_auto, ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_dup, ns_time, ns_teymd, ns_yuhyung, ns_bscode, ns_jinchal, ns_suname, ns_jumin, ns_nurse, ns_weymd, "
        SQL += " ns_neyong1, ns_neyong2, ns_username, ns_ntpsauto, ns_etc1, ns_etc2, ns_etc3, ns_etc4, ns_etc5, ns_dc, ns_neyong1rtf, ns_neyong2rtf, ns_indate, ns_update, "
        SQL += " ns_dcdate, ns_upuser, ns_dcuser, ns_insign, ns_upsign, ns_dcsign, ns_incert, ns_upcert, ns_dccert, ns_etc6, ns_etc7, ns_etc8, ns_etc9, ns_etc10, ns_shift ) "
        SQL += " VALUES ( "
        SQL += " NULL, DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '" & logIndex & "', " & nsAuto & ", '" & Saup & "', '" & Chart & "', '" & Ibymd & "', '" & Ymd & "', " & Dup & ", '" & nsTime & "', '" & Teymd & "', "
        SQL += " '" & Yuhyung & "', '" & bsCode & "', '" & Jinchal & "', '" & Suname & "', '" & Jumin & "', '" & Nurse & "', '" & Weymd & "', '" & Neyong1 & "', '" & Neyong2 & "', '" & nsUser & "', "
        SQL += " " & ntpsAuto & ", '" & Etc1 & "', '" & Etc2 & "', '" & Etc3 & "', '" & Etc4 & "', '" & Etc5 & "', '" & nsDc & "', '" & neyong1Rtf & "', '" & neyong2Rtf & "', '" & inDate & "', '" & Update & "', "
        SQL += " '" & dcDate & "', '" & upUser & "', '" & dcUser & "', '" & inSign & "', '" & upSign & "', '" & dcSign & "', '" & inCert & "', '" & upCert & "', '" & dcCert & "', '" & Etc6 & "', '" & Etc7 & "', "
        SQL += " '" & Etc8 & "', '" & Etc9 & "', '" & Etc10 & "', '" & nShift & "' ) "
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

End Module
