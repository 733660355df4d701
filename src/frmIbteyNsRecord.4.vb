' Collects a nursing admission assessment from the form's option buttons, check boxes, text boxes
' and date pickers into an InsModel, exposed through the IIbteyNsRecord interface. Grid, toolbar
' and date-picker events hand list, view, save, delete and clear work to the controller `cont`.
' Printing has two modes: an empty form when chart number or patient name is blank, otherwise a
' filled record that is saved first. After a print the form is cleared and the list reloaded.
Imports lannoLia.Controller.입퇴원간호기록지
Imports lannoLia.Model.입퇴원간호기록지
Imports cspModCommon
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing

Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IIbteyNsRecord

    ''' <summary>
    ''' Each coded field is a digit string: the index of the chosen option, sometimes followed by
    ''' one "1"/"0" flag per check box. Header fields come from the parts of CurrentRecord, and the
    ''' result is returned to the caller.
    ''' </summary>
    Private Function GetInsModel() As InsModel Implements IIbteyNsRecord.GetInsModel

        ' Returns the index of the first checked box as a string, e.g. the second of {미혼, 기혼}
        ' gives "1". Returns Nothing when none is checked, so the field stays unset.
        Dim GetValue As Func(Of DevComponents.DotNetBar.Controls.CheckBoxX(), String) =
            Function(checkArr)
                For jloop As Integer = 0 To checkArr.Length - 1
                    If checkArr(jloop).Checked Then Return CStr(jloop)
                Next
                '//선택아무것도 안되어있으면..
                Return Nothing
            End Function

        ' Builds one flag character per box in array order, e.g. boxes 1 and 3 of four checked
        ' gives "1010". Concatenating onto Nothing acts as an empty string, so the first flag
        ' starts the result; an empty array returns Nothing.
        Dim GetValueChk As Func(Of DevComponents.DotNetBar.Controls.CheckBoxX(), String) =
            Function(checkArr)
                Dim strValue As String = Nothing
                For Each chk As DevComponents.DotNetBar.Controls.CheckBoxX In checkArr
                    strValue += If(chk.Checked, "1", "0")
                Next
                Return strValue
            End Function

        Dim inItem As InsModel = CurrentRecord.ins

        '1.결혼
        inItem.marry = GetValue({opt결혼_미혼, opt결혼_기혼})

        '2.교육
        inItem.edu = GetValue({opt교육_무, opt교육_초졸, opt교육_중졸, opt교육_고졸, opt교육_전문대이상, opt교육_기타})

        '3.입원경로
        inItem.ibkyung = GetValue({opt입원경로_외래, opt입원경로_집, opt입원경로_응급실, opt입원경로_타병원, opt입원경로_기타})
        inItem.ibtahos = Trim(txt입원경로.Text)

        '4.외부필름
        inItem.webufilm = GetValue({opt외부필름_무, opt외부필름_유})

        '5.입원방법
        inItem.ibbang = GetValue({opt입원방법_휠체어, opt입원방법_눕는차, opt입원방법_도보, opt입원방법_기타})

        '6.발병일
        inItem.balymd = dti발병일.Value.ToString("yyyyMMdd")

        '7.주증상
        inItem.jujung = Trim(txt주증상.Text)

        '8.투약경로
        inItem.tuyak = GetValue({opt투약경로_알약, opt투약경로_가루약})
        inItem.tuyakjong = Trim(txt투약경로_종류.Text)

        '9.과거력
        inItem.kwa = GetValue({opt과거력_무, opt과거력_유})

        ' In Visual Basic, a string compared with Nothing is compared with "", so this skips only
        ' the case where neither option was chosen.
        If Not inItem.kwa = Nothing Then
            If inItem.kwa = "1" Then
                inItem.etc1 = Trim(txt과거력_기타.Text)
            End If

            ' Appends six flags in 고혈압, 당뇨, 간염, 결핵, 뇌졸증, 기타 order. Example: 유 with 고혈압 and 결핵
            ' checked gives "1" & "100100" = "1100100"; 무 gives "0000000", so the length is the
            ' same either way.
            inItem.kwa &= If(inItem.kwa = "1",
                GetValueChk({chk과거력_고혈압, chk과거력_당뇨, chk과거력_간염, chk과거력_결핵, chk과거력_뇌졸증, chk과거력_기타}),
                "000000")
        End If

        '10.가족력
        inItem.family = GetValue({opt가족력_무, opt가족력_유})
        ' The related text is assigned only for 유; for 무 the field keeps whatever value inItem
        ' already held. The same applies to the 알레르기, 음주, 흡연, 욕창 and 안전 blocks below.
        If inItem.family = "1" Then
            inItem.familykwa = Trim(txt가족력_관계.Text)
        End If

        '11.알레르기
        inItem.allergy = GetValue({opt알레르기_무, opt알레르기_유})

        If inItem.allergy = "1" Then
            inItem.etc2 = Trim(txt알레르기.Text)
        End If

        '12.배설상태
        inItem.besul = GetValueChk({chk배설상태_정상, chk배설상태_배설, chk배설상태_실변, chk배설상태_변비})

        inItem.besulbojo = Trim(txt배설상태_보조방법.Text)
        inItem.lastbesul = dt배설상태_마지막배변일.Value.ToString("yyyyMMdd")

        '13.배뇨상태
        inItem.benyo = GetValueChk({chk배뇨상태_정상, chk배뇨상태_빈뇨, chk배뇨상태_혈뇨, chk배뇨상태_기저귀, chk배뇨상태_배뇨곤란, chk배뇨상태_유치도뇨})
        inItem.benyofr = Trim(txt배뇨상태_Fr.Text)

        '14.수면상태
        inItem.sleep = GetValue({opt수면상태_정상, opt수면상태_불면})
        inItem.sleepbojo = Trim(txt수면상태_보조방법.Text)

        '15.영양
        inItem.sikdan = GetValue({opt영양_일반식, opt영양_치료식})
        inItem.sikdanymd = Mtrim(dt영양_Tube.Text)

        '16.음주
        inItem.drink = GetValue({opt음주_무, opt음주_유})
        If inItem.drink = "1" Then
            inItem.drinksu = Trim(txt음주.Text)
        End If

        '17.흡연
        inItem.smoke = GetValue({opt흡연_무, opt흡연_유})
        If inItem.smoke = "1" Then
            inItem.smokesu = Trim(txt흡연.Text)
        End If

        '18.혈압
        inItem.hyulab = Trim(txt혈압.Text)

        '19.맥박
        inItem.mekbak = Trim(txt맥박.Text)

        '20.호흡
        inItem.hohb = Trim(txt호흡.Text)

        '21.체온
        inItem.cheon = Trim(txt체온.Text)

        '22.키
        inItem.height = Trim(txt키.Text)

        '23.체중
        inItem.weight = Trim(txt체중.Text)

        '24.영양상태
        inItem.youngyang = GetValue({opt영양_좋음, opt영양_보통, opt영양_나쁨})

        '25.의식
        inItem.usik = GetValue({opt의식_정상, opt의식_혼돈, opt의식_혼미, opt의식_무의식})
        ' The three orientation flags are kept only for 혼돈 (index 1). Every other choice gets
        ' "000", e.g. 무의식 becomes "3000".
        If Not inItem.usik = "" Then
            If inItem.usik = "1" Then
                inItem.usik &= GetValueChk({chk의식_사람, chk의식_장소, chk의식_시간})
            Else
                inItem.usik &= "000"
            End If
        End If

        '26.소화기
        inItem.sojang = GetValue({opt소화기_무, opt소화기_유})
        If Not inItem.sojang = Nothing Then
            If inItem.sojang = "1" Then
                inItem.sojang &= GetValueChk({chk소화기_연하장애, chk소화기_오심, chk소화기_구토, chk소화기_토혈, chk소화기_복부팽만, chk소화기_소화장애, chk소화기_인공장루, chk소화기_기타})
                inItem.sojangkita = Trim(txt소화기_기타.Text)
            Else
                ' Pads with eight zeros, one per 소화기 check box, so 무 yields "000000000" with the
                ' same length as a 유 value.
                inItem.sojang &= Space(8).Replace(" ", "0")
            End If
        End If

        '27.호흡기
        inItem.hojang = GetValue({opt호흡기_무, opt호흡기_유})
        If Not inItem.hojang = Nothing Then
            If inItem.hojang = "1" Then
                inItem.hojang &= GetValueChk({chk호흡기_호흡장애, chk호흡기_청색증, chk호흡기_기침, chk호흡기_가래, chk호흡기_기타})
                inItem.hojangkita = Trim(txt호흡기.Text)
            Else
                ' Five zeros match the five 호흡기 check boxes.
                inItem.hojang &= Space(5).Replace(" ", "0")
            End If
        End If

        '28.마비
        inItem.mabi = GetValue({opt마비_무, opt마비_유})
        If Not inItem.mabi = Nothing Then
            If inItem.mabi = "1" Then
                inItem.mabi &= GetValueChk({chk마비_상지, chk마비_상지_좌, chk마비_상지_우, chk마비_하지, chk마비_하지_좌, chk마비_하지_우})
            Else
                ' Six zeros match the six 마비 check boxes, which include the left and right
                ' sub-boxes.
                inItem.mabi &= Space(6).Replace(" ", "0")
            End If
        End If

        '29.활동 범위
        inItem.hbumwi = Trim(txt활동범위.Text)

        '30.보조기구
        inItem.bogigu = GetValue({opt보조_무, opt보조_유})
        If Not inItem.bogigu = Nothing Then
            If inItem.bogigu = "1" Then
                inItem.bogigu &= GetValueChk({chk보조_보청기, chk보조_의치, chk보조_지팡이, chk보조_기타})
                inItem.bogigukita = Trim(txt보조_기타.Text)
            Else
                ' Four zeros match the four 보조기구 check boxes.
                inItem.bogigu &= Space(4).Replace(" ", "0")
            End If
        End If

        '31.욕창
        inItem.yokchang = GetValue({opt욕창_무, opt욕창_유})
        If inItem.yokchang = "1" Then
            inItem.yokchangbu = Trim(txt욕창_부위.Text)
            inItem.yokchangc = Trim(txt욕창_크기.Text)
        End If

        '32.안전관리
        inItem.anjun = GetValue({opt안전_무, opt안전_유})
        If inItem.anjun = "1" Then
            inItem.anjunkita = Trim(txt안전.Text)
        End If

        '33.기타
        inItem.etc3 = Trim(txt마비_기타.Text)

        ' Patient and visit identifiers are copied from the loaded record, not from the entry
        ' controls. The record date comes from MainDate as yyyyMMdd.
        With CurrentRecord.it
            inItem.itauto = .auto
            inItem.ymd = MainDate.ToString("yyyyMMdd")
            inItem.chart = .chart
        End With

        With CurrentRecord.ich

            inItem.yuhyung = .yuhyung
            inItem.suname = CurrentRecord.it.suname

            ' The check flag is always set to "1", and jumin is always stored empty.
            inItem.check = "1"

            inItem.nai = CurrentRecord.age
            inItem.sex = CurrentRecord.it.sex
            inItem.jumin = ""
        End With

        With CurrentRecord.bsh
            inItem.jinchal = .jinchal
        End With

        With CurrentRecord.wj
            inItem.tel = .tel
            ' bs is taken from CurrentRecord.bsh even though it sits inside the wj block.
            inItem.bs = CurrentRecord.bsh.bscode
            inItem.juso = .juso
        End With

        '접수일자 > 최초아이템 입원일
        inItem.ibymd = CurrentRecord.it.ibymd

        ' Stamps the saving user's ID on every model this method builds.
        inItem.username = CurrentUser.ID

        Return inItem

    End Function

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        ' Converts the double-clicked row of the first sheet into a model, and the controller
        ' shows it on the form.
        Dim item = cont.GetModelFromSheetView(sprList.Sheets(0), e.Row)
        cont.ViewData(item)
    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        cont.ViewList()
    End Sub

    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        cont.Save()
    End Sub

    Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click
        cont.Delete()
    End Sub

    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        cont.Clear()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click

        ' A blank chart number or patient name means a blank form will be printed, so the prompt
        ' asks about printing the form sheet instead.
        If txt_chart.Text = "" Or txt_suName.Text = "" Then
            If Msg("폼지를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Exit Sub
            End If
        Else
            If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' mPrint runs synchronously, so clearing and relisting happen only after the print call
        ' returns.
        mPrint()

        cont.Clear()
        cont.ViewList()

    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    Private Sub dt_sYmd_ValueChanged(sender As Object, e As EventArgs) Handles dt_sYmd.ValueChanged
        ' Runs only once loadChk is True. Before that, setting the date during loading would
        ' trigger list and doctor-combo queries early.
        If loadChk = True Then
            ' Reloads the 진료실 doctor combo for the new date before listing, so the list uses that
            ' date's doctor set.
            MCombox_Doctor(cmb진료실, Format(dt_sYmd.Value, "yyyyMMdd"), False, False, True)
            cont.ViewList()
            cont.Clear()

        End If
    End Sub

#Region " ☞ 출력 및 미리보기..."

    Sub mPrint()

        ' Both objects are disposed when the Using block ends. The handler below draws each page
        ' when Print runs.
        Using pDoc As New Printing.PrintDocument, ppv As New PrintPreviewDialog

            AddHandler pDoc.PrintPage, AddressOf pDoc_Printpage
            ppv.Document = pDoc
            pDoc.Print()

        End Using

    End Sub

    ''' <summary>
    ''' Runs for the printed page. It chooses between a header-only blank form and a full record,
    ''' using the same test as the print button.
    ''' </summary>
    Private Sub pDoc_Printpage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '폼지출력..
        If txt_chart.Text = "" Or txt_suName.Text = "" Then

            IbteyNsRecordH(e) '헤더..입력

        Else

            '저장버튼을 누르지않고 바로 출력을 한경우를 생각해서 자동저장...............
            cont.Save()

            IbteyNsRecordH(e) '헤더..입력

            ' NsLoad fetches data needed by the detail section, so it must run before
            ' IbteyNsRecordD draws it.
            NsLoad() '할말.할것 출력을 위함..데이터 가져오기..

            IbteyNsRecordD(e) '디테일 + 옵션란..입력

        End If

    End Sub

#End Region

End Class
