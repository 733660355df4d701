Imports cspModCommon
Imports cspModCommon.modCommon
Imports ComPublic.Com

Namespace Model.입퇴원간호기록지
''' <summary>
''' Loads the admission list for a given day, attaches wj and ins records to it, and writes or
''' deletes ins rows.
''' </summary>
Public Class IbteStorage
    ''' <summary>
    ''' Returns one IbteModel per joined it/ich row for the day ymd; stationSql, when non-empty, is
    ''' placed as-is inside an IN list, so it must already be a comma-separated list of quoted SQL
    ''' values such as '101','102'.
    ''' </summary>
    Public Shared Function GetIbteList(ymd As String, stationSql As String) As List(Of IbteModel)
        Dim result As New List(Of IbteModel)
        ' Keeps admissions with a non-empty it_bscode that began on or before ymd and whose ich
        ' period covers ymd, an empty ch_endymd meaning the period is still open; bshdata comes
        ' from the latest bsh row up to ymd for the same chart and admission, with its code
        ' right-padded to nine characters so the jinchal always starts at position ten, and it is
        ' null when no such row exists.
        Dim strSql As String = $"
SELECT it_auto, it_chart, it_ibymd, it_suname, it_jinchal, it_gubun, it_teymd, it_bscode, it_etc6, it_etc7, it_etc8,
it_gongsang, it_birthday, it_sex , ch_auto, ch_yuhyung, ch_saup, ch_jabo, ch_etc2, ch_etc4,
(SELECT CONCAT(RPAD(bsh_bscode, 9, ' '), bsh_jinchal) FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{ymd}' ORDER BY bsh_ymd DESC LIMIT 1) bshdata
FROM it
INNER JOIN ich
ON it_auto = ch_itauto
WHERE it_bscode <> ''
AND it_ibymd <= '{ymd}'
AND ch_startymd <= '{ymd}'
AND (ch_endymd = '' OR ch_endymd >= '{ymd}')
AND ch_jabo < '1' "

        ' HAVING is used because WHERE cannot refer to the bshdata alias; the filter compares the
        ' first three characters of that padded code.
        If stationSql <> "" Then
            strSql &= $"
HAVING SUBSTRING(bshdata, 1, 3) IN ( {stationSql} ) "
        End If

        ' Sorting on the full nine-character padded code and then on chart keeps rows with the
        ' same code together.
        strSql &= " 
ORDER BY SUBSTRING(bshdata, 1, 9), it_chart "

        Dim dT As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dT.Rows.Count > 0 Then
            For Each dR As DataRow In dT.Rows
                result.Add(New IbteModel(dR, ymd))
            Next
        End If
        ' The rows are not read again once the models are built.
        dT.Dispose()

        ' The enrichment queries run only when rows exist, and charts are de-duplicated so each
        ' appears once in the IN lists built from them.
        If result.Count > 0 Then
            Dim arrChart = result. _
                Select(Function(x) x.it.chart). _
                Distinct. _
                ToArray

            InputWjToIbteList(result, arrChart)
            InputInsToIbteList(result, ymd, arrChart)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Attaches one wj record per chart; a row whose chart has no wj record gets the default value
    ''' that TryGetValue returns on a miss.
    ''' </summary>
    Private Shared Sub InputWjToIbteList(itList As List(Of IbteModel), chartArray As String())
        ' GROUP BY wj_chart yields one row per chart, which ToDictionary needs because a repeated
        ' key would throw.
        Dim wjs = WjData.GetList(Nothing, $"wj_chart, wj_tel, wj_juso, wj_bunji", $"AND wj_chart IN ('{Join(chartArray, "','")}') GROUP BY wj_chart", False)
        Dim dicWjs = wjs.ToDictionary(Function(x) x.chart, Function(x) x)

        For i = 0 To itList.Count - 1
            Dim wj As New WjModel
            ' On a miss, TryGetValue overwrites wj with the type's default value, so the new
            ' WjModel above does not survive in that case.
            dicWjs.TryGetValue(itList(i).it.chart, wj)
            ' IbteModel is a structure, so its field cannot be set in place through the list
            ' indexer; the element is copied, changed and stored back.
            Dim ibte As IbteModel = itList(i)
            ibte.wj = wj
            itList(i) = ibte
        Next
    End Sub

    ''' <summary>
    ''' Attaches the ins record written for exactly the day ymd, matched on chart, admission date
    ''' and yuhyung; a row with no match keeps the default value that Find returns.
    ''' </summary>
    Private Shared Sub InputInsToIbteList(itList As List(Of IbteModel), ymd As String, chartArray As String())
        Dim insList = InsData.GetList("ins_auto, ins_chart, ins_ibymd, ins_yuhyung, ins_check", $"AND ins_ymd = '{ymd}' AND ins_chart IN ('{Join(chartArray, "','")}')")

        For i = 0 To itList.Count - 1
            Dim itCur As ItModel = itList(i).it
            Dim ichCur As IchModel = itList(i).ich
            ' Find scans the whole list for each row and takes the first match, so any later
            ' duplicates are ignored.
            Dim ins As InsModel = insList.Find(Function(x) x.chart = itCur.chart AndAlso x.ibymd = itCur.ibymd AndAlso x.yuhyung = ichCur.yuhyung)
            ' This is the same copy-and-store-back step as in InputWjToIbteList, needed because
            ' IbteModel is a value type.
            Dim ibte As IbteModel = itList(i)
            ibte.ins = ins
            itList(i) = ibte
        Next
    End Sub
    ''' <summary>
    ''' Writes the record as an upsert: when the row collides with an existing primary or unique
    ''' key, every listed column is overwritten with the new values. Returns True whenever
    ''' My_EXECUTE returns without throwing.
    ''' </summary>
    Public Shared Function Save(ins As InsModel) As Boolean
        ' ins_auto and ins_itauto go in unquoted as numbers, while every text field passes through
        ' SqlStr before being quoted.
        Dim strSql As String = $"
INSERT ins SET 
  ins_auto = {ins.auto}
, ins_itauto = {ins.itauto}
, ins_ymd = '{ SqlStr(ins.ymd, 0) }'
, ins_chart = '{ SqlStr(ins.chart, 0) }'
, ins_yuhyung = '{ SqlStr(ins.yuhyung, 0) }'
, ins_suname = '{ SqlStr(ins.suname, 0) }'
, ins_check = '{ SqlStr(ins.check, 0) }'
, ins_nai = '{ SqlStr(ins.nai, 0) }'
, ins_sex = '{ SqlStr(ins.sex, 0) }'
, ins_jumin = '{ SqlStr(ins.jumin, 0) }'
, ins_jinchal = '{ SqlStr(ins.jinchal, 0) }'
, ins_tel = '{ SqlStr(ins.tel, 0) }'
, ins_bs = '{ SqlStr(ins.bs, 0) }'
, ins_juso = '{ SqlStr(ins.juso, 0) }'
, ins_ibymd = '{ SqlStr(ins.ibymd, 0) }'
, ins_marry = '{ SqlStr(ins.marry, 0) }'
, ins_edu = '{ SqlStr(ins.edu, 0) }'
, ins_ibkyung = '{ SqlStr(ins.ibkyung, 0) }'
, ins_ibtahos = '{ SqlStr(ins.ibtahos, 0) }'
, ins_webufilm = '{ SqlStr(ins.webufilm, 0) }'
, ins_ibbang = '{ SqlStr(ins.ibbang, 0) }'
, ins_balymd = '{ SqlStr(ins.balymd, 0) }'
, ins_jujung = '{ SqlStr(ins.jujung, 0) }'
, ins_tuyak = '{ SqlStr(ins.tuyak, 0) }'
, ins_tuyakjong = '{ SqlStr(ins.tuyakjong, 0) }'
, ins_kwa = '{ SqlStr(ins.kwa, 0) }'
, ins_family = '{ SqlStr(ins.family, 0) }'
, ins_familykwa = '{ SqlStr(ins.familykwa, 0) }'
, ins_allergy = '{ SqlStr(ins.allergy, 0) }'
, ins_besul = '{ SqlStr(ins.besul, 0) }'
, ins_besulbojo = '{ SqlStr(ins.besulbojo, 0) }'
, ins_lastbesul = '{ SqlStr(ins.lastbesul, 0) }'
, ins_benyo = '{ SqlStr(ins.benyo, 0) }'
, ins_benyofr = '{ SqlStr(ins.benyofr, 0) }'
, ins_sleep = '{ SqlStr(ins.sleep, 0) }'
, ins_sleepbojo = '{ SqlStr(ins.sleepbojo, 0) }'
, ins_sikdan = '{ SqlStr(ins.sikdan, 0) }'
, ins_sikdanymd = '{ SqlStr(ins.sikdanymd, 0) }'
, ins_drink = '{ SqlStr(ins.drink, 0) }'
, ins_drinksu = '{ SqlStr(ins.drinksu, 0) }'
, ins_smoke = '{ SqlStr(ins.smoke, 0) }'
, ins_smokesu = '{ SqlStr(ins.smokesu, 0) }'
, ins_hyulab = '{ SqlStr(ins.hyulab, 0) }'
, ins_mekbak = '{ SqlStr(ins.mekbak, 0) }'
, ins_hohb = '{ SqlStr(ins.hohb, 0) }'
, ins_cheon = '{ SqlStr(ins.cheon, 0) }'
, ins_height = '{ SqlStr(ins.height, 0) }'
, ins_weight = '{ SqlStr(ins.weight, 0) }'
, ins_youngyang = '{ SqlStr(ins.youngyang, 0) }'
, ins_usik = '{ SqlStr(ins.usik, 0) }'
, ins_sojang = '{ SqlStr(ins.sojang, 0) }'
, ins_sojangkita = '{ SqlStr(ins.sojangkita, 0) }'
, ins_hojang = '{ SqlStr(ins.hojang, 0) }'
, ins_hojangkita = '{ SqlStr(ins.hojangkita, 0) }'
, ins_mabi = '{ SqlStr(ins.mabi, 0) }'
, ins_hbumwi = '{ SqlStr(ins.hbumwi, 0) }'
, ins_bogigu = '{ SqlStr(ins.bogigu, 0) }'
, ins_bogigukita = '{ SqlStr(ins.bogigukita, 0) }'
, ins_yokchang = '{ SqlStr(ins.yokchang, 0) }'
, ins_yokchangbu = '{ SqlStr(ins.yokchangbu, 0) }'
, ins_yokchangc = '{ SqlStr(ins.yokchangc, 0) }'
, ins_anjun = '{ SqlStr(ins.anjun, 0) }'
, ins_anjunkita = '{ SqlStr(ins.anjunkita, 0) }'
, ins_username = '{ SqlStr(ins.username, 0) }'
, ins_etc1 = '{ SqlStr(ins.etc1, 0) }'
, ins_etc2 = '{ SqlStr(ins.etc2, 0) }'
, ins_etc3 = '{ SqlStr(ins.etc3, 0) }'
, ins_etc4 = '{ SqlStr(ins.etc4, 0) }'
, ins_etc5 = '{ SqlStr(ins.etc5, 0) }'
ON DUPLICATE KEY UPDATE
ins_auto = VALUES(ins_auto)
,ins_itauto = VALUES(ins_itauto)
,ins_ymd = VALUES(ins_ymd)
,ins_chart = VALUES(ins_chart)
,ins_yuhyung = VALUES(ins_yuhyung)
,ins_suname = VALUES(ins_suname)
,ins_check = VALUES(ins_check)
,ins_nai = VALUES(ins_nai)
,ins_sex = VALUES(ins_sex)
,ins_jumin = VALUES(ins_jumin)
,ins_jinchal = VALUES(ins_jinchal)
,ins_tel = VALUES(ins_tel)
,ins_bs = VALUES(ins_bs)
,ins_juso = VALUES(ins_juso)
,ins_ibymd = VALUES(ins_ibymd)
,ins_marry = VALUES(ins_marry)
,ins_edu = VALUES(ins_edu)
,ins_ibkyung = VALUES(ins_ibkyung)
,ins_ibtahos = VALUES(ins_ibtahos)
,ins_webufilm = VALUES(ins_webufilm)
,ins_ibbang = VALUES(ins_ibbang)
,ins_balymd = VALUES(ins_balymd)
,ins_jujung = VALUES(ins_jujung)
,ins_tuyak = VALUES(ins_tuyak)
,ins_tuyakjong = VALUES(ins_tuyakjong)
,ins_kwa = VALUES(ins_kwa)
,ins_family = VALUES(ins_family)
,ins_familykwa = VALUES(ins_familykwa)
,ins_allergy = VALUES(ins_allergy)
,ins_besul = VALUES(ins_besul)
,ins_besulbojo = VALUES(ins_besulbojo)
,ins_lastbesul = VALUES(ins_lastbesul)
,ins_benyo = VALUES(ins_benyo)
,ins_benyofr = VALUES(ins_benyofr)
,ins_sleep = VALUES(ins_sleep)
,ins_sleepbojo = VALUES(ins_sleepbojo)
,ins_sikdan = VALUES(ins_sikdan)
,ins_sikdanymd = VALUES(ins_sikdanymd)
,ins_drink = VALUES(ins_drink)
,ins_drinksu = VALUES(ins_drinksu)
,ins_smoke = VALUES(ins_smoke)
,ins_smokesu = VALUES(ins_smokesu)
,ins_hyulab = VALUES(ins_hyulab)
,ins_mekbak = VALUES(ins_mekbak)
,ins_hohb = VALUES(ins_hohb)
,ins_cheon = VALUES(ins_cheon)
,ins_height = VALUES(ins_height)
,ins_weight = VALUES(ins_weight)
,ins_youngyang = VALUES(ins_youngyang)
,ins_usik = VALUES(ins_usik)
,ins_sojang = VALUES(ins_sojang)
,ins_sojangkita = VALUES(ins_sojangkita)
,ins_hojang = VALUES(ins_hojang)
,ins_hojangkita = VALUES(ins_hojangkita)
,ins_mabi = VALUES(ins_mabi)
,ins_hbumwi = VALUES(ins_hbumwi)
,ins_bogigu = VALUES(ins_bogigu)
,ins_bogigukita = VALUES(ins_bogigukita)
,ins_yokchang = VALUES(ins_yokchang)
,ins_yokchangbu = VALUES(ins_yokchangbu)
,ins_yokchangc = VALUES(ins_yokchangc)
,ins_anjun = VALUES(ins_anjun)
,ins_anjunkita = VALUES(ins_anjunkita)
,ins_username = VALUES(ins_username)
,ins_etc1 = VALUES(ins_etc1)
,ins_etc2 = VALUES(ins_etc2)
,ins_etc3 = VALUES(ins_etc3)
,ins_etc4 = VALUES(ins_etc4)
,ins_etc5 = VALUES(ins_etc5) "

        My_EXECUTE(myCon, strSql, WSREC.DBDir)

        Return True
    End Function
    ''' <summary>
    ''' Deletes the ins rows whose ins_auto equals insAuto; like Save, it returns True once the
    ''' statement has run without throwing.
    ''' </summary>
    Public Shared Function Delete(insAuto As Long) As Boolean
        Dim strSql As String = $"DELETE FROM ins WHERE ins_auto = {insAuto}"

        My_EXECUTE(myCon, strSql, WSREC.DBDir)

        Return True
    End Function

End Class
End Namespace
