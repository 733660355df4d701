' Prints the fixed layout of the admission and discharge nursing record (입·퇴원 간호기록) form onto a
' page supplied by a print event. IbteyNsRecordH draws every piece of the form through one
' cspDrawPrint.clsDrawPrint object. It sets the object's position from the event, then alternates
' Font calls with text and box calls in top-to-bottom order. It ends by drawing the logo. Only
' printed labels and empty check boxes (□) are drawn here, with no patient values.
Imports System.Drawing.Printing
Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Controller.입퇴원간호기록지.IIbteyNsRecord

    ''' <summary>
    ''' Builds one page of the blank form from the PrintPageEventArgs alone. Each call creates its
    ''' own drawing object, so no drawing state carries over between pages.
    ''' </summary>
    Private Sub IbteyNsRecordH(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim m_obj As New cspDrawPrint.clsDrawPrint     '객체 생성

        ' Binds the drawing object to this page's event before anything is drawn. Every later
        ' coordinate stays within 2–98 horizontally and 10–153 vertically, inside the 100 and 155
        ' passed here.
        m_obj.Set_Position(e, 100, 155, 0, 0)

        ' A Font call stays in effect for all text calls after it until the next Font call, so
        ' moving a text call past a Font call changes its size or weight.
        m_obj.Font("바탕체", 23, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' myCelText_ForVB takes the text, then a vertical range, then a horizontal range, then an
        ' alignment. Here the title fills rows 12–18 and columns 14–50, left-aligned.
        m_obj.myCelText_ForVB("입·퇴원 간호기록", 12, 18, 14, 50, "L")

        m_obj.Font("바탕체", 12, FontStyle.Regular, GraphicsUnit.Point, 1)

        ' myDrawBox orders its bounds differently from the text calls. Horizontal 57–94 and
        ' vertical 10–21 enclose the three patient labels drawn below at rows 11–20 and columns
        ' 57–90.
        m_obj.myDrawBox(57, 10, 94, 21)

        ' These three labels end with a colon and nothing after it, so the patient's values are
        ' not drawn on this page.
        m_obj.myCelText_ForVB("등록번호 : ", 11, 15, 57, 75, "L")
        m_obj.myCelText_ForVB("성 명 : ", 16, 20, 57, 80, "L")
        m_obj.myCelText_ForVB("나이/성별 : ", 16, 20, 74, 90, "L")

        ' Outer frame, horizontal 2–98 and vertical 22–146. The last section row (143–146) ends on
        ' its bottom edge, so any rows added below it would fall outside the frame.
        m_obj.myDrawBox(2, 22, 98, 146)

        m_obj.Font("바탕체", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Section headings use 12-point bold and items use 10-point regular, so each heading is
        ' bracketed by two Font calls.
        m_obj.myCelText_ForVB("● 일반정보", 23, 27, 3, 71, "L")

        m_obj.Font("바탕체", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        m_obj.myCelText_ForVB("·입원일 : ", 27, 30, 3, 71, "L")

        m_obj.myCelText_ForVB("·결  혼 : ", 30, 33, 3, 24, "L")
        m_obj.myCelText_ForVB("□미혼", 30, 33, 14, 23, "L")
        m_obj.myCelText_ForVB("□기혼", 30, 33, 24, 36, "L")

        m_obj.myCelText_ForVB("교육정도 : ", 30, 33, 34, 46, "L")
        m_obj.myCelText_ForVB("□무", 30, 33, 44, 50, "L")
        m_obj.myCelText_ForVB("□초졸", 30, 33, 49, 59, "L")
        m_obj.myCelText_ForVB("□중졸", 30, 33, 56, 66, "L")
        m_obj.myCelText_ForVB("□고졸", 30, 33, 63, 73, "L")
        m_obj.myCelText_ForVB("□전문대이상", 30, 33, 70, 82, "L")
        m_obj.myCelText_ForVB("□기타", 30, 33, 82, 89, "L")

        m_obj.Font("바탕체", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        m_obj.myCelText_ForVB("● 입원과 관련된 정보", 35, 39, 3, 71, "L")

        m_obj.Font("바탕체", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Item labels in these sections are centred ("C") in columns 2–15, and the check-box
        ' options start at column 15, left-aligned.
        m_obj.myCelText_ForVB("·입원경로 : ", 39, 42, 2, 15, "C")
        m_obj.myCelText_ForVB("□외래", 39, 42, 15, 25, "L")
        m_obj.myCelText_ForVB("□집", 39, 42, 25, 35, "L")
        m_obj.myCelText_ForVB("□응급실", 39, 42, 35, 45, "L")
        ' Several options are split across two calls, with an open bracket in one and a closing
        ' bracket in the next. The horizontal space between the two calls is left blank inside the
        ' brackets.
        m_obj.myCelText_ForVB("□타병원 ( ", 39, 42, 45, 65, "L")
        m_obj.myCelText_ForVB(" ) □기타", 39, 42, 65, 75, "L")
        m_obj.myCelText_ForVB("외부필름(□무 □유)", 39, 42, 75, 91, "L")

        m_obj.myCelText_ForVB("·입원방법 : ", 42, 45, 2, 15, "C")
        m_obj.myCelText_ForVB("□휠체어", 42, 45, 15, 25, "L")
        m_obj.myCelText_ForVB("□눕는차", 42, 45, 25, 35, "L")
        m_obj.myCelText_ForVB("□도보", 42, 45, 35, 45, "L")
        m_obj.myCelText_ForVB("□기타", 42, 45, 45, 55, "L")

        m_obj.myCelText_ForVB("·입원동기 : ", 45, 48, 2, 15, "C")
        m_obj.myCelText_ForVB(" 발병일 ", 45, 48, 16, 27, "L")

        ' No text is drawn between row 51 and row 72, so the area under the onset date and chief
        ' symptom labels stays empty.
        m_obj.myCelText_ForVB(" 주증상 ", 48, 51, 16, 27, "L")

        m_obj.myCelText_ForVB("·투약상태 : ", 72, 75, 2, 15, "C")
        m_obj.myCelText_ForVB("□알약", 72, 75, 15, 25, "L")
        m_obj.myCelText_ForVB("□가루약", 72, 75, 25, 35, "L")
        ' The closing bracket at columns 94–97 is paired with this opening text. Columns 75–94 are
        ' left blank between them.
        m_obj.myCelText_ForVB("(종 류 : ", 72, 75, 35, 75, "L")
        m_obj.myCelText_ForVB(")", 72, 75, 94, 97, "L")

        m_obj.myCelText_ForVB("·과 거 력 : ", 75, 78, 2, 15, "C")
        m_obj.myCelText_ForVB("□무", 75, 78, 15, 25, "L")
        m_obj.myCelText_ForVB("□유 (□고혈압", 75, 78, 25, 40, "L")
        m_obj.myCelText_ForVB("□당뇨", 75, 78, 40, 50, "L")
        m_obj.myCelText_ForVB("□간염", 75, 78, 50, 60, "L")
        m_obj.myCelText_ForVB("□결핵", 75, 78, 60, 70, "L")
        m_obj.myCelText_ForVB("□뇌졸증", 75, 78, 70, 80, "L")
        ' This option wraps to the next 3-unit row (78–81), and the closing bracket of the medical
        ' history list sits there too.
        m_obj.myCelText_ForVB("□기타", 78, 81, 30, 90, "L")
        m_obj.myCelText_ForVB(")", 78, 81, 94, 97, "L")

        m_obj.myCelText_ForVB("·가 족 력 : ", 81, 84, 2, 15, "C")
        m_obj.myCelText_ForVB("□무", 81, 84, 15, 25, "L")
        m_obj.myCelText_ForVB("□유   (관계: ", 81, 84, 25, 40, "L")
        m_obj.myCelText_ForVB(")", 81, 84, 49, 62, "L")

        m_obj.myCelText_ForVB("·알레르기 : ", 84, 87, 2, 15, "C")
        m_obj.myCelText_ForVB("□없음", 84, 87, 15, 25, "L")
        m_obj.myCelText_ForVB("□있음", 84, 87, 25, 35, "L")
        ' The bracket at 31–34 starts before the "있음" cell (25–35) ends, so changing that cell's
        ' width or text can make the two overlap.
        m_obj.myCelText_ForVB("(", 84, 87, 31, 34, "L")
        m_obj.myCelText_ForVB(")", 84, 87, 94, 97, "L")

        m_obj.myCelText_ForVB("·배설상태 : ", 87, 90, 2, 15, "C")
        m_obj.myCelText_ForVB("□정상", 87, 90, 15, 25, "L")
        m_obj.myCelText_ForVB("□설사", 87, 90, 25, 35, "L")
        m_obj.myCelText_ForVB("□실변", 87, 90, 35, 45, "L")
        m_obj.myCelText_ForVB("□변비(보조방법: ", 87, 90, 45, 65, "L")
        m_obj.myCelText_ForVB(")마지막배변일: ", 87, 90, 67, 87, "L")

        m_obj.myCelText_ForVB("·배뇨상태 : ", 90, 93, 2, 15, "C")
        m_obj.myCelText_ForVB("□정상", 90, 93, 15, 25, "L")
        m_obj.myCelText_ForVB("□빈뇨", 90, 93, 25, 35, "L")
        m_obj.myCelText_ForVB("□혈뇨", 90, 93, 35, 45, "L")
        m_obj.myCelText_ForVB("□배뇨곤란 (□유치도뇨 Fr : ", 90, 93, 45, 75, "L")
        m_obj.myCelText_ForVB(") □기저귀", 90, 93, 80, 91, "L")

        m_obj.myCelText_ForVB("·수면상태 : ", 93, 96, 2, 15, "C")
        m_obj.myCelText_ForVB("□정상", 93, 96, 15, 25, "L")
        m_obj.myCelText_ForVB("□불면 (보조방법 : ", 93, 96, 25, 55, "L")

        m_obj.myCelText_ForVB("·영    양 : ", 96, 99, 2, 15, "C")
        m_obj.myCelText_ForVB("□일반식", 96, 99, 15, 25, "L")
        m_obj.myCelText_ForVB("□치료식 Tube Feeding(마지막 교환일: ", 96, 99, 25, 75, "L")
        m_obj.myCelText_ForVB(" )", 96, 99, 72, 87, "L")

        m_obj.myCelText_ForVB("·기호식품 : ", 99, 102, 2, 15, "C")
        m_obj.myCelText_ForVB("음주 □무", 99, 102, 17, 32, "L")
        m_obj.myCelText_ForVB("□유 (정도: ", 99, 102, 32, 47, "L")
        m_obj.myCelText_ForVB(")    흡연 □무", 99, 102, 52, 67, "L")
        m_obj.myCelText_ForVB("□유 (정도: ", 99, 102, 67, 87, "L")
        m_obj.myCelText_ForVB(" )", 99, 102, 87, 90, "L")

        ' The physical examination section goes back to bold for its heading, then back to
        ' 10-point regular for its items.
        m_obj.Font("바탕체", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        m_obj.myCelText_ForVB("● 신체검진", 103, 107, 3, 71, "L")

        m_obj.Font("바탕체", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' The vital-sign labels are laid out in columns about 15 units wide across one row. The
        ' last label starts at 76, inside the 64–79 range of "키".
        m_obj.myCelText_ForVB("·혈압", 107, 110, 3, 19, "L")
        m_obj.myCelText_ForVB("맥박", 107, 110, 19, 34, "L")
        m_obj.myCelText_ForVB("호흡", 107, 110, 34, 49, "L")
        m_obj.myCelText_ForVB("체온", 107, 110, 49, 64, "L")
        m_obj.myCelText_ForVB("키", 107, 110, 64, 79, "L")
        m_obj.myCelText_ForVB("체중", 107, 110, 76, 89, "L")

        m_obj.myCelText_ForVB("·영       양 : ", 110, 113, 3, 18, "L")
        m_obj.myCelText_ForVB("□좋음", 110, 113, 18, 28, "L")
        m_obj.myCelText_ForVB("□보통", 110, 113, 28, 38, "L")
        m_obj.myCelText_ForVB("□나쁨", 110, 113, 38, 48, "L")

        m_obj.myCelText_ForVB("·의 식 상 태 : ", 113, 116, 3, 18, "L")
        m_obj.myCelText_ForVB("□정상", 113, 116, 18, 28, "L")
        m_obj.myCelText_ForVB("□혼돈 (□사람 ", 113, 116, 28, 43, "L")
        m_obj.myCelText_ForVB("□장소", 113, 116, 43, 53, "L")
        m_obj.myCelText_ForVB("□시간)", 113, 116, 53, 63, "L")
        m_obj.myCelText_ForVB("□혼미", 113, 116, 69, 79, "L")
        m_obj.myCelText_ForVB("□무의식", 113, 116, 79, 89, "L")

        m_obj.myCelText_ForVB("·소화기 장애 : ", 116, 119, 3, 18, "L")
        m_obj.myCelText_ForVB("□무", 116, 119, 18, 20, "L")
        ' All the options of this item share one cell from column 24 to column 80. Their spacing
        ' therefore comes only from the text itself, not from separate positions.
        m_obj.myCelText_ForVB("□유 (□연하장애,□오심,□구토,□토혈,□복부팽만,□소화장애,□인공장루,□기타) ", 116, 119, 24, 80, "L")

        m_obj.myCelText_ForVB("·호흡기 장애 : ", 119, 122, 3, 18, "L")
        m_obj.myCelText_ForVB("□무", 119, 122, 18, 28, "L")
        m_obj.myCelText_ForVB("□유 (□호흡장애, □청색증, □기침, □가래, □기타: ", 119, 122, 28, 70, "L")
        m_obj.myCelText_ForVB(")", 119, 122, 94, 97, "L")

        m_obj.myCelText_ForVB("·마비및 쇠약 : ", 122, 125, 3, 21, "L")
        m_obj.myCelText_ForVB("□무", 122, 125, 18, 28, "L")
        m_obj.myCelText_ForVB("□유 (□상지 : □좌    □우", 122, 125, 28, 58, "L")
        m_obj.myCelText_ForVB("□하지 : □좌    □우  ", 122, 125, 58, 88, "L")
        m_obj.myCelText_ForVB("기타  : ", 125, 128, 33, 88, "L")
        m_obj.myCelText_ForVB(")", 125, 128, 94, 97, "L")

        ' Rows 131–137 are left without text after this label, so the area for it stays blank
        ' before the assistive devices line.
        m_obj.myCelText_ForVB("·활 동 범 위 : ", 128, 131, 3, 21, "L")

        m_obj.myCelText_ForVB("·보 조 기 구 : ", 137, 140, 3, 21, "L")
        m_obj.myCelText_ForVB("□없음", 137, 140, 18, 28, "L")
        m_obj.myCelText_ForVB("□있음 (□보청기", 137, 140, 28, 53, "L")
        m_obj.myCelText_ForVB("□의치", 137, 140, 48, 58, "L")
        m_obj.myCelText_ForVB("□지팡이", 137, 140, 58, 68, "L")
        m_obj.myCelText_ForVB("□기타:", 137, 140, 69, 78, "L")
        m_obj.myCelText_ForVB(")", 137, 140, 94, 97, "L")

        m_obj.myCelText_ForVB("·욕       창 : ", 140, 143, 3, 21, "L")
        m_obj.myCelText_ForVB("□무", 140, 143, 18, 28, "L")
        m_obj.myCelText_ForVB("□유 (부위: ", 140, 143, 28, 58, "L")
        m_obj.myCelText_ForVB("크기:", 140, 143, 58, 86, "L")
        m_obj.myCelText_ForVB(")", 140, 143, 94, 97, "L")

        m_obj.myCelText_ForVB("·안 전 교 육 : ", 143, 146, 3, 21, "L")
        m_obj.myCelText_ForVB("□무", 143, 146, 18, 28, "L")
        m_obj.myCelText_ForVB("□유", 143, 146, 28, 38, "L")
        m_obj.myCelText_ForVB("(", 143, 146, 32, 35, "L")
        m_obj.myCelText_ForVB(")", 143, 146, 94, 97, "L")

        '로고
        Dim objImg As System.Drawing.Image = Nothing
        ' The image variable is cleared, then handed to LogoSearch. myDrawPic then draws whatever
        ' the variable holds once that call returns.
        objImg = Nothing
        cspModCommon.modCommon.LogoSearch(objImg)

        ' The logo goes in the strip from row 148 to 153, below the frame's bottom edge at 146,
        ' with columns 30–70 centring it on the page.
        m_obj.myDrawPic(objImg, 30, 148, 70, 153, 0, 0, 0, 0)
    End Sub

End Class
