Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Imports cspVarSetup.clsVarSetup

Partial Public Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs on form load: picks the ward in com_bydong first, then clears the entry fields with
    ''' mNew, then fills the patient list with IbwonList. IbwonList reads com_bydong to build its
    ''' ward filter, so the ward has to be chosen before that call.
    ''' </summary>
    Private Sub frmNsNH_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' When the user's Bu is "11", the ward combo is set to the user's Jinchal code and locked.
        ' A Jinchal of "00" leaves the combo enabled so another ward can be picked.
        If Trim(CurrentUser.Bu) = "11" Then
            com_bydong.SelectedValue = CurrentUser.Jinchal
            If Trim(CurrentUser.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If
        Else
            ' Setting index 0 on an empty list is out of range, so the first ward is only chosen
            ' when at least one item exists.
            If com_bydong.Items.Count > 0 Then
                com_bydong.SelectedIndex = 0
            End If
        End If

        ' Puts the form in the top-left corner of the desktop at a fixed 1280 by 930 size.
        Me.DesktopLocation() = New Point(0, 0)
        Me.Size() = New Size(1280, 930)

        mNew()

        IbwonList()
    End Sub
    ''' <summary>
    ''' Returns every entry control to a blank state: combos to no selection (-1), text boxes to
    ''' empty strings, check boxes and radio buttons off, and the spr_Inthing cells emptied. Load
    ''' calls it before the patient list is filled.
    ''' </summary>
    Public Sub mNew()

        com_jinchal.SelectedIndex = -1
        com_Gyungro.SelectedIndex = -1
        com_FamilyHis.SelectedIndex = -1
        com_Sanitation.SelectedIndex = -1
        com_Conduct.SelectedIndex = -1
        com_Posture.SelectedIndex = -1
        com_Emotion.SelectedIndex = -1
        com_Friendship.SelectedIndex = -1
        com_Purpose.SelectedIndex = -1
        com_Delusion.SelectedIndex = -1
        com_Auditory.SelectedIndex = -1
        com_Recognize.SelectedIndex = -1
        com_Actuality.SelectedIndex = -1
        com_Prognosis.SelectedIndex = -1
        com_Protector.SelectedIndex = -1
        com_SkRecognize.SelectedIndex = -1

        txt_Gyungro.Text = ""
        txt_Bohoja.Text = ""
        txt_Occupation.Text = ""
        txt_Background.Text = ""
        txt_Religion.Text = ""
        txt_Hobby.Text = ""
        txt_Married.Text = ""
        txt_Riches.Text = ""
        txt_Sleep.Text = ""
        txt_Intake.Text = ""
        txt_Outtake.Text = ""
        txt_Likes.Text = ""
        txt_Kita.Text = ""
        txt_BP.Text = ""
        txt_Temperature.Text = ""
        txt_Pulse.Text = ""
        txt_Weight.Text = ""
        txt_Height.Text = ""

        chk_InCheck0.Checked = False
        chk_InCheck1.Checked = False
        chk_InCheck2.Checked = False
        chk_InCheck3.Checked = False
        chk_InCheck4.Checked = False
        chk_InCheck5.Checked = False
        chk_InCheck6.Checked = False
        chk_InCheck7.Checked = False
        chk_InCheck8.Checked = False
        chk_InCheck9.Checked = False

        ' For rows 0 to 3 only columns 1 to 4 are cleared and column 0 keeps its value. Row 4 is
        ' also cleared in column 0.
        spr_Inthing.Sheets(0).Cells(0, 1).Value = ""
        spr_Inthing.Sheets(0).Cells(0, 2).Value = ""
        spr_Inthing.Sheets(0).Cells(0, 3).Value = ""
        spr_Inthing.Sheets(0).Cells(0, 4).Value = ""

        spr_Inthing.Sheets(0).Cells(1, 1).Value = ""
        spr_Inthing.Sheets(0).Cells(1, 2).Value = ""
        spr_Inthing.Sheets(0).Cells(1, 3).Value = ""
        spr_Inthing.Sheets(0).Cells(1, 4).Value = ""

        spr_Inthing.Sheets(0).Cells(2, 1).Value = ""
        spr_Inthing.Sheets(0).Cells(2, 2).Value = ""
        spr_Inthing.Sheets(0).Cells(2, 3).Value = ""
        spr_Inthing.Sheets(0).Cells(2, 4).Value = ""

        spr_Inthing.Sheets(0).Cells(3, 1).Value = ""
        spr_Inthing.Sheets(0).Cells(3, 2).Value = ""
        spr_Inthing.Sheets(0).Cells(3, 3).Value = ""
        spr_Inthing.Sheets(0).Cells(3, 4).Value = ""

        spr_Inthing.Sheets(0).Cells(4, 0).Value = ""
        spr_Inthing.Sheets(0).Cells(4, 1).Value = ""
        spr_Inthing.Sheets(0).Cells(4, 2).Value = ""
        spr_Inthing.Sheets(0).Cells(4, 3).Value = ""
        spr_Inthing.Sheets(0).Cells(4, 4).Value = ""

        txt_BohojaSign.Text = ""
        txt_Nurse.Text = ""

        txt_Cause.Text = ""
        txt_SGigan.Text = ""
        txt_EGigan.Text = ""
        txt_OutTreat.Text = ""
        txt_InHospital.Text = ""
        txt_InCount.Text = ""
        txt_Yoyang.Text = ""
        txt_YoCount.Text = ""

        ' Both the Yes and No boxes are cleared, so neither answer is marked.
        HSkYesCheck.Checked = False
        HSkNoCheck.Checked = False
        txt_Skmyung.Text = ""

        ' Both radio buttons are unchecked, so no choice is selected after a reset.
        rb_DiathesisYU.Checked = False
        rb_DiathesisMU.Checked = False
        txt_Diathesis.Text = ""

        txt_FamilyHis.Text = ""
        txt_ForeCharacter.Text = ""
        txt_FamilyRelation.Text = ""
        txt_Sanitation.Text = ""
        txt_Conduct.Text = ""
        txt_Posture.Text = ""
        txt_Emotion.Text = ""
        txt_Friendship.Text = ""
        txt_Purpose.Text = ""
        txt_Delusion.Text = ""
        txt_Auditory.Text = ""
        txt_Recognize.Text = ""
        txt_Actuality.Text = ""
        txt_Prognosis.Text = ""
        txt_Protector.Text = ""
        txt_SkRecognize.Text = ""
        txt_Future.Text = ""

    End Sub

    Public Sub mSearch()

    End Sub

    ''' <summary>
    ''' Builds one SQL query for the admissions that are current on the date in RecordDateInput,
    ''' narrowed to the selected ward when one is chosen. It then rewrites spr_IbwonList with one
    ''' row per result row.
    ''' </summary>
    Public Sub IbwonList()
        Dim nRow As Integer = 0
        Dim tSql As String
        Dim Read_Rs As DataTable
        Dim strJinchal As String = ""

        ' stationSeek turns the selected ward value into text that is pasted inside IN ( ). It
        ' must therefore already be a comma-separated list of SQL values. An empty combo leaves
        ' strJinchal empty, and no ward filter is added.
        If com_bydong.Text <> "" Then
            strJinchal = stationSeek(com_bydong.SelectedValue)
        End If
        tSql = ""
        ' it_jumin is read through Decryptsql, and the loop below reads the column under the name
        ' it_jumin.
        tSql = tSql & vbLf & "SELECT DISTINCT it_chart, ch_yuhyung, it_ibymd, it_suname, it_bscode, it_jinchal, doctor_myung, it_sex, " & Decryptsql("it_jumin", "it_jumin")
        tSql = tSql & vbLf & "     , ch_saup, it_username, it_teymd, wj_tel, wj_juso"
        ' Maps the ch_yuhyung codes 04 to 09 to display labels for column 2. Any other code has no
        ' branch, so yuhyung comes back NULL.
        tSql = tSql & vbLf & "     , (case when ch_yuhyung = 04 then '보험'"
        tSql = tSql & vbLf & "             when ch_yuhyung = 05 then '의급'"
        tSql = tSql & vbLf & "             when ch_yuhyung = 06 then '일반'"
        tSql = tSql & vbLf & "             when ch_yuhyung = 07 then '자보'"
        tSql = tSql & vbLf & "             when ch_yuhyung = 08 then '산재'"
        tSql = tSql & vbLf & "             when ch_yuhyung = 09 then '100%'end) as yuhyung, nnh_auto, cast(nnh_check as Integer) as nnh_check"
        tSql = tSql & vbLf & " FROM wj, ich, doctor, it"
        ' The outer join keeps admissions that have no nsnh row; for those, nnh_auto and nnh_check
        ' are NULL.
        tSql = tSql & vbLf & "      LEFT OUTER JOIN nsnh on it_chart = nnh_chart and it_ibymd = nnh_ibymd"
        tSql = tSql & vbLf & "WHERE it_chart = ch_chart "
        tSql = tSql & vbLf & "  AND it_ibymd = ch_ibymd "
        tSql = tSql & vbLf & "  AND it_chart = wj_chart"
        tSql = tSql & vbLf & "  AND it_jinchal = doctor_code"
        tSql = tSql & vbLf & "  AND ch_saup = doctor_saup"
        ' Only doctors whose doctor_jungji is an empty string are joined.
        tSql = tSql & vbLf & "  AND doctor_jungji = ''"
        ' Admissions with it_gubun other than '2' only need an admission date on or before the
        ' record date. Those with '2' must also have it_teymd on or after it. The dates are
        ' compared as strings, so the entered text must sort the same way as the stored values.
        tSql = tSql & vbLf & "  AND (( it_gubun <> '2' AND it_ibymd <= '" & Mtrim(RecordDateInput.Text) & "' )  "
        tSql = tSql & vbLf & "    OR ( it_gubun = '2' AND it_ibymd <= '" & Mtrim(RecordDateInput.Text) & "' AND it_teymd >= '" & Mtrim(RecordDateInput.Text) & "' )) "
        tSql = tSql & vbLf & "  AND ch_jabo < '1' "
        If strJinchal <> "" Then
            ' This fragment has no vbLf and is appended to the previous line, which ends in a
            ' space. The ward filter matches on the first three characters of it_bscode.
            tSql = tSql & "  AND LEFT(it_bscode, 3) IN ( " & strJinchal & " ) "
        End If
        tSql = tSql & vbLf & "ORDER BY it_bscode ASC, it_chart ASC "

        Read_Rs = My_SELECT(myCon, tSql, WSREC.DBDir)
        ' The row count is reset to 0 first, so the previous list disappears even when the query
        ' returns nothing.
        spr_IbwonList.Sheets(0).RowCount = 0
        If Read_Rs.Rows.Count > 0 Then
            spr_IbwonList.Sheets(0).RowCount = Read_Rs.Rows.Count
            With spr_IbwonList.Sheets(0)

                For p As Integer = 0 To Read_Rs.Rows.Count - 1
                    ' Columns 0 to 9 hold the displayed values. Columns 10 to 16 carry the
                    ' business code, user name, nsnh key, doctor code, type code, phone and
                    ' address for the selected row.
                    .Cells(p, 0).Value = Read_Rs.Rows(p)("nnh_check")
                    .Cells(p, 1).Value = Read_Rs.Rows(p)("it_chart")
                    .Cells(p, 2).Value = Read_Rs.Rows(p)("yuhyung")
                    .Cells(p, 3).Value = Read_Rs.Rows(p)("it_suname")
                    .Cells(p, 4).Value = Read_Rs.Rows(p)("it_sex")
                    If IsDBNull(Read_Rs.Rows(p)("it_jumin")) = False Then
                        ' Age comes from NaiGaesan with today's date as yyyyMMdd and the decrypted
                        ' id. Val then turns the first three characters of its result into a
                        ' number.
                        .Cells(p, 5).Value = Val(Mid(NaiGaesan(Format(Date.Now(), "yyyyMMdd"), Read_Rs.Rows(p)("it_jumin")), 1, 3))
                    End If
                    If Read_Rs.Rows(p)("it_bscode") <> "" Then
                        ' The code is converted to an integer and shown in three groups. For
                        ' example, 101020301 becomes 101/0203/01, and 1020301 is zero-padded to
                        ' 001/0203/01.
                        .Cells(p, 6).Value = Format(CInt(Read_Rs.Rows(p)("it_bscode")), "000/0000/00")
                    End If
                    .Cells(p, 7).Value = Read_Rs.Rows(p)("doctor_myung")
                    .Cells(p, 8).Value = Dtrim(Read_Rs.Rows(p)("it_ibymd"))
                    .Cells(p, 9).Value = Dtrim(Read_Rs.Rows(p)("it_teymd"))
                    .Cells(p, 10).Value = Read_Rs.Rows(p)("ch_saup")
                    .Cells(p, 11).Value = Read_Rs.Rows(p)("it_username")
                    .Cells(p, 12).Value = Read_Rs.Rows(p)("nnh_auto")
                    .Cells(p, 13).Value = Read_Rs.Rows(p)("it_jinchal")
                    .Cells(p, 14).Value = Read_Rs.Rows(p)("ch_yuhyung")
                    .Cells(p, 15).Value = Read_Rs.Rows(p)("wj_tel")
                    .Cells(p, 16).Value = Read_Rs.Rows(p)("wj_juso")
                Next
            End With
        End If
        ' Drops the reference to the result table once the sheet has been filled.
        Read_Rs = Nothing

    End Sub

End Class
