' Saves the ward admission record shown on the form into the nsnh table, either updating a
' matching row or inserting a new one. mSave asks for confirmation, then looks up a row by
' business code, chart number, admission date and the row key kept in txt_chart.Tag, and branches
' on whether any row came back. Both branches build SQL text from the form's controls, passing
' each value through EscapeSqlValue either one at a time or in bulk through EscapeSqlValues. After
' an insert the new key is written back into txt_chart.Tag, which is the shared state that lets
' the next save of the same record take the update path.
Option Explicit On

Imports ComPublic.clsRtn
Imports ComPublic.clsFnc
Imports cspDrawPrint.clsDraw
Imports cspModels.CodeDtls
Imports cspModels.clsModel
Imports cspModels.Spd
Imports cspModels.ModelIcu
Imports cspModels.ModelWcr
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModCommon.modSpread
Imports MySql.Data.MySqlClient

Partial Public Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' There is no Try block, so an exception from My_SELECT or My_EXECUTE leaves mSave at that
    ''' point and the completion message and list refresh at the end never run.
    ''' </summary>
    Sub mSave()
        Dim SQL As String
        Dim dt As DataTable

        ' Only an explicit No answer aborts; the prompt shows the chart number and patient name so
        ' the user can see which record is about to be written.
        If (Msg(txt_chart.Text + " / " + txt_suName.Text + "님을  저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No) Then
            Exit Sub
        End If

        ' SQL is rebuilt from empty for each statement, and every fragment starts with vbLf so the
        ' pieces stay separated when concatenated.
        SQL = ""
        SQL += vbLf + "SELECT nnh_auto FROM nsnh "
        ' Mid(…, 1, 2) keeps the first two characters of the combo text, so an entry reading "01
        ' …" is stored as "01"; shorter text is kept whole. The same rule applies to every com_
        ' combo used below, including the insert's saup value, so lookup and insert compare the
        ' same code.
        SQL += vbLf + "WHERE nNH_saup = '" & EscapeSqlValue(Mid(com_saup.Text, 1, 2)) & "' "
        SQL += vbLf + "  AND nNH_chart = '" & EscapeSqlValue(txt_chart.Text) & "' "
        ' A row counts as existing only when business code, chart, admission date and the key held
        ' in txt_chart.Tag (set by the list's double-click or by the insert below) all match.
        SQL += vbLf + "  AND nNH_ibymd = '" & EscapeSqlValue(Mtrim(AdmissionDateInput.Text)) & "'"
        SQL += vbLf + "  AND nnh_auto = '" & EscapeSqlValue(txt_chart.Tag) & "'"
        ' If more than one row matches, the ORDER BY puts the one with the latest nNH_ymd first,
        ' and only Rows(0) is used by the update.
        SQL += vbLf + "ORDER BY nNH_ymd DESC"

        ' The decision below depends only on whether the returned DataTable has any rows.
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' Update path: only the assessment fields are rewritten; header columns that the insert
        ' sets, such as nnh_suname, nnh_nai, nnh_sex, nnh_ymd and nnh_ibymd, keep their stored
        ' values.
        If dt.Rows.Count > 0 Then
            SQL = ""
            SQL += vbLf + "UPDATE nsnh SET "
            ' The first assignment has no leading comma and every later one starts with one, so a
            ' column added ahead of this line must drop its comma and this line must gain one, or
            ' the statement is invalid SQL.
            SQL += vbLf + "       nnh_gyungro ='" & EscapeSqlValue(Mid(com_Gyungro.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_gyungrotext = '" & EscapeSqlValue(txt_Gyungro.Text) & "'"
            SQL += vbLf + "     , nnh_bohoja = '" & EscapeSqlValue(Mid(com_Bohoja.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_bohojatext = '" & EscapeSqlValue(txt_Bohoja.Text) & "'"
            SQL += vbLf + "     , nnh_occupation = '" & EscapeSqlValue(txt_Occupation.Text) & "'"
            SQL += vbLf + "     , nnh_background = '" & EscapeSqlValue(txt_Background.Text) & "'"
            SQL += vbLf + "     , nnh_religion = '" & EscapeSqlValue(txt_Religion.Text) & "'"
            SQL += vbLf + "     , nnh_hobby = '" & EscapeSqlValue(txt_Hobby.Text) & "'"
            SQL += vbLf + "     , nnh_married = '" & EscapeSqlValue(txt_Married.Text) & "'"
            SQL += vbLf + "     , nnh_riches = '" & EscapeSqlValue(txt_Riches.Text) & "'"
            SQL += vbLf + "     , nnh_sleep = '" & EscapeSqlValue(txt_Sleep.Text) & "'"
            SQL += vbLf + "     , nnh_intake = '" & EscapeSqlValue(txt_Intake.Text) & "'"
            SQL += vbLf + "     , nnh_outtake = '" & EscapeSqlValue(txt_Outtake.Text) & "'"
            SQL += vbLf + "     , nnh_likes = '" & EscapeSqlValue(txt_Likes.Text) & "'"
            SQL += vbLf + "     , nnh_kita = '" & EscapeSqlValue(txt_Kita.Text) & "'"
            SQL += vbLf + "     , nnh_bp = '" & EscapeSqlValue(txt_BP.Text) & "'"
            SQL += vbLf + "     , nnh_temperature = '" & EscapeSqlValue(txt_Temperature.Text) & "'"
            SQL += vbLf + "     , nnh_pulse = '" & EscapeSqlValue(txt_Pulse.Text) & "'"
            SQL += vbLf + "     , nnh_weight = '" & EscapeSqlValue(txt_Weight.Text) & "'"
            SQL += vbLf + "     , nnh_height = '" & EscapeSqlValue(txt_Height.Text) & "'"
            SQL += vbLf + "     , nnh_cause = '" & EscapeSqlValue(txt_Cause.Text) & "'"
            ' The two period fields go through Mtrim here just as in the insert, so both paths
            ' store them in the same form.
            SQL += vbLf + "     , nnh_sgigan = '" & EscapeSqlValue(Mtrim(txt_SGigan.Text)) & "'"
            SQL += vbLf + "     , nnh_egigan = '" & EscapeSqlValue(Mtrim(txt_EGigan.Text)) & "'"
            SQL += vbLf + "     , nnh_outtreat = '" & EscapeSqlValue(txt_OutTreat.Text) & "'"
            SQL += vbLf + "     , nnh_inhospital = '" & EscapeSqlValue(txt_InHospital.Text) & "'"
            SQL += vbLf + "     , nnh_incount = '" & EscapeSqlValue(txt_InCount.Text) & "'"
            SQL += vbLf + "     , nnh_yoyang = '" & EscapeSqlValue(txt_Yoyang.Text) & "'"
            SQL += vbLf + "     , nnh_yocount = '" & EscapeSqlValue(txt_YoCount.Text) & "'"
            ' The yes/no pair is written only when one of its buttons is checked: Yes stores '1'
            ' plus the description text, No stores '0' and leaves the stored nnh_skmyung as it
            ' was, and with neither checked both columns keep their old values. The insert instead
            ' treats anything but Yes as '0' with empty text.
            If HSkYesCheck.Checked = True Then
                SQL += vbLf + "     , nnh_hsk = '1'"
                SQL += vbLf + "     , nnh_skmyung = '" & EscapeSqlValue(txt_Skmyung.Text) & "'"
            ElseIf HSkNoCheck.Checked = True Then
                SQL += vbLf + "     , nnh_hsk = '0'"
            End If
            ' Same three-way rule as the pair above, applied to nnh_diathesis and its description
            ' text.
            If rb_DiathesisYU.Checked = True Then
                SQL += vbLf + "     , nnh_diathesis = '1'"
                SQL += vbLf + "     , nnh_diathesistext = '" & EscapeSqlValue(txt_Diathesis.Text) & "'"
            ElseIf rb_DiathesisMU.Checked = True Then
                SQL += vbLf + "     , nnh_diathesis = '0'"
            End If

            ' Each combo-plus-text pair stores the two-character combo code and the free text in
            ' separate columns, e.g. com_Posture fills nnh_posture and txt_Posture fills
            ' nnh_posturetext.
            SQL += vbLf + "     , nnh_familyhis = '" & EscapeSqlValue(Mid(com_FamilyHis.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_familyhistext = '" & EscapeSqlValue(txt_FamilyHis.Text) & "'"
            SQL += vbLf + "     , nnh_forecharacter = '" & EscapeSqlValue(txt_ForeCharacter.Text) & "'"
            SQL += vbLf + "     , nnh_familyrelation = '" & EscapeSqlValue(txt_FamilyRelation.Text) & "'"
            SQL += vbLf + "     , nnh_sanitation = '" & EscapeSqlValue(Mid(com_Sanitation.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_sanitationtext = '" & EscapeSqlValue(txt_Sanitation.Text) & "'"
            SQL += vbLf + "     , nnh_conduct = '" & EscapeSqlValue(Mid(com_Conduct.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_conducttext = '" & EscapeSqlValue(txt_Conduct.Text) & "'"
            SQL += vbLf + "     , nnh_posture = '" & EscapeSqlValue(Mid(com_Posture.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_posturetext = '" & EscapeSqlValue(txt_Posture.Text) & "'"
            SQL += vbLf + "     , nnh_emotion = '" & EscapeSqlValue(Mid(com_Emotion.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_emotiontext = '" & EscapeSqlValue(txt_Emotion.Text) & "'"
            SQL += vbLf + "     , nnh_friendship = '" & EscapeSqlValue(Mid(com_Friendship.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_friendshiptext = '" & EscapeSqlValue(txt_Friendship.Text) & "'"
            SQL += vbLf + "     , nnh_purpose = '" & EscapeSqlValue(Mid(com_Purpose.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_purposetext = '" & EscapeSqlValue(txt_Purpose.Text) & "'"
            SQL += vbLf + "     , nnh_delution = '" & EscapeSqlValue(Mid(com_Delusion.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_delutiontext = '" & EscapeSqlValue(txt_Delusion.Text) & "'"
            SQL += vbLf + "     , nnh_auditory = '" & EscapeSqlValue(Mid(com_Auditory.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_auditorytext = '" & EscapeSqlValue(txt_Auditory.Text) & "'"
            SQL += vbLf + "     , nnh_recognize = '" & EscapeSqlValue(Mid(com_Recognize.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_recognizetext = '" & EscapeSqlValue(txt_Recognize.Text) & "'"
            SQL += vbLf + "     , nnh_actuality = '" & EscapeSqlValue(Mid(com_Actuality.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_actualitytext = '" & EscapeSqlValue(txt_Actuality.Text) & "'"
            SQL += vbLf + "     , nnh_prognosis = '" & EscapeSqlValue(Mid(com_Prognosis.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_prognosistext = '" & EscapeSqlValue(txt_Prognosis.Text) & "'"
            SQL += vbLf + "     , nnh_protector = '" & EscapeSqlValue(Mid(com_Protector.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_protectortext = '" & EscapeSqlValue(txt_Protector.Text) & "'"
            SQL += vbLf + "     , nnh_skrecognize = '" & EscapeSqlValue(Mid(com_SkRecognize.Text, 1, 2)) & "'"
            SQL += vbLf + "     , nnh_skrecognizetext = '" & EscapeSqlValue(txt_SkRecognize.Text) & "'"
            SQL += vbLf + "     , nnh_future = '" & EscapeSqlValue(txt_Future.Text) & "'"

            '*************************
            '*    입원동기 체크
            '*************************
            If chk_InCheck0.Checked = True Then SQL += vbLf + "     , nnh_incheck0 = '1'" Else SQL += vbLf + "     , nnh_incheck0 = '0'"
            ' Unlike the radio pairs, each of the check boxes chk_InCheck0 to chk_InCheck9 is
            ' written on every save, '1' when checked and '0' otherwise, so clearing a box clears
            ' the stored flag.
            If chk_InCheck1.Checked = True Then SQL += vbLf + "     , nnh_incheck1 = '1'" Else SQL += vbLf + "     , nnh_incheck1 = '0'"
            If chk_InCheck2.Checked = True Then SQL += vbLf + "     , nnh_incheck2 = '1'" Else SQL += vbLf + "     , nnh_incheck2 = '0'"
            If chk_InCheck3.Checked = True Then SQL += vbLf + "     , nnh_incheck3 = '1'" Else SQL += vbLf + "     , nnh_incheck3 = '0'"
            If chk_InCheck4.Checked = True Then SQL += vbLf + "     , nnh_incheck4 = '1'" Else SQL += vbLf + "     , nnh_incheck4 = '0'"
            If chk_InCheck5.Checked = True Then SQL += vbLf + "     , nnh_incheck5 = '1'" Else SQL += vbLf + "     , nnh_incheck5 = '0'"
            If chk_InCheck6.Checked = True Then SQL += vbLf + "     , nnh_incheck6 = '1'" Else SQL += vbLf + "     , nnh_incheck6 = '0'"
            If chk_InCheck7.Checked = True Then SQL += vbLf + "     , nnh_incheck7 = '1'" Else SQL += vbLf + "     , nnh_incheck7 = '0'"
            If chk_InCheck8.Checked = True Then SQL += vbLf + "     , nnh_incheck8 = '1'" Else SQL += vbLf + "     , nnh_incheck8 = '0'"
            If chk_InCheck9.Checked = True Then SQL += vbLf + "     , nnh_incheck9 = '1'" Else SQL += vbLf + "     , nnh_incheck9 = '0'"

            ' The spr_Inthing sheet is read as a grid: zero-based rows 0 to 4 give the letters a
            ' to e and columns 1 to 4 give the digit, so Cells(2, 3) fills nnh_ccheck3. A cell
            ' whose Value is Nothing is written as an empty string by EscapeSqlValue.
            SQL += vbLf + "     , nnh_acheck1 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(0, 1).Value) & "'"
            SQL += vbLf + "     , nnh_acheck2 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(0, 2).Value) & "'"
            SQL += vbLf + "     , nnh_acheck3 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(0, 3).Value) & "'"
            SQL += vbLf + "     , nnh_acheck4 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(0, 4).Value) & "'"
            SQL += vbLf + "     , nnh_bcheck1 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(1, 1).Value) & "'"
            SQL += vbLf + "     , nnh_bcheck2 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(1, 2).Value) & "'"
            SQL += vbLf + "     , nnh_bcheck3 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(1, 3).Value) & "'"
            SQL += vbLf + "     , nnh_bcheck4 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(1, 4).Value) & "'"
            SQL += vbLf + "     , nnh_ccheck1 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(2, 1).Value) & "'"
            SQL += vbLf + "     , nnh_ccheck2 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(2, 2).Value) & "'"
            SQL += vbLf + "     , nnh_ccheck3 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(2, 3).Value) & "'"
            SQL += vbLf + "     , nnh_ccheck4 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(2, 4).Value) & "'"
            SQL += vbLf + "     , nnh_dcheck1 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(3, 1).Value) & "'"
            SQL += vbLf + "     , nnh_dcheck2 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(3, 2).Value) & "'"
            SQL += vbLf + "     , nnh_dcheck3 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(3, 3).Value) & "'"
            SQL += vbLf + "     , nnh_dcheck4 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(3, 4).Value) & "'"
            ' Row 4 is the only row whose column 0 is also stored, in nnh_echeck; the insert
            ' statement does not set nnh_echeck, so only this update path writes it.
            SQL += vbLf + "     , nnh_echeck =  '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(4, 0).Value) & "'"
            SQL += vbLf + "     , nnh_echeck1 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(4, 1).Value) & "'"
            SQL += vbLf + "     , nnh_echeck2 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(4, 2).Value) & "'"
            SQL += vbLf + "     , nnh_echeck3 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(4, 3).Value) & "'"
            SQL += vbLf + "     , nnh_echeck4 = '" & EscapeSqlValue(spr_Inthing.Sheets(0).Cells(4, 4).Value) & "'"
            SQL += vbLf + "     , nnh_bohojasign = '" & EscapeSqlValue(txt_BohojaSign.Text) & "'"
            SQL += vbLf + "     , nnh_nurse = '" & EscapeSqlValue(txt_Nurse.Text) & "'"

            ' nnh_username is overwritten with CurrentUser.ID on every update, as on insert. This
            ' is the last SET item, so the WHERE follows directly.
            SQL += vbLf + "     , nnh_username = '" & EscapeSqlValue(CurrentUser.ID) & "' "
            ' The key comes from the row the SELECT actually matched rather than straight from
            ' txt_chart.Tag, so the UPDATE targets exactly Rows(0).
            SQL += vbLf + " WHERE nnh_auto = '" & EscapeSqlValue(dt.Rows(0).Item("nnh_auto")) & "'"

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Else
            ' Insert path: String.Format fills {0} to {107} by position from the escaped array, so
            ' each argument must sit at the index its column uses; adding a column means adding
            ' its placeholder and its argument at matching positions, since an index beyond the
            ' argument count makes String.Format throw a FormatException. nnh_auto is given 0 and
            ' the new key is read back afterwards. The bscode value loses its slashes, so "12/34"
            ' is stored as "1234"; nnh_check, nnh_jumin, nnh_nursesign and the etc columns get
            ' fixed literals.
            SQL = String.Format("INSERT nsnh SET 
                      nnh_auto = 0
                     ,nnh_itauto = 0
                     ,nnh_ibymd = '{0}'
                     ,nnh_ymd = '{1}'
                     ,nnh_check = '1'
                     ,nnh_saup = '{2}'
                     ,nnh_chart = '{3}'
                     ,nnh_yuhyung = '{4}'
                     ,nnh_jinchal = '{5}'
                     ,nnh_bscode = '{6}'
                     ,nnh_suname = '{7}'
                     ,nnh_nai = '{8}'
                     ,nnh_sex = '{9}'
                     ,nnh_jumin = ''
                     ,nnh_tel = '{10}'
                     ,nnh_juso = '{11}'
                     ,nnh_gyungro = '{12}'
                     ,nnh_gyungrotext = '{13}'
                     ,nnh_bohoja = '{14}'
                     ,nnh_bohojatext = '{15}'
                     ,nnh_occupation = '{16}'
                     ,nnh_background = '{17}'
                     ,nnh_religion = '{18}'
                     ,nnh_hobby = '{19}'
                     ,nnh_married = '{20}'
                     ,nnh_riches = '{21}'
                     ,nnh_sleep = '{22}'
                     ,nnh_intake = '{23}'
                     ,nnh_outtake = '{24}'
                     ,nnh_likes = '{25}'
                     ,nnh_kita = '{26}'
                     ,nnh_bp = '{27}'
                     ,nnh_temperature = '{28}'
                     ,nnh_pulse = '{29}'
                     ,nnh_weight = '{30}'
                     ,nnh_height = '{31}'
                     ,nnh_cause = '{32}'
                     ,nnh_sgigan = '{33}'
                     ,nnh_egigan = '{34}'
                     ,nnh_outtreat = '{35}'
                     ,nnh_inhospital = '{36}'
                     ,nnh_incount = '{37}'
                     ,nnh_yoyang = '{38}'
                     ,nnh_yocount = '{39}'
                     ,nnh_hsk = '{40}'
                     ,nnh_skmyung = '{41}'
                     ,nnh_diathesis = '{42}'
                     ,nnh_diathesistext = '{43}'
                     ,nnh_familyhis = '{44}'
                     ,nnh_familyhistext = '{45}'
                     ,nnh_forecharacter = '{46}'
                     ,nnh_familyrelation = '{47}'
                     ,nnh_sanitation = '{48}'
                     ,nnh_sanitationtext = '{49}'
                     ,nnh_conduct = '{50}'
                     ,nnh_conducttext = '{51}'
                     ,nnh_posture = '{52}'
                     ,nnh_posturetext = '{53}'
                     ,nnh_emotion = '{54}'
                     ,nnh_emotiontext = '{55}'
                     ,nnh_friendship = '{56}'
                     ,nnh_friendshiptext = '{57}'
                     ,nnh_purpose = '{58}'
                     ,nnh_purposetext = '{59}'
                     ,nnh_delution = '{60}'
                     ,nnh_delutiontext = '{61}'
                     ,nnh_auditory = '{62}'
                     ,nnh_auditorytext = '{63}'
                     ,nnh_recognize = '{64}'
                     ,nnh_recognizetext = '{65}'
                     ,nnh_actuality = '{66}'
                     ,nnh_actualitytext = '{67}'
                     ,nnh_prognosis = '{68}'
                     ,nnh_prognosistext = '{69}'
                     ,nnh_protector = '{70}'
                     ,nnh_protectortext = '{71}'
                     ,nnh_skrecognize = '{72}'
                     ,nnh_skrecognizetext = '{73}'
                     ,nnh_future = '{74}'
                     ,nnh_incheck0 = '{75}'
                     ,nnh_incheck1 = '{76}'
                     ,nnh_incheck2 = '{77}'
                     ,nnh_incheck3 = '{78}'
                     ,nnh_incheck4 = '{79}'
                     ,nnh_incheck5 = '{80}'
                     ,nnh_incheck6 = '{81}'
                     ,nnh_incheck7 = '{82}'
                     ,nnh_incheck8 = '{83}'
                     ,nnh_incheck9 = '{84}'
                     ,nnh_acheck1 = '{85}'
                     ,nnh_acheck2 = '{86}'
                     ,nnh_acheck3 = '{87}'
                     ,nnh_acheck4 = '{88}'
                     ,nnh_bcheck1 = '{89}'
                     ,nnh_bcheck2 = '{90}'
                     ,nnh_bcheck3 = '{91}'
                     ,nnh_bcheck4 = '{92}'
                     ,nnh_ccheck1 = '{93}'
                     ,nnh_ccheck2 = '{94}'
                     ,nnh_ccheck3 = '{95}'
                     ,nnh_ccheck4 = '{96}'
                     ,nnh_dcheck1 = '{97}'
                     ,nnh_dcheck2 = '{98}'
                     ,nnh_dcheck3 = '{99}'
                     ,nnh_dcheck4 = '{100}'
                     ,nnh_echeck1 = '{101}'
                     ,nnh_echeck2 = '{102}'
                     ,nnh_echeck3 = '{103}'
                     ,nnh_echeck4 = '{104}'
                     ,nnh_bohojasign = '{105}'
                     ,nnh_nurse = '{106}'
                     ,nnh_nursesign = ''
                     ,nnh_username = '{107}'
                     ,nnh_etc1 = ''
                     ,nnh_etc2 = ''
                     ,nnh_etc3 = ''
                     ,nnh_etc4 = ''
                     ,nnh_etc5 = ''
                    ", EscapeSqlValues(Mtrim(AdmissionDateInput.Text), Mtrim(RecordDateInput.Text),
                        Mid(com_saup.Text, 1, 2),
                        txt_chart.Text,
                        txt_yuhyung.Tag,
                        com_jinchal.SelectedValue,
                        Replace(txt_bscode.Text, "/", ""),
                        txt_suName.Text,
                        txt_age.Text,
                        txt_Sex.Text,
                        txt_Tel.Text,
                        txt_Juso.Text,
                        Mid(com_Gyungro.Text, 1, 2),
                        txt_Gyungro.Text,
                        Mid(com_Bohoja.Text, 1, 2),
                        txt_Bohoja.Text,
                        txt_Occupation.Text,
                        txt_Background.Text,
                        txt_Religion.Text,
                        txt_Hobby.Text,
                        txt_Married.Text,
                        txt_Riches.Text,
                        txt_Sleep.Text,
                        txt_Intake.Text,
                        txt_Outtake.Text,
                        txt_Likes.Text,
                        txt_Kita.Text,
                        txt_BP.Text,
                        txt_Temperature.Text,
                        txt_Pulse.Text,
                        txt_Weight.Text,
                        txt_Height.Text,
                        txt_Cause.Text,
                        Mtrim(txt_SGigan.Text),
                        Mtrim(txt_EGigan.Text),
                        txt_OutTreat.Text,
                        txt_InHospital.Text,
                        txt_InCount.Text,
                        txt_Yoyang.Text,
                        txt_YoCount.Text,
                        If(HSkYesCheck.Checked = True, "1", "0"),
                        If(HSkYesCheck.Checked = True, txt_Skmyung.Text, ""),
                        If(rb_DiathesisYU.Checked = True, "1", "0"),
                        If(rb_DiathesisYU.Checked = True, txt_Diathesis.Text, ""),
                        Mid(com_FamilyHis.Text, 1, 2),
                        txt_FamilyHis.Text,
                        txt_ForeCharacter.Text,
                        txt_FamilyRelation.Text,
                        Mid(com_Sanitation.Text, 1, 2),
                        txt_Sanitation.Text,
                        Mid(com_Conduct.Text, 1, 2),
                        txt_Conduct.Text,
                        Mid(com_Posture.Text, 1, 2),
                        txt_Posture.Text,
                        Mid(com_Emotion.Text, 1, 2),
                        txt_Emotion.Text,
                        Mid(com_Friendship.Text, 1, 2),
                        txt_Friendship.Text,
                        Mid(com_Purpose.Text, 1, 2),
                        txt_Purpose.Text,
                        Mid(com_Delusion.Text, 1, 2),
                        txt_Delusion.Text,
                        Mid(com_Auditory.Text, 1, 2),
                        txt_Auditory.Text,
                        Mid(com_Recognize.Text, 1, 2),
                        txt_Recognize.Text,
                        Mid(com_Actuality.Text, 1, 2),
                        txt_Actuality.Text,
                        Mid(com_Prognosis.Text, 1, 2),
                        txt_Prognosis.Text,
                        Mid(com_Protector.Text, 1, 2),
                        txt_Protector.Text,
                        Mid(com_SkRecognize.Text, 1, 2),
                        txt_SkRecognize.Text,
                        txt_Future.Text,
                        If(chk_InCheck0.Checked = True, "1", "0"),
                        If(chk_InCheck1.Checked = True, "1", "0"),
                        If(chk_InCheck2.Checked = True, "1", "0"),
                        If(chk_InCheck3.Checked = True, "1", "0"),
                        If(chk_InCheck4.Checked = True, "1", "0"),
                        If(chk_InCheck5.Checked = True, "1", "0"),
                        If(chk_InCheck6.Checked = True, "1", "0"),
                        If(chk_InCheck7.Checked = True, "1", "0"),
                        If(chk_InCheck8.Checked = True, "1", "0"),
                        If(chk_InCheck9.Checked = True, "1", "0"),
                        spr_Inthing.Sheets(0).Cells(0, 1).Value,
                        spr_Inthing.Sheets(0).Cells(0, 2).Value,
                        spr_Inthing.Sheets(0).Cells(0, 3).Value,
                        spr_Inthing.Sheets(0).Cells(0, 4).Value,
                        spr_Inthing.Sheets(0).Cells(1, 1).Value,
                        spr_Inthing.Sheets(0).Cells(1, 2).Value,
                        spr_Inthing.Sheets(0).Cells(1, 3).Value,
                        spr_Inthing.Sheets(0).Cells(1, 4).Value,
                        spr_Inthing.Sheets(0).Cells(2, 1).Value,
                        spr_Inthing.Sheets(0).Cells(2, 2).Value,
                        spr_Inthing.Sheets(0).Cells(2, 3).Value,
                        spr_Inthing.Sheets(0).Cells(2, 4).Value,
                        spr_Inthing.Sheets(0).Cells(3, 1).Value,
                        spr_Inthing.Sheets(0).Cells(3, 2).Value,
                        spr_Inthing.Sheets(0).Cells(3, 3).Value,
                        spr_Inthing.Sheets(0).Cells(3, 4).Value,
                        spr_Inthing.Sheets(0).Cells(4, 1).Value,
                        spr_Inthing.Sheets(0).Cells(4, 2).Value,
                        spr_Inthing.Sheets(0).Cells(4, 3).Value,
                        spr_Inthing.Sheets(0).Cells(4, 4).Value,
                        txt_BohojaSign.Text,
                        txt_Nurse.Text, CurrentUser.ID))

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
            ' MySQL tracks LAST_INSERT_ID() per connection, so it is read through the same myCon
            ' straight after the insert. Storing the new key in txt_chart.Tag makes the lookup at
            ' the top match this row next time: a second save of the same chart and admission date
            ' then updates it instead of inserting another row. The & "" turns the returned value
            ' into a string.
            txt_chart.Tag = My_SELECT(myCon, "SELECT LAST_INSERT_ID()", WSREC.DBDir).Rows(0)(0) & ""
        End If

        dt = Nothing
        ' Reached only when the chosen statement ran without throwing, and shown once for either
        ' path.
        MsgBox("저장이 완료 되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "가 람 시 스 템 (주)")
        ' IbwonList is called after every save that completes, whether it updated or inserted.
        IbwonList()
    End Sub

    ''' <summary>
    ''' Converts any value to text before escaping: Convert.ToString turns Nothing and DBNull into
    ''' an empty string, then MySqlHelper.EscapeString backslash-escapes characters such as quotes
    ''' and backslashes so they stay part of the single-quoted literal they are placed in. Every
    ''' caller here wraps the result in single quotes.
    ''' </summary>
    Private Function EscapeSqlValue(value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Escapes a whole argument list for String.Format: the result keeps the input's order and
    ''' length, so element i is the escaped form of argument i and each {i} placeholder still lines
    ''' up. It returns Object() so it can be passed directly as String.Format's ParamArray.
    ''' </summary>
    Private Function EscapeSqlValues(ParamArray values As Object()) As Object()
        ' The upper bound is Length - 1, so an empty call gives Dim escaped(-1), a zero-length
        ' array, and the loop below does not run.
        Dim escaped(values.Length - 1) As Object
        For idx As Integer = 0 To values.Length - 1
            ' Each element becomes a String even though the array is typed Object, so
            ' String.Format inserts the escaped text as is.
            escaped(idx) = EscapeSqlValue(values(idx))
        Next
        Return escaped
    End Function

End Class
