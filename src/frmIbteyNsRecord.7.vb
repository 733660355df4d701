' Loads a saved admission nursing assessment from the ins table and moves keyboard focus through
' the assessment form in a fixed order as items are answered. NsLoad takes the chart number and
' admission date from the form, builds a SELECT on ins_chart and ins_ibymd, runs it through
' modCommon.My_SELECT and copies the trimmed columns of the first returned row into
' NursingRecordData; when no row matches, those fields keep whatever they held before. The
' remaining handlers send focus onward when Enter is pressed in a text box or an option changes. A
' "yes", "other" or abnormal choice leads to that item's detail box, and a "no" or normal choice
' skips ahead to the next item. The focus handlers neither read nor write NursingRecordData, so
' loading and navigation only meet through the controls they share.
Imports cspControls
Imports cspModCommon
Imports cspModels
Imports DevComponents.DotNetBar
Imports lannoLia.Controller.입퇴원간호기록지


Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IIbteyNsRecord

    ''' <summary>
    ''' Holds one assessment record with every value kept as a string; the Korean trailing comments
    ''' name what each field records, and most fields line up with an ins_ column of the same name
    ''' read by NsLoad.
    ''' </summary>
    Private Structure Nsrec
        Public Chart, Ymd, Suname, Nai, Sex As String '차트번호,작성일자,이름,나이,성별
        Public Ibymd, Yuhyung, Marry, Edu, Ibkyung, Ibtahos, Webufilm, Ibbang, Balymd, Jujung, Tuyak, Tuyakjong, Kwa As String '입원일자,질병,혼인,교육정도,입원경로,입원방법,외부필름,입원병동,발병일,주증상,투약경로,투약경로종류,과별
        Public Family, Familykwa, Allergy, Besul, Besulbojo, Lastbesul, Benyo, Benyofr, Sleep, Sleepbojo, Sikdan, Sikdanymd As String '가족력,가족력관계,알레르기,배설상태,보조방법,마지막배변일,배뇨상태,배뇨상태프,수면상태,보조방법,식단,식단일자
        Public Drink, Drinksu, Smoke, Smokesu, Hyulab, Mekbak, Hohb, Cheon, Height, Weight, Youngyang, Usik As String '음주,음주양,흡연,흡연양,혈압,맥박,호흡,체온,키,체중,영양,식사
        Public Sojang, Sojangkita, Hojang, Hojangkita, Mabi, Hbumwi, Bogigu, Bogigukita, Yokchang, Yokchangbu, Yokchangc, Anjun, Anjunkita As String '소화기,소화기기타,호흡기,호흡기기타,마비,활동범위,보조,보조기타,욕창,욕창부위,욕창크기,안전,안전기타
        ''' <summary>
        ''' Histext, Altext and Mabitext have no same-named columns: NsLoad fills them from
        ''' ins_etc1, ins_etc2 and ins_etc3 in that order. NsLoad builds its query in a local
        ''' variable and does not assign the Sql field.
        ''' </summary>
        Public Sql, Histext, Altext, Mabitext As String
    End Structure


#Region "Nslodad"
    ''' <summary>
    ''' Fills the key fields first (chart, then admission date), because the query below is built
    ''' only from those two values. It then copies one matching row field by field, so its results
    ''' depend on both the textbox and the date picker being set before the call.
    ''' </summary>
    Private Sub NsLoad()

        '******************************* Public 값으로 선별된 값을 Nsrec 으로 다시 불러오기 ***************************
        If txt_chart.Text <> "" Then
            NursingRecordData.Chart = txt_chart.Text
        End If
        If dti입원일자.Value.ToString("yyyyMMdd") <> "" Then
            ' Formatting with yyyyMMdd gives eight digits with no separators, year then month then
            ' day. Ibymd therefore holds that compact string, and the Replace of "-" leaves it
            ' unchanged.
            NursingRecordData.Ibymd = Replace(dti입원일자.Value.ToString("yyyyMMdd"), "-", "")
        End If

        Dim Sql As String
        Sql = " SELECT * from ins "
        ' The chart value is embedded in the SQL text, so backslashes are doubled and then single
        ' quotes are doubled. For example, ab'c\d is sent as 'ab''c\\d'. The order of the two
        ' Replace calls does not change this result, because neither adds characters the other one
        ' looks for.
        Sql = Sql & " WHERE ins_chart = '" & Replace(Replace(NursingRecordData.Chart, "\", "\\"), "'", "''") & "'"
        ' The admission date is appended as the compact eight-digit string built above, so
        ' ins_ibymd is compared as text in that same format.
        Sql = Sql & " AND ins_ibymd = '" & NursingRecordData.Ibymd & "'"

        Dim dt As DataTable
        ' My_SELECT receives the shared connection, the query text and WSREC.DBDir, and returns a
        ' DataTable. The code reads Rows on the result straight away, so it relies on getting a
        ' table, possibly empty, rather than Nothing.
        dt = cspModCommon.modCommon.My_SELECT(modCommon.myCon, Sql, WSREC.DBDir)

        ' Only row 0 is used. If several rows share the same chart and admission date, the rest
        ' are ignored. With zero rows, every field below keeps its previous value rather than
        ' being cleared.
        If dt.Rows.Count() <> 0 Then

            ' Each column value goes through VB's Trim, which converts it to a string and removes
            ' leading and trailing spaces. Padding stored in the table therefore does not reach
            ' the record fields.
            NursingRecordData.Sex = Trim(dt.Rows(0).Item("ins_sex"))
            ' Several assignments share one line through the colon separator. They run left to
            ' right exactly as if each were on its own line.
            NursingRecordData.Nai = Trim(dt.Rows(0).Item("ins_nai"))      : NursingRecordData.Suname = Trim(dt.Rows(0).Item("ins_suname"))    : NursingRecordData.Marry = Trim(dt.Rows(0).Item("ins_marry"))
            NursingRecordData.Edu = Trim(dt.Rows(0).Item("ins_edu"))    : NursingRecordData.Ibkyung = Trim(dt.Rows(0).Item("ins_ibkyung"))      : NursingRecordData.Ibtahos = Trim(dt.Rows(0).Item("ins_ibtahos"))      : NursingRecordData.Webufilm = Trim(dt.Rows(0).Item("ins_webufilm"))
            NursingRecordData.Ibbang = Trim(dt.Rows(0).Item("ins_ibbang"))      : NursingRecordData.Balymd = Trim(dt.Rows(0).Item("ins_balymd"))      : NursingRecordData.Jujung = Trim(dt.Rows(0).Item("ins_jujung"))      : NursingRecordData.Tuyak = Trim(dt.Rows(0).Item("ins_tuyak"))
            NursingRecordData.Tuyakjong = Trim(dt.Rows(0).Item("ins_tuyakjong"))      : NursingRecordData.Kwa = Trim(dt.Rows(0).Item("ins_kwa"))       : NursingRecordData.Family = Trim(dt.Rows(0).Item("ins_family"))      : NursingRecordData.Familykwa = Trim(dt.Rows(0).Item("ins_familykwa"))
            NursingRecordData.Allergy = Trim(dt.Rows(0).Item("ins_allergy"))      : NursingRecordData.Besul = Trim(dt.Rows(0).Item("ins_besul"))    : NursingRecordData.Besulbojo = Trim(dt.Rows(0).Item("ins_besulbojo"))       : NursingRecordData.Lastbesul = Trim(dt.Rows(0).Item("ins_lastbesul"))     : NursingRecordData.Benyo = Trim(dt.Rows(0).Item("ins_benyo"))
            NursingRecordData.Benyofr = Trim(dt.Rows(0).Item("ins_benyofr"))      : NursingRecordData.Sleep = Trim(dt.Rows(0).Item("ins_sleep"))     : NursingRecordData.Sleepbojo = Trim(dt.Rows(0).Item("ins_sleepbojo"))      : NursingRecordData.Sikdan = Trim(dt.Rows(0).Item("ins_sikdan"))
            NursingRecordData.Sikdanymd = Trim(dt.Rows(0).Item("ins_sikdanymd"))      : NursingRecordData.Drink = Trim(dt.Rows(0).Item("ins_drink"))     : NursingRecordData.Drinksu = Trim(dt.Rows(0).Item("ins_drinksu"))      : NursingRecordData.Smoke = Trim(dt.Rows(0).Item("ins_smoke"))
            NursingRecordData.Smokesu = Trim(dt.Rows(0).Item("ins_smokesu"))      : NursingRecordData.Hyulab = Trim(dt.Rows(0).Item("ins_hyulab"))     : NursingRecordData.Mekbak = Trim(dt.Rows(0).Item("ins_mekbak"))      : NursingRecordData.Hohb = Trim(dt.Rows(0).Item("ins_hohb"))
            NursingRecordData.Cheon = Trim(dt.Rows(0).Item("ins_cheon"))      : NursingRecordData.Height = Trim(dt.Rows(0).Item("ins_height"))    : NursingRecordData.Weight = Trim(dt.Rows(0).Item("ins_weight"))       : NursingRecordData.Youngyang = Trim(dt.Rows(0).Item("ins_youngyang"))
            NursingRecordData.Usik = Trim(dt.Rows(0).Item("ins_usik"))      : NursingRecordData.Sojang = Trim(dt.Rows(0).Item("ins_sojang"))      : NursingRecordData.Sojangkita = Trim(dt.Rows(0).Item("ins_sojangkita"))       : NursingRecordData.Hojang = Trim(dt.Rows(0).Item("ins_hojang"))
            NursingRecordData.Hojangkita = Trim(dt.Rows(0).Item("ins_hojangkita"))      : NursingRecordData.Mabi = Trim(dt.Rows(0).Item("ins_mabi"))      : NursingRecordData.Hbumwi = Trim(dt.Rows(0).Item("ins_hbumwi"))      : NursingRecordData.Bogigu = Trim(dt.Rows(0).Item("ins_bogigu"))
            NursingRecordData.Bogigukita = Trim(dt.Rows(0).Item("ins_bogigukita"))      : NursingRecordData.Yokchang = Trim(dt.Rows(0).Item("ins_yokchang"))      : NursingRecordData.Yokchangbu = Trim(dt.Rows(0).Item("ins_yokchangbu"))      : NursingRecordData.Yokchangc = Trim(dt.Rows(0).Item("ins_yokchangc"))
            ' The last three assignments map the generic etc columns onto the history, allergy and
            ' paralysis detail texts. Swapping them here would show each text under the wrong
            ' item.
            NursingRecordData.Anjun = Trim(dt.Rows(0).Item("ins_anjun"))    : NursingRecordData.Anjunkita = Trim(dt.Rows(0).Item("ins_anjunkita"))     : NursingRecordData.Histext = Trim(dt.Rows(0).Item("ins_etc1"))     : NursingRecordData.Altext = Trim(dt.Rows(0).Item("ins_etc2"))      : NursingRecordData.Mabitext = Trim(dt.Rows(0).Item("ins_etc3"))

        End If


        ' Drops the local reference to the query result once all needed values have been copied
        ' into the record.
        dt = Nothing


    End Sub
#End Region

    ''' <summary>
    ''' One handler serves both medication forms. CheckedChanged fires for a button being cleared as
    ''' well as one being set, so switching between pill and powder still ends with focus in the
    ''' route-kind text box.
    ''' </summary>
    Private Sub opt투약경로_알약_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt투약경로_알약.CheckedChanged, opt투약경로_가루약.CheckedChanged

        txt투약경로_종류.Select()

    End Sub

    ''' <summary>
    ''' Focus moves to the free-text history box only when the "other" box becomes checked.
    ''' Unchecking it leaves focus where it is.
    ''' </summary>
    Private Sub chk과거력_기타_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk과거력_기타.CheckedChanged

        If chk과거력_기타.Checked = True Then

            txt과거력_기타.Select()

        End If


    End Sub


    ''' <summary>
    ''' Checking the indwelling catheter option sends focus to the Fr text box so its size can be
    ''' typed next. Unchecking does nothing.
    ''' </summary>
    Private Sub chk배뇨상태_유치도뇨_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk배뇨상태_유치도뇨.CheckedChanged

        If chk배뇨상태_유치도뇨.Checked = True Then

            txt배뇨상태_Fr.Select()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the other "other" check boxes: only a checked state moves focus into the
    ''' matching free-text box.
    ''' </summary>
    Private Sub chk소화기_기타_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk소화기_기타.CheckedChanged

        If chk소화기_기타.Checked = True Then

            txt소화기_기타.Select()

        End If



    End Sub

    ''' <summary>
    ''' Here the checked "other" option focuses txt호흡기, the respiratory text box that the Enter
    ''' handler below also covers.
    ''' </summary>
    Private Sub chk호흡기_기타_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk호흡기_기타.CheckedChanged

        If chk호흡기_기타.Checked = True Then

            txt호흡기.Select()

        End If

    End Sub

    ''' <summary>
    ''' Only checking the assistive-device "other" box moves focus into its text box.
    ''' </summary>
    Private Sub chk보조_기타_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk보조_기타.CheckedChanged

        If chk보조_기타.Checked = True Then

            txt보조_기타.Select()

        End If

    End Sub

    ''' <summary>
    ''' The Enter handlers form a keyboard chain through the form. Each one tests only for the Enter
    ''' key, so every other key is typed into the box as usual.
    ''' </summary>
    Private Sub txt입원경로_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt입원경로.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt외부필름_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' After the chief symptom is typed, Enter moves on to the medication route options, starting
    ''' at the pill choice.
    ''' </summary>
    Private Sub txt주증상_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt주증상.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt투약경로_알약.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter in the past-history text box skips to the family history "no" option, the same place
    ''' the past-history "no" choice leads.
    ''' </summary>
    Private Sub txt과거력_기타_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt과거력_기타.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt가족력_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the family relation moves to the allergy "no" option, joining the path taken
    ''' when family history is "no".
    ''' </summary>
    Private Sub txt가족력_관계_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt가족력_관계.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt알레르기_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the allergy text goes to the elimination "normal" check box, the same target as
    ''' the allergy "no" option.
    ''' </summary>
    Private Sub txt알레르기_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt알레르기.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            chk배설상태_정상.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the elimination aid method goes to the last-bowel-movement date control.
    ''' </summary>
    Private Sub txt배설상태_보조방법_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt배설상태_보조방법.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            dt배설상태_마지막배변일.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the catheter size goes to the sleep "normal" option.
    ''' </summary>
    Private Sub txt배뇨상태_Fr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt배뇨상태_Fr.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt수면상태_정상.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the sleep aid method reaches opt영양_일반식, the same control the sleep "normal"
    ''' option selects.
    ''' </summary>
    Private Sub txt수면상태_보조방법_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt수면상태_보조방법.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt영양_일반식.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the drinking amount goes to smoking, starting at its "no" option.
    ''' </summary>
    Private Sub txt음주_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt음주.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt흡연_무.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the smoking amount starts the vital-sign chain at blood pressure, the same
    ''' target as the smoking "no" option.
    ''' </summary>
    Private Sub txt흡연_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt흡연.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt혈압.Select()

        End If


    End Sub

    ''' <summary>
    ''' Vital signs run blood pressure, pulse, respiration, temperature, height, then weight, each
    ''' Enter moving exactly one box along.
    ''' </summary>
    Private Sub txt혈압_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt혈압.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt맥박.Select()

        End If


    End Sub

    Private Sub txt맥박_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt맥박.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt호흡.Select()

        End If


    End Sub

    Private Sub txt호흡_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt호흡.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt체온.Select()

        End If

    End Sub

    Private Sub txt체온_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt체온.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt키.Select()

        End If


    End Sub

    Private Sub txt키_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt키.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt체중.Select()

        End If


    End Sub

    ''' <summary>
    ''' Weight ends the vital-sign chain and moves to the nutrition options. The nutrition handler
    ''' then carries focus on to consciousness.
    ''' </summary>
    Private Sub txt체중_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt체중.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt영양_좋음.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the digestive "other" text moves to the respiratory "no" option, where the
    ''' digestive "no" path also arrives.
    ''' </summary>
    Private Sub txt소화기_기타_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt소화기_기타.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt호흡기_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the respiratory text goes to paralysis, starting at its "no" option.
    ''' </summary>
    Private Sub txt호흡기_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt호흡기.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt마비_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the paralysis "other" text goes to the activity range box, the same target as
    ''' the paralysis "no" option.
    ''' </summary>
    Private Sub txt마비_기타_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt마비_기타.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt활동범위.Select()

        End If


    End Sub

    Private Sub txt활동범위_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt활동범위.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt보조_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the assistive-device text goes to the pressure sore "no" option.
    ''' </summary>
    Private Sub txt보조_기타_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt보조_기타.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt욕창_무.Select()

        End If


    End Sub

    ''' <summary>
    ''' The pressure sore site and size are entered in that order before moving on to the safety
    ''' item.
    ''' </summary>
    Private Sub txt욕창_부위_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt욕창_부위.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            txt욕창_크기.Select()

        End If


    End Sub

    Private Sub txt욕창_크기_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt욕창_크기.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt안전_무.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter in the safety text box ends the chain on the save button, so one more Enter there
    ''' activates it.
    ''' </summary>
    Private Sub txt안전_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt안전.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            btn_mSave.Select()

        End If


    End Sub

    ''' <summary>
    ''' Enter after the ward goes to the admission route options, starting at outpatient.
    ''' </summary>
    Private Sub txt병동_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt병동.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt입원경로_외래.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter after the medication kind goes to the past-history "no" option.
    ''' </summary>
    Private Sub txt투약경로_종류_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt투약경로_종류.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            opt과거력_무.Select()

        End If

    End Sub

    ''' <summary>
    ''' The outpatient, emergency room and home routes need no detail, so any change among them
    ''' skips straight to the external film item.
    ''' </summary>
    Private Sub opt입원경로_외래_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt입원경로_외래.CheckedChanged, opt입원경로_응급실.CheckedChanged, opt입원경로_집.CheckedChanged

        opt외부필름_무.Select()

    End Sub

    ''' <summary>
    ''' The "other" and other-hospital routes need a name or description, so focus goes to the route
    ''' text box instead. Its Enter handler then rejoins the film item.
    ''' </summary>
    Private Sub opt입원경로_기타_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt입원경로_기타.CheckedChanged, opt입원경로_타병원.CheckedChanged

        txt입원경로.Select()

    End Sub

    '외부필름
    Private Sub opt외부필름_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt외부필름_무.CheckedChanged, opt외부필름_유.CheckedChanged

        ' Either film answer leads to the admission method, and any method then leads to the onset
        ' date picker.
        opt입원방법_휠체어.Select()

    End Sub


    '입원방법
    Private Sub opt입원방법_휠체어_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt입원방법_휠체어.CheckedChanged, opt입원방법_도보.CheckedChanged, opt입원방법_눕는차.CheckedChanged, opt입원방법_기타.CheckedChanged

        dti발병일.Select()

    End Sub

    '과거력
    Private Sub opt과거력_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt과거력_유.CheckedChanged

        ' A "yes" for past history goes to the first disease check box, while "no" skips to family
        ' history.
        chk과거력_고혈압.Select()

    End Sub

    Private Sub opt과거력_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt과거력_무.CheckedChanged

        opt가족력_무.Select()

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a button is set or cleared from code, so filling these
    ''' options programmatically can move focus the same way a click does.
    ''' </summary>
    Private Sub opt가족력_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt가족력_무.CheckedChanged

        opt알레르기_무.Select()

    End Sub

    Private Sub opt가족력_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt가족력_유.CheckedChanged

        txt가족력_관계.Select()

    End Sub

    '알레르기
    Private Sub opt알레르기_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt알레르기_무.CheckedChanged

        ' The allergy "no" option and the Enter key in the allergy text both end at the
        ' elimination "normal" check box.
        chk배설상태_정상.Select()

    End Sub

    Private Sub opt알레르기_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt알레르기_유.CheckedChanged

        txt알레르기.Select()

    End Sub


    '수면상태
    Private Sub opt수면상태_정상_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt수면상태_정상.CheckedChanged

        opt영양_일반식.Select()

    End Sub

    Private Sub opt수면상태_불면_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt수면상태_불면.CheckedChanged

        ' Insomnia needs an aid method, so focus goes to that text box instead of skipping to
        ' diet.
        txt수면상태_보조방법.Select()

    End Sub

    '음주 흡연
    Private Sub opt음주_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt음주_무.CheckedChanged

        ' The drinking and smoking "no" options chain forward: drinking "no" goes to smoking, and
        ' smoking "no" goes to blood pressure.
        opt흡연_무.Select()

    End Sub

    Private Sub opt흡연_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt흡연_무.CheckedChanged

        txt혈압.Select()

    End Sub

    Private Sub opt음주_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt음주_유.CheckedChanged

        txt음주.Select()

    End Sub

    Private Sub opt흡연_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt흡연_유.CheckedChanged

        txt흡연.Select()

    End Sub

    ''' <summary>
    ''' All three nutrition grades share one handler that moves on to the consciousness options. All
    ''' four consciousness levels then lead to the orientation check box.
    ''' </summary>
    Private Sub opt영양_좋음_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt영양_좋음.CheckedChanged, opt영양_보통.CheckedChanged, opt영양_나쁨.CheckedChanged

        opt의식_정상.Select()

    End Sub

    Private Sub opt의식_정상_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt의식_정상.CheckedChanged, opt의식_혼돈.CheckedChanged, opt의식_혼미.CheckedChanged, opt의식_무의식.CheckedChanged

        chk의식_사람.Select()

    End Sub

    '소화기
    Private Sub opt소화기_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt소화기_무.CheckedChanged

        ' In each yes/no pair below, "no" jumps to the next item's "no" option and "yes" goes to
        ' the first detail control of the same item.
        opt호흡기_무.Select()

    End Sub

    Private Sub opt소화기_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt소화기_유.CheckedChanged

        chk소화기_연하장애.Select()

    End Sub

    '호흡기
    Private Sub opt호흡기_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt호흡기_무.CheckedChanged

        opt마비_무.Select()

    End Sub

    Private Sub opt호흡기_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt호흡기_유.CheckedChanged

        chk호흡기_호흡장애.Select()

    End Sub

    '마비
    Private Sub opt마비_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt마비_무.CheckedChanged

        txt활동범위.Select()

    End Sub

    Private Sub opt마비_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt마비_유.CheckedChanged

        ' Paralysis "yes" goes to the upper-limb check box, while "no" skips to the activity range
        ' text box.
        chk마비_상지.Select()

    End Sub

    '보조
    Private Sub opt보조_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt보조_무.CheckedChanged

        opt욕창_무.Select()

    End Sub

    Private Sub opt보조_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt보조_유.CheckedChanged

        chk보조_보청기.Select()

    End Sub

    '욕창
    Private Sub opt욕창_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt욕창_무.CheckedChanged

        ' Pressure sore "no" goes on to the safety item, while "yes" first collects the sore's
        ' site and size.
        opt안전_무.Select()

    End Sub

    Private Sub opt욕창_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt욕창_유.CheckedChanged

        txt욕창_부위.Select()

    End Sub

    '안전
    Private Sub opt안전_유_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt안전_유.CheckedChanged

        txt안전.Select()

    End Sub

    Private Sub opt안전_무_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt안전_무.CheckedChanged

        ' Safety "no" is the last choice on the form, so focus lands on the save button, just as
        ' Enter in the safety text box does.
        btn_mSave.Select()

    End Sub


End Class
