' Fills the ward record form from the newest nsnh row that matches the patient row selected in
' spr_IbwonList. The key comes from three values: the first two characters of com_saup, column 1
' of the active list row, and column 8 of that row. When a row is found, its columns are copied
' into text boxes, combo boxes, check boxes, radio buttons and the spr_Inthing grid. When nothing
' matches, every control keeps whatever it already showed. Option Strict Off is required because
' the check boxes and the two radio-button tests rely on implicit string conversion.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports cspCalculateStructure.PatCalculateStructure
Imports cspModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient

Partial Public Class WardRecordForm
	Inherits DevComponents.DotNetBar.OfficeForm
    Public Sub nnhLoad()
        Dim rs As DataTable
        Dim strQuery As String
        Dim row As Integer

        ' Both key cells are read from the active row, so the caller must make the wanted patient
        ' active first.
        row = spr_IbwonList.Sheets(0).ActiveRowIndex
        strQuery = ""
        strQuery = strQuery & vbLf & "SELECT * FROM nsnh "
        ' Mid(…, 1, 2) keeps only the first two characters of the combo text, so "01 xyz" gives
        ' "01". Each value is passed through MySqlHelper.EscapeString before it goes between
        ' quotes.
        strQuery = strQuery & vbLf & "WHERE nNH_saup = '" & MySqlHelper.EscapeString(Mid(com_saup.Text, 1, 2)) & "' "
        strQuery = strQuery & vbLf & "  AND nNH_chart = '" & MySqlHelper.EscapeString(Convert.ToString(spr_IbwonList.Sheets(0).Cells(row, 1).Value)) & "' "

        ' The column 8 cell goes through Mtrim before escaping, while the column 1 cell is only
        ' converted to a string.
        strQuery = strQuery & vbLf & "  AND nNH_ibymd = '" & MySqlHelper.EscapeString(Mtrim(CStr(spr_IbwonList.Sheets(0).Cells(row, 8).Value))) & "' "
        ' Sorting descending on nNH_ymd makes Rows(0) below the newest matching record. Older
        ' records are fetched but never read.
        strQuery = strQuery & vbLf & "ORDER BY nNH_ymd DESC"
        rs = My_SELECT(modCommon.myCon, strQuery, WSREC.DBDir)

        ' Nothing is cleared when no row matches, so values from a previously selected patient
        ' stay on screen.
        If rs.Rows.Count > 0 Then
            ' These combos get the raw column object, not a trimmed string. SelectedValue then has
            ' to match a value in the combo's bound list exactly.
            com_Gyungro.SelectedValue = rs.Rows(0)("nnh_gyungro")
            txt_Gyungro.Text = Trim(rs.Rows(0)("nnh_gyungrotext") & "")
            com_Bohoja.SelectedValue = rs.Rows(0)("nnh_bohoja")
            txt_Bohoja.Text = Trim(rs.Rows(0)("nnh_bohojatext") & "")
            txt_Occupation.Text = Trim(rs.Rows(0)("nnh_occupation") & "")
            txt_Background.Text = Trim(rs.Rows(0)("nnh_background") & "")
            txt_Religion.Text = Trim(rs.Rows(0)("nnh_religion") & "")
            txt_Hobby.Text = Trim(rs.Rows(0)("nnh_hobby") & "")
            txt_Married.Text = Trim(rs.Rows(0)("nnh_married") & "")
            txt_Riches.Text = Trim(rs.Rows(0)("nnh_riches") & "")
            txt_Sleep.Text = Trim(rs.Rows(0)("nnh_sleep") & "")
            txt_Intake.Text = Trim(rs.Rows(0)("nnh_intake") & "")
            txt_Outtake.Text = Trim(rs.Rows(0)("nnh_outtake") & "")
            txt_Likes.Text = Trim(rs.Rows(0)("nnh_likes") & "")
            txt_Kita.Text = Trim(rs.Rows(0)("nnh_kita") & "")
            txt_BP.Text = Trim(rs.Rows(0)("nnh_bp") & "")
            txt_Temperature.Text = Trim(rs.Rows(0)("nnh_temperature") & "")
            txt_Pulse.Text = Trim(rs.Rows(0)("nnh_pulse") & "")
            txt_Weight.Text = Trim(rs.Rows(0)("nnh_weight") & "")
            txt_Height.Text = Trim(rs.Rows(0)("nnh_height") & "")

            ' Under Option Strict Off, the trimmed text is converted to Boolean at run time. "1"
            ' or "True" gives checked, and "0" or "False" gives unchecked. Text that is neither a
            ' number nor a Boolean word throws.
            chk_InCheck0.Checked = Trim(rs.Rows(0)("nnh_incheck0") & "")
            chk_InCheck1.Checked = Trim(rs.Rows(0)("nnh_incheck1") & "")
            chk_InCheck2.Checked = Trim(rs.Rows(0)("nnh_incheck2") & "")
            chk_InCheck3.Checked = Trim(rs.Rows(0)("nnh_incheck3") & "")
            chk_InCheck4.Checked = Trim(rs.Rows(0)("nnh_incheck4") & "")
            chk_InCheck5.Checked = Trim(rs.Rows(0)("nnh_incheck5") & "")
            chk_InCheck6.Checked = Trim(rs.Rows(0)("nnh_incheck6") & "")
            chk_InCheck7.Checked = Trim(rs.Rows(0)("nnh_incheck7") & "")
            chk_InCheck8.Checked = Trim(rs.Rows(0)("nnh_incheck8") & "")
            chk_InCheck9.Checked = Trim(rs.Rows(0)("nnh_incheck9") & "")

            ' Grid rows 0 to 3 take the a, b, c and d check columns in cells 1 to 4 of their row.
            ' Cell 0 of these rows is left untouched.
            spr_Inthing.Sheets(0).Cells(0, 1).Value = Trim(rs.Rows(0)("nnh_acheck1") & "")
            spr_Inthing.Sheets(0).Cells(0, 2).Value = Trim(rs.Rows(0)("nnh_acheck2") & "")
            spr_Inthing.Sheets(0).Cells(0, 3).Value = Trim(rs.Rows(0)("nnh_acheck3") & "")
            spr_Inthing.Sheets(0).Cells(0, 4).Value = Trim(rs.Rows(0)("nnh_acheck4") & "")

            spr_Inthing.Sheets(0).Cells(1, 1).Value = Trim(rs.Rows(0)("nnh_bcheck1") & "")
            spr_Inthing.Sheets(0).Cells(1, 2).Value = Trim(rs.Rows(0)("nnh_bcheck2") & "")
            spr_Inthing.Sheets(0).Cells(1, 3).Value = Trim(rs.Rows(0)("nnh_bcheck3") & "")
            spr_Inthing.Sheets(0).Cells(1, 4).Value = Trim(rs.Rows(0)("nnh_bcheck4") & "")

            spr_Inthing.Sheets(0).Cells(2, 1).Value = Trim(rs.Rows(0)("nnh_ccheck1") & "")
            spr_Inthing.Sheets(0).Cells(2, 2).Value = Trim(rs.Rows(0)("nnh_ccheck2") & "")
            spr_Inthing.Sheets(0).Cells(2, 3).Value = Trim(rs.Rows(0)("nnh_ccheck3") & "")
            spr_Inthing.Sheets(0).Cells(2, 4).Value = Trim(rs.Rows(0)("nnh_ccheck4") & "")

            spr_Inthing.Sheets(0).Cells(3, 1).Value = Trim(rs.Rows(0)("nnh_dcheck1") & "")
            spr_Inthing.Sheets(0).Cells(3, 2).Value = Trim(rs.Rows(0)("nnh_dcheck2") & "")
            spr_Inthing.Sheets(0).Cells(3, 3).Value = Trim(rs.Rows(0)("nnh_dcheck3") & "")
            spr_Inthing.Sheets(0).Cells(3, 4).Value = Trim(rs.Rows(0)("nnh_dcheck4") & "")

            ' Row 4 is the only grid row whose cell 0 is filled, from nnh_echeck, in addition to
            ' cells 1 to 4.
            spr_Inthing.Sheets(0).Cells(4, 0).Value = Trim(rs.Rows(0)("nnh_echeck") & "")
            spr_Inthing.Sheets(0).Cells(4, 1).Value = Trim(rs.Rows(0)("nnh_echeck1") & "")
            spr_Inthing.Sheets(0).Cells(4, 2).Value = Trim(rs.Rows(0)("nnh_echeck2") & "")
            spr_Inthing.Sheets(0).Cells(4, 3).Value = Trim(rs.Rows(0)("nnh_echeck3") & "")
            spr_Inthing.Sheets(0).Cells(4, 4).Value = Trim(rs.Rows(0)("nnh_echeck4") & "")

            txt_BohojaSign.Text = Trim(rs.Rows(0)("nnh_bohojasign") & "")
            txt_Nurse.Text = Trim(rs.Rows(0)("nnh_nurse") & "")


            txt_Cause.Text = Trim(rs.Rows(0)("nnh_cause") & "")
            ' Both period dates pass through Dtrim before the usual trim and empty-string append.
            txt_SGigan.Text = Trim(Dtrim(rs.Rows(0)("nnh_sgigan")) & "")
            txt_EGigan.Text = Trim(Dtrim(rs.Rows(0)("nnh_egigan")) & "")

            txt_OutTreat.Text = Trim(rs.Rows(0)("nnh_outtreat") & "")
            txt_InHospital.Text = Trim(rs.Rows(0)("nnh_inhospital") & "")
            txt_InCount.Text = Trim(rs.Rows(0)("nnh_incount") & "")
            txt_Yoyang.Text = Trim(rs.Rows(0)("nnh_yoyang") & "")
            txt_YoCount.Text = Trim(rs.Rows(0)("nnh_yocount") & "")

            ' The trimmed text is compared with the number 1 through implicit numeric conversion.
            ' "1" selects HSkYesCheck and loads the name field, while "0" selects HSkNoCheck. In
            ' the No case, txt_Skmyung is not cleared and keeps any earlier text.
            If Trim(rs.Rows(0)("nnh_hsk") & "") = 1 Then
                HSkYesCheck.Checked = True
                txt_Skmyung.Text = Trim(rs.Rows(0)("nnh_skmyung") & "")
            Else
                HSkNoCheck.Checked = True
            End If

            ' The same numeric test drives the diathesis radio pair. The detail text is filled
            ' only on the Yes branch.
            If Trim(rs.Rows(0)("nnh_diathesis") & "") = 1 Then
                rb_DiathesisYU.Checked = True
                txt_Diathesis.Text = Trim(rs.Rows(0)("nnh_diathesistext") & "")

            Else
                rb_DiathesisMU.Checked = True
            End If

            ' Like the earlier combos, com_FamilyHis receives the untrimmed column object, unlike
            ' the combos that follow.
            com_FamilyHis.SelectedValue = rs.Rows(0)("nnh_familyhis")
            txt_FamilyHis.Text = Trim(rs.Rows(0)("nnh_familyhistext") & "")

            txt_ForeCharacter.Text = Trim(rs.Rows(0)("nnh_forecharacter") & "")
            txt_FamilyRelation.Text = Trim(rs.Rows(0)("nnh_familyrelation") & "")
            ' From here on, each combo receives a trimmed string, so the combo's values must match
            ' that text form.
            com_Sanitation.SelectedValue = Trim(rs.Rows(0)("nnh_sanitation") & "")
            txt_Sanitation.Text = Trim(rs.Rows(0)("nnh_sanitationtext") & "")

            com_Conduct.SelectedValue = Trim(rs.Rows(0)("nnh_conduct") & "")
            txt_Conduct.Text = Trim(rs.Rows(0)("nnh_conducttext") & "")
            com_Posture.SelectedValue = Trim(rs.Rows(0)("nnh_posture") & "")
            txt_Posture.Text = Trim(rs.Rows(0)("nnh_posturetext") & "")
            com_Emotion.SelectedValue = Trim(rs.Rows(0)("nnh_emotion") & "")
            txt_Emotion.Text = Trim(rs.Rows(0)("nnh_emotiontext") & "")
            com_Friendship.SelectedValue = Trim(rs.Rows(0)("nnh_friendship") & "")
            txt_Friendship.Text = Trim(rs.Rows(0)("nnh_friendshiptext") & "")
            com_Purpose.SelectedValue = Trim(rs.Rows(0)("nnh_purpose") & "")
            txt_Purpose.Text = Trim(rs.Rows(0)("nnh_purposetext") & "")
            ' The column names nnh_delution and nnh_delutiontext are used as they stand. Any
            ' rename must match the table's columns exactly.
            com_Delusion.SelectedValue = Trim(rs.Rows(0)("nnh_delution") & "")
            txt_Delusion.Text = Trim(rs.Rows(0)("nnh_delutiontext") & "")
            com_Auditory.SelectedValue = Trim(rs.Rows(0)("nnh_auditory") & "")
            txt_Auditory.Text = Trim(rs.Rows(0)("nnh_auditorytext") & "")
            com_Recognize.SelectedValue = Trim(rs.Rows(0)("nnh_recognize") & "")
            txt_Recognize.Text = Trim(rs.Rows(0)("nnh_recognizetext") & "")
            com_Actuality.SelectedValue = Trim(rs.Rows(0)("nnh_actuality") & "")
            txt_Actuality.Text = Trim(rs.Rows(0)("nnh_actualitytext") & "")
            com_Prognosis.SelectedValue = Trim(rs.Rows(0)("nnh_prognosis") & "")
            txt_Prognosis.Text = Trim(rs.Rows(0)("nnh_prognosistext") & "")
            com_Protector.SelectedValue = Trim(rs.Rows(0)("nnh_protector") & "")
            txt_Protector.Text = Trim(rs.Rows(0)("nnh_protectortext") & "")
            com_SkRecognize.SelectedValue = Trim(rs.Rows(0)("nnh_skrecognize") & "")
            txt_SkRecognize.Text = Trim(rs.Rows(0)("nnh_skrecognizetext") & "")

            ' This is the last field copied. Every assignment above reads only from Rows(0).
            txt_Future.Text = Trim(rs.Rows(0)("nnh_future") & "")

        End If

    End Sub
End Class
