' Populates and resets the admission nursing record form for the controller interface it
' implements. ViewData takes six model objects and copies their values onto the form's text boxes,
' date inputs and check boxes. Many fields arrive as strings of "0"/"1" characters, where each
' position drives one control. Clear empties the same controls and sets CurrentRecord to Nothing.
' ViewData sets option boxes only to True, so any answer that is not recorded shows as blank only
' if Clear has already unchecked both boxes of the pair.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports cspCalculateStructure
Imports cspDrawPrint
Imports cspModCommon
Imports lannoLia.Model.입퇴원간호기록지

Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Controller.입퇴원간호기록지.IIbteyNsRecord

    ''' <summary>
    ''' Header fields come from the it, ich, ibte, bsh and wj models, and everything else comes from
    ''' ins. Option groups are driven by one-character codes. Check boxes are driven by reading a
    ''' flag string one character at a time through the local helpers below.
    ''' </summary>
    Private Sub IResidentNsRecord_ViewData(ibte As IbteModel, it As ItModel, ich As IchModel, bsh As BshModel, wj As WjModel, ins As InsModel) Implements Controller.입퇴원간호기록지.IIbteyNsRecord.ViewData

        ' Returns the single character at a zero-based position. Mid is one-based, so position 0
        ' reads the first character. If the position is past the end of the string, Mid returns
        ' "", so a short flag string makes the trailing flags read as unset.
        Dim fnLeft = Function(text As String, idx As Integer) As String
                         Return Mid(text, idx + 1, 1)
                     End Function

        ' A flag is on only when its character is exactly "1". Any other character, or an empty
        ' result, counts as off. For example, with "1010000", positions 0 and 2 are on and
        ' position 1 is off.
        Dim fnChecked = Function(text As String, idx As Integer) As Boolean
                            Return fnLeft(text, idx) = "1"
                        End Function

        ' Chooses one box of a yes/no pair. A value of "1" checks opt0, and any other non-empty
        ' value checks opt1. In VB, comparing a string with Nothing treats Nothing as "", so both
        ' Nothing and "" leave the pair untouched.
        Dim SetOption = Sub(value As String, opt0 As DevComponents.DotNetBar.Controls.CheckBoxX, opt1 As DevComponents.DotNetBar.Controls.CheckBoxX)
                            If value <> Nothing Then
                                If value = "1" Then
                                    opt0.Checked = True
                                Else
                                    opt1.Checked = True
                                End If
                            End If
                        End Sub

        txt_chart.Text = it.chart
        txt_suName.Text = it.suname
        ' The type code is shown as text looked up through CodeMyungSeek with the "유형" category,
        ' not as the raw code.
        txt_yuhyung.Text = CodeMyungSeek("유형", ich.yuhyung)
        txt_Sex.Text = it.sex
        txt_age.Text = ibte.age

        txt병동.Text = Bstrim(bsh.bscode)
        cmb진료실.SelectedValue = bsh.jinchal

        ' The stored admission date is passed through sFormat with a dashed "0000-00-00" mask
        ' before it is assigned to the date input.
        dti입원일자.Value = sFormat(it.ibymd, "0000-00-00")

        txt_Tel.Text = wj.tel
        txt_Juso.Text = wj.juso


        ' The first option box is the one checked for "1". Here that is the married box, so any
        ' other non-empty value selects unmarried.
        SetOption(ins.marry, opt결혼_기혼, opt결혼_미혼)

        ' Codes "0" to "5" each check one education box. Any other value, including an empty one,
        ' checks nothing.
        Select Case ins.edu
            Case "0" : opt교육_무.Checked = True
            Case "1" : opt교육_초졸.Checked = True
            Case "2" : opt교육_중졸.Checked = True
            Case "3" : opt교육_고졸.Checked = True
            Case "4" : opt교육_전문대이상.Checked = True
            Case "5" : opt교육_기타.Checked = True
        End Select

        ' When ins.auto is 0, only the header, marriage and education fields are filled. Every
        ' control below keeps whatever it held before this call.
        If ins.auto = 0 Then Exit Sub
        '입원경로
        Select Case ins.ibkyung
            Case "0" : opt입원경로_외래.Checked = True
            Case "1" : opt입원경로_집.Checked = True
            Case "2" : opt입원경로_응급실.Checked = True
            Case "3" : opt입원경로_타병원.Checked = True
            Case "4" : opt입원경로_기타.Checked = True
        End Select
        txt입원경로.Text = ins.ibtahos

        SetOption(ins.webufilm, opt외부필름_유, opt외부필름_무)

        '입원방법/교통수단
        Select Case ins.ibbang
            Case "0" : opt입원방법_휠체어.Checked = True
            Case "1" : opt입원방법_눕는차.Checked = True
            Case "2" : opt입원방법_도보.Checked = True
            Case "3" : opt입원방법_기타.Checked = True
        End Select

        ' The onset date, the last-bowel-movement date and the tube date are all converted through
        ' getDate.
        dti발병일.Value = getDate(ins.balymd)

        '주증상
        txt주증상.Text = ins.jujung

        SetOption(ins.tuyak, opt투약경로_가루약, opt투약경로_알약)
        '투약경로(종류)
        txt투약경로_종류.Text = ins.tuyakjong

        txt과거력_기타.Text = ins.etc1

        '과거력(무유)
        SetOption(Strings.Left(ins.kwa, 1), opt과거력_유, opt과거력_무)

        ' The kwa string has a yes/no code at position 0, which is read by the SetOption call
        ' above, and individual history flags at positions 1 to 6. For example, "1010000" selects
        ' yes and checks only diabetes.
        chk과거력_고혈압.Checked = fnChecked(ins.kwa, 1)
        chk과거력_당뇨.Checked = fnChecked(ins.kwa, 2)
        chk과거력_간염.Checked = fnChecked(ins.kwa, 3)
        chk과거력_결핵.Checked = fnChecked(ins.kwa, 4)
        chk과거력_뇌졸증.Checked = fnChecked(ins.kwa, 5)
        chk과거력_기타.Checked = fnChecked(ins.kwa, 6)

        '가족력(관계)
        txt가족력_관계.Text = ins.familykwa
        '가족력(무유)
        SetOption(ins.family, opt가족력_유, opt가족력_무)

        '알레르기(기타)
        txt알레르기.Text = ins.etc2
        '알레르기(무유)
        SetOption(ins.allergy, opt알레르기_유, opt알레르기_무)

        '배설상태
        chk배설상태_정상.Checked = fnChecked(ins.besul, 0)
        ' Unlike kwa, the besul string has no leading yes/no code, so its flags start at position
        ' 0 and run to position 3.
        chk배설상태_배설.Checked = fnChecked(ins.besul, 1)
        chk배설상태_실변.Checked = fnChecked(ins.besul, 2)
        chk배설상태_변비.Checked = fnChecked(ins.besul, 3)

        '배설상태(보조방법)
        txt배설상태_보조방법.Text = ins.besulbojo

        '배설상태(마지막배변일)
        dt배설상태_마지막배변일.Value = getDate(ins.lastbesul)

        '배뇨상태(Fr)
        txt배뇨상태_Fr.Text = ins.benyofr

        ' The benyo string likewise uses positions 0 to 5 directly as flags, with no yes/no
        ' character in front.
        chk배뇨상태_정상.Checked = fnChecked(ins.benyo, 0)
        chk배뇨상태_빈뇨.Checked = fnChecked(ins.benyo, 1)
        chk배뇨상태_혈뇨.Checked = fnChecked(ins.benyo, 2)
        chk배뇨상태_기저귀.Checked = fnChecked(ins.benyo, 3)
        chk배뇨상태_배뇨곤란.Checked = fnChecked(ins.benyo, 4)
        chk배뇨상태_유치도뇨.Checked = fnChecked(ins.benyo, 5)


        '수면상태(보조방법)
        txt수면상태_보조방법.Text = ins.sleepbojo
        '수면상태(불면)
        SetOption(ins.sleep, opt수면상태_불면, opt수면상태_정상)

        '영양(치료식)
        SetOption(ins.sikdan, opt영양_치료식, opt영양_일반식)
        '영양(Tube)
        dt영양_Tube.Value = getDate(ins.sikdanymd)

        '음주
        SetOption(ins.drink, opt음주_유, opt음주_무)
        '흡연
        SetOption(ins.smoke, opt흡연_유, opt흡연_무)
        '음주(소주)
        txt음주.Text = ins.drinksu
        '흡연(갑)
        txt흡연.Text = ins.smokesu


        ' Vital signs and body measurements are copied as stored, with no unit conversion or
        ' validation.
        txt혈압.Text = ins.hyulab
        txt맥박.Text = ins.mekbak
        txt호흡.Text = ins.hohb
        txt체온.Text = ins.cheon
        txt키.Text = ins.height
        txt체중.Text = ins.weight

        '영양상태
        Select Case ins.youngyang
            ' Only codes "0", "1" and "2" select a nutrition box. Anything else leaves all three
            ' unchecked.
            Case "0" : opt영양_좋음.Checked = True
            Case "1" : opt영양_보통.Checked = True
            Case "2" : opt영양_나쁨.Checked = True
        End Select

        '의식
        Select Case fnLeft(ins.usik, 0)
            ' The first character of usik selects the consciousness level. The person, place and
            ' time flags at positions 1 to 3 are read only when that level is "1".
            Case "0" : opt의식_정상.Checked = True
            Case "1"
                ' For usik "1101", this branch checks the confused box plus person and time, but
                ' not place. For any other level the three orientation boxes are not touched.
                opt의식_혼돈.Checked = True
                chk의식_사람.Checked = fnChecked(ins.usik, 1)
                chk의식_장소.Checked = fnChecked(ins.usik, 2)
                chk의식_시간.Checked = fnChecked(ins.usik, 3)
            Case "2" : opt의식_혼미.Checked = True
            Case "3" : opt의식_무의식.Checked = True
        End Select

        '소화기
        SetOption(Strings.Left(ins.sojang, 1), opt소화기_유, opt소화기_무)

        ' The sojang string follows the same layout as kwa: position 0 is yes/no, and positions 1
        ' to 8 are symptom flags.
        chk소화기_연하장애.Checked = fnChecked(ins.sojang, 1)
        chk소화기_오심.Checked = fnChecked(ins.sojang, 2)
        chk소화기_구토.Checked = fnChecked(ins.sojang, 3)
        chk소화기_토혈.Checked = fnChecked(ins.sojang, 4)
        chk소화기_복부팽만.Checked = fnChecked(ins.sojang, 5)
        chk소화기_소화장애.Checked = fnChecked(ins.sojang, 6)
        chk소화기_인공장루.Checked = fnChecked(ins.sojang, 7)
        chk소화기_기타.Checked = fnChecked(ins.sojang, 8)

        txt소화기_기타.Text = ins.sojangkita

        '호흡기
        SetOption(Strings.Left(ins.hojang, 1), opt호흡기_유, opt호흡기_무)

        ' Position 0 of hojang is the yes/no code, and positions 1 to 5 are respiratory flags.
        chk호흡기_호흡장애.Checked = fnChecked(ins.hojang, 1)
        chk호흡기_청색증.Checked = fnChecked(ins.hojang, 2)
        chk호흡기_기침.Checked = fnChecked(ins.hojang, 3)
        chk호흡기_가래.Checked = fnChecked(ins.hojang, 4)
        chk호흡기_기타.Checked = fnChecked(ins.hojang, 5)

        txt호흡기.Text = ins.hojangkita

        '마비

        SetOption(Strings.Left(ins.mabi, 1), opt마비_유, opt마비_무)


        ' Position 0 of mabi is yes/no. Positions 1 to 3 are the upper-limb flag and its left and
        ' right sides, and positions 4 to 6 are the same for the lower limbs.
        chk마비_상지.Checked = fnChecked(ins.mabi, 1)
        chk마비_상지_좌.Checked = fnChecked(ins.mabi, 2)
        chk마비_상지_우.Checked = fnChecked(ins.mabi, 3)
        chk마비_하지.Checked = fnChecked(ins.mabi, 4)
        chk마비_하지_좌.Checked = fnChecked(ins.mabi, 5)
        chk마비_하지_우.Checked = fnChecked(ins.mabi, 6)

        txt마비_기타.Text = ins.etc3

        '활동범위
        txt활동범위.Text = ins.hbumwi

        '보조기구
        SetOption(Strings.Left(ins.bogigu, 1), opt보조_유, opt보조_무)
        ' Position 0 of bogigu is yes/no, and positions 1 to 4 are the individual aids.
        chk보조_보청기.Checked = fnChecked(ins.bogigu, 1)
        chk보조_의치.Checked = fnChecked(ins.bogigu, 2)
        chk보조_지팡이.Checked = fnChecked(ins.bogigu, 3)
        chk보조_기타.Checked = fnChecked(ins.bogigu, 4)

        txt보조_기타.Text = ins.bogigukita

        '욕창
        SetOption(ins.yokchang, opt욕창_유, opt욕창_무)

        txt욕창_부위.Text = ins.yokchangbu
        txt욕창_크기.Text = ins.yokchangc

        '안전장치
        Select Case ins.anjun
            ' Only "0" and "1" are recognised here, mapped to none and present respectively. This
            ' order is the reverse of the SetOption pairs, where "1" checks the first box.
            Case "0" : opt안전_무.Checked = True
            Case "1" : opt안전_유.Checked = True
        End Select
        txt안전.Text = ins.anjunkita

    End Sub

    ''' <summary>
    ''' Resets every field that ViewData can fill. Because ViewData only sets option boxes to True,
    ''' this is what unchecks both halves of each pair so that a question without a stored answer
    ''' appears blank.
    ''' </summary>
    Sub Clear() Implements Controller.입퇴원간호기록지.IIbteyNsRecord.Clear
        ' Drops the form's current record along with the visible values.
        CurrentRecord = Nothing

        txt_chart.Text = ""
        txt_suName.Text = ""
        txt_yuhyung.Text = ""
        txt_Sex.Text = ""
        txt_age.Text = ""
        txt_Tel.Text = ""
        txt_Juso.Text = ""

        ' Both boxes of each pair are set False so that neither answer stays selected from an
        ' earlier patient.
        opt결혼_미혼.Checked = False
        opt결혼_기혼.Checked = False

        opt교육_무.Checked = False
        opt교육_초졸.Checked = False
        opt교육_중졸.Checked = False
        opt교육_고졸.Checked = False
        opt교육_전문대이상.Checked = False
        opt교육_기타.Checked = False

        ' The date inputs are emptied through Text rather than Value. The clinic combo gets
        ' SelectedIndex -1, which leaves nothing selected.
        dti입원일자.Text = ""
        cmb진료실.SelectedIndex = -1
        txt병동.Text = ""

        ' The marriage and education boxes are reset a second time here. The result is the same as
        ' the reset above.
        opt결혼_미혼.Checked = False
        opt결혼_기혼.Checked = False

        opt교육_무.Checked = False
        opt교육_초졸.Checked = False
        opt교육_중졸.Checked = False
        opt교육_고졸.Checked = False
        opt교육_전문대이상.Checked = False
        opt교육_기타.Checked = False

        opt입원경로_외래.Checked = False
        opt입원경로_집.Checked = False
        opt입원경로_응급실.Checked = False
        opt입원경로_타병원.Checked = False
        opt입원경로_기타.Checked = False
        txt입원경로.Text = ""

        opt외부필름_무.Checked = False
        opt외부필름_유.Checked = False

        opt입원방법_휠체어.Checked = False
        opt입원방법_눕는차.Checked = False
        opt입원방법_도보.Checked = False
        opt입원방법_기타.Checked = False


        ' The onset date, the last bowel movement date and the tube date are all blanked through
        ' their Text property.
        dti발병일.Text = ""
        txt주증상.Text = ""

        opt투약경로_알약.Checked = False
        opt투약경로_가루약.Checked = False
        txt투약경로_종류.Text = ""

        opt과거력_무.Checked = False
        opt과거력_유.Checked = False

        chk과거력_고혈압.Checked = False
        chk과거력_당뇨.Checked = False
        chk과거력_간염.Checked = False
        chk과거력_결핵.Checked = False
        chk과거력_뇌졸증.Checked = False
        chk과거력_기타.Checked = False

        opt가족력_무.Checked = False
        opt가족력_유.Checked = False
        txt가족력_관계.Text = ""

        opt알레르기_무.Checked = False
        opt알레르기_유.Checked = False

        chk배설상태_정상.Checked = False
        chk배설상태_배설.Checked = False
        chk배설상태_실변.Checked = False
        chk배설상태_변비.Checked = False
        txt배설상태_보조방법.Text = ""
        dt배설상태_마지막배변일.Text = ""

        chk배뇨상태_정상.Checked = False
        chk배뇨상태_빈뇨.Checked = False
        chk배뇨상태_혈뇨.Checked = False
        chk배뇨상태_기저귀.Checked = False
        chk배뇨상태_배뇨곤란.Checked = False
        chk배뇨상태_유치도뇨.Checked = False
        txt배뇨상태_Fr.Text = ""

        opt수면상태_정상.Checked = False
        opt수면상태_불면.Checked = False
        txt수면상태_보조방법.Text = ""

        opt영양_일반식.Checked = False
        opt영양_치료식.Checked = False
        dt영양_Tube.Text = ""

        opt음주_무.Checked = False
        opt음주_유.Checked = False
        txt음주.Text = ""

        opt흡연_무.Checked = False
        opt흡연_유.Checked = False
        txt흡연.Text = ""

        txt혈압.Text = ""
        txt맥박.Text = ""
        txt호흡.Text = ""
        txt체온.Text = ""
        txt키.Text = ""
        txt체중.Text = ""

        opt영양_좋음.Checked = False
        opt영양_보통.Checked = False
        opt영양_나쁨.Checked = False

        opt의식_정상.Checked = False
        opt의식_혼미.Checked = False
        opt의식_무의식.Checked = False
        opt의식_혼돈.Checked = False
        chk의식_사람.Checked = False
        chk의식_장소.Checked = False
        chk의식_시간.Checked = False

        opt소화기_무.Checked = False
        opt소화기_유.Checked = False

        chk소화기_연하장애.Checked = False
        chk소화기_오심.Checked = False
        chk소화기_구토.Checked = False
        chk소화기_토혈.Checked = False
        chk소화기_복부팽만.Checked = False
        chk소화기_소화장애.Checked = False
        chk소화기_인공장루.Checked = False
        chk소화기_기타.Checked = False
        txt소화기_기타.Text = ""

        '호흡기
        opt호흡기_무.Checked = False
        opt호흡기_유.Checked = False

        chk호흡기_호흡장애.Checked = False
        chk호흡기_청색증.Checked = False
        chk호흡기_기침.Checked = False
        chk호흡기_가래.Checked = False
        chk호흡기_기타.Checked = False

        txt호흡기.Text = ""
        '마비
        opt마비_무.Checked = False
        opt마비_유.Checked = False


        chk마비_상지.Checked = False
        chk마비_상지_좌.Checked = False
        chk마비_상지_우.Checked = False
        chk마비_하지.Checked = False
        chk마비_하지_좌.Checked = False
        chk마비_하지_우.Checked = False

        txt마비_기타.Text = ""

        '활동범위
        txt활동범위.Text = ""

        '보조기구
        opt보조_무.Checked = False
        opt보조_유.Checked = False
        chk보조_보청기.Checked = False
        chk보조_의치.Checked = False
        chk보조_지팡이.Checked = False
        chk보조_기타.Checked = False

        txt보조_기타.Text = ""

        '욕창

        opt욕창_무.Checked = False
        opt욕창_유.Checked = False

        txt욕창_부위.Text = ""
        txt욕창_크기.Text = ""

        '안전장치

        opt안전_무.Checked = False
        opt안전_유.Checked = False
        txt안전.Text = ""

        ' The free-text past-history and allergy boxes are reset last, after the later sections of
        ' the form.
        txt과거력_기타.Text = ""
        txt알레르기.Text = ""
    End Sub


End Class
