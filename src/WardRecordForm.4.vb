' Resets the ward record form's entry controls to a blank state through one public method,
' mCancel. It works on combo boxes, text boxes, check boxes, radio buttons and the first sheet of
' the spr_Inthing grid. It reads nothing and stores nothing itself; it only assigns empty or
' unselected values, so anything typed but not saved elsewhere is gone after it runs.
Partial Public Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Public, so other code can call it to reset the form. The steps are independent assignments
    ''' and their order does not affect the result.
    ''' </summary>
    Public Sub mCancel()
        ' An index of -1 leaves each combo box with no item selected, rather than falling back to
        ' its first item.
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

        ' Empty strings blank the free-text fields, including the numeric-looking ones such as
        ' txt_BP and txt_Weight.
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


        ' All ten chk_InCheck boxes, numbered 0 to 9, are cleared.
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

        ' Rows 0 to 3 are cleared only in columns 1 to 4, so column 0 of those rows keeps its
        ' value. Row 4 below is the only row whose column 0 is also cleared.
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
        ' Both boxes of this yes/no pair are cleared, so neither answer remains chosen.
        HSkYesCheck.Checked = False
        HSkNoCheck.Checked = False
        txt_Skmyung.Text = ""
        ' Setting both radio buttons to False leaves the pair with no option selected.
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
End Class
