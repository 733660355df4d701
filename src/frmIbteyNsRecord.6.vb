' Prints the admission nursing record onto a single page by writing every field of
' NursingRecordData at fixed numeric positions through one clsDrawPrint object. Free text is drawn
' in 10-point regular type. Coded choices are shown as a check mark in 12-point bold over the box
' that matches the stored code. o.Font changes the style for every later draw call, so each block
' sets its own font before drawing, and moving a block can change how it prints. All codes are
' strings: a single-choice field holds one digit, while a multi-flag field holds one character per
' box, read by position with Left and Mid.
Imports cspDrawPrint
Imports lannoLia.Controller.입퇴원간호기록지
Imports lannoLia.Model.입퇴원간호기록지
Imports VB = Microsoft.VisualBasic

Partial Public Class frmIbteyNsRecord : Inherits DevComponents.DotNetBar.OfficeForm
    Implements IIbteyNsRecord

    ''' <summary>
    ''' Draws the whole page in one pass, using e only to set up o. It returns nothing and does not
    ''' touch e.HasMorePages, so paging is left to its caller. Each value is read as a string. A
    ''' code that matches no branch leaves its boxes blank rather than raising an error.
    ''' </summary>
    Private Sub IbteyNsRecordD(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Ibymd As String
        Dim strTemp As String
        ' Scratch array reused by the two multi-line fields, Jujung and Hbumwi. Each use replaces
        ' it with a fresh Split result before it is resized.
        Dim arrTemp() As String
        Dim o As New clsDrawPrint
        ' Binds the drawer to the page being printed. This must come before any Font or
        ' myCelText_ForVB call, because all later drawing goes through o.
        o.Set_Position(e, 100, 155, 0, 0)
        ' Chart number, name and age/sex use 12-point regular type, unlike the check marks further
        ' down, which use 12-point bold.
        o.Font("바탕", 12, FontStyle.Regular, GraphicsUnit.Point, 1)
        o.myCelText_ForVB(NursingRecordData.Chart, 11, 15, 70, 90, "L", 0, 0,, -1,, 0.45)
        o.myCelText_ForVB(NursingRecordData.Suname, 16, 20, 65, 80, "L", 0, 0,, -1,, 0.45)
        ' Ibymd is reused. First it holds the age and sex joined by a slash, then it is
        ' overwritten with the formatted admission date.
        Ibymd = NursingRecordData.Nai & "/" & NursingRecordData.Sex
        o.myCelText_ForVB(Ibymd, 16, 20, 87, 94, "L", 0, 0,, -1,, 0.45)
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Treats Ibymd as an eight-character year-month-day string. Characters 1–4, 5–6 and 7–8
        ' are cut out and joined with the year, month and day words. A shorter value gives short
        ' or empty pieces, since Left returns the whole string and Mid returns an empty string
        ' once its start passes the end.
        Ibymd = Microsoft.VisualBasic.Left(NursingRecordData.Ibymd, 4) & " 년 " & VB.Mid(NursingRecordData.Ibymd, 5, 2) & " 월 " & VB.Mid(NursingRecordData.Ibymd, 7, 2) & " 일"
        o.myCelText_ForVB(Ibymd, 27, 30, 14, 86, "L", 0, 0,, -1,, 0.45)

        '결혼여부
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Single-choice groups all work alike: the stored code picks one box and draws a check
        ' mark there. Boxes of one group share the first pair of position numbers and differ only
        ' in the second pair. An empty or unlisted value draws nothing for the group.
        If NursingRecordData.Marry = "0" Then
            o.myCelText_ForVB("√", 29, 32, 13, 16, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Marry = "1" Then
            o.myCelText_ForVB("√", 29, 32, 23, 26, "C", 0, 0,, -1,, 0.45)
        End If
        '교육정도
        If NursingRecordData.Edu = "0" Then
            ' Education has six codes, "0" to "5". The box for "5" sits further right (81–84) than
            ' the even spacing of the other five.
            o.myCelText_ForVB("√", 29, 32, 43, 46, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Edu = "1" Then
            o.myCelText_ForVB("√", 29, 32, 48, 51, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Edu = "2" Then
            o.myCelText_ForVB("√", 29, 32, 55, 58, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Edu = "3" Then
            o.myCelText_ForVB("√", 29, 32, 62, 65, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Edu = "4" Then
            o.myCelText_ForVB("√", 29, 32, 69, 72, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Edu = "5" Then
            o.myCelText_ForVB("√", 29, 32, 81, 84, "C", 0, 0,, -1,, 0.45)
        End If
        '입원경로
        If NursingRecordData.Ibkyung = "0" Then
            ' Admission route codes run "0" to "4". The gap between the box for "3" (44–47) and
            ' the box for "4" (67–70) is where the Ibtahos text is written, at 54–66.
            o.myCelText_ForVB("√", 38, 41, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibkyung = "1" Then
            o.myCelText_ForVB("√", 38, 41, 24, 27, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibkyung = "2" Then
            o.myCelText_ForVB("√", 38, 41, 34, 37, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibkyung = "3" Then
            o.myCelText_ForVB("√", 38, 41, 44, 47, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibkyung = "4" Then
            o.myCelText_ForVB("√", 38, 41, 67, 70, "C", 0, 0,, -1,, 0.45)
        End If
        '입원타병원
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Ibtahos is drawn with no empty check and whatever route code is set, in the 10-point
        ' regular font chosen just above.
        o.myCelText_ForVB(NursingRecordData.Ibtahos, 39, 42, 54, 66, "L", 0, 0)
        '운전휠체어
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' The font goes back to bold here; otherwise the 10-point regular setting would still
        ' apply to the following check marks.
        If NursingRecordData.Webufilm = "0" Then
            o.myCelText_ForVB("√", 38, 41, 83, 86, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Webufilm = "1" Then
            o.myCelText_ForVB("√", 38, 41, 87, 90, "C", 0, 0,, -1,, 0.45)
        End If
        '입원방법
        If NursingRecordData.Ibbang = "0" Then
            ' Admission method codes run "0" to "3". The first two boxes span one unit in the
            ' second pair of numbers, while the last two span three.
            o.myCelText_ForVB("√", 41, 44, 15, 16, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibbang = "1" Then
            o.myCelText_ForVB("√", 41, 44, 25, 26, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibbang = "2" Then
            o.myCelText_ForVB("√", 41, 44, 34, 37, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Ibbang = "3" Then
            o.myCelText_ForVB("√", 41, 44, 44, 47, "C", 0, 0,, -1,, 0.45)
        End If
        '입원일자
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' The date is written only when Balymd is not empty. VB string comparison treats Nothing
        ' as equal to "", so a Nothing value is skipped too. Unlike Lastbesul and Sikdanymd below,
        ' no length check is made, so a value of any length is cut at positions 4, 6 and 8.
        If Not NursingRecordData.Balymd = "" Then
            o.myCelText_ForVB(Microsoft.VisualBasic.Left(NursingRecordData.Balymd, 4) & " - " & VB.Mid(NursingRecordData.Balymd, 5, 2) & " - " & VB.Mid(NursingRecordData.Balymd, 7, 2), 45, 48, 24, 47, "L", 0, 0,, -1,, 0.45)
        End If
        '주증상4
        strTemp = NursingRecordData.Jujung
        '주어진 문자열을 어떤 문자열을 기준으로 하여 나눠줌
        arrTemp = Microsoft.VisualBasic.Split(strTemp, vbNewLine)
        'arrTemp 배열의 크기를 8개로 변환
        ReDim Preserve arrTemp(7)
        ' After the Split and ReDim Preserve above, the array has exactly eight slots. A
        ' three-line text fills slots 0–2 and leaves slots 3–7 as Nothing, and lines past the
        ' eighth are dropped. Each slot gets its own row, with the first pair of numbers stepping
        ' by three.
        o.myCelText_ForVB(arrTemp(0), 48, 51, 24, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(1), 51, 54, 24, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(2), 54, 57, 24, 97, "L", 0, 0)
        ' The fourth row ends at 89 instead of 97, so its line has less width than the others.
        o.myCelText_ForVB(arrTemp(3), 57, 60, 24, 89, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(4), 60, 63, 24, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(5), 63, 66, 24, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(6), 66, 69, 24, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(7), 69, 72, 24, 97, "L", 0, 0)
        '입원시통증
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Yes/no pair drawn in the 12-point bold font set on the line above.
        If NursingRecordData.Tuyak = "0" Then
            o.myCelText_ForVB("√", 71, 74, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Tuyak = "1" Then
            o.myCelText_ForVB("√", 71, 74, 24, 27, "C", 0, 0,, -1,, 0.45)
        End If
        '통증정도
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Tuyakjong is written only when not empty, in the regular font set just before.
        If Not NursingRecordData.Tuyakjong = "" Then
            o.myCelText_ForVB(NursingRecordData.Tuyakjong, 72, 75, 43, 97, "L", 0, 0)
        End If

        '현증상 출력
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Kwa is a flag string read by position. Character 1 chooses between two boxes: "0" marks
        ' the first, and anything else, even a letter, marks the second. Characters 2–7 are
        ' independent boxes, each marked only when it is "1". For example, "0101001" marks the
        ' first box plus the boxes for characters 2, 4 and 7. In a shorter string the missing
        ' positions stay unchecked.
        If Not NursingRecordData.Kwa = "" Then
            If Microsoft.VisualBasic.Left(NursingRecordData.Kwa, 1) = "0" Then
                o.myCelText_ForVB("√", 74, 77, 14, 17, "C", 0, 0,, -1,, 0.45)
            Else
                o.myCelText_ForVB("√", 74, 77, 22, 30, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 74, 77, 30, 32, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 74, 77, 39, 42, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 74, 77, 49, 52, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 74, 77, 59, 62, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 6, 1) = "1" Then
                o.myCelText_ForVB("√", 74, 77, 69, 72, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Kwa, 7, 1) = "1" Then
                ' Character 7 drops to the next row (77–80) instead of continuing along row 74–77.
                o.myCelText_ForVB("√", 77, 80, 30, 32, "C", 0, 0,, -1,, 0.45)
            End If

        End If
        '히스토리
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Histext is prefixed with a colon and spaces, and is written only when not empty.
        If Not NursingRecordData.Histext = "" Then
            o.myCelText_ForVB(":  " & NursingRecordData.Histext, 78, 81, 37, 96, "L", 0, 0)
        End If
        '가족력
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Family code "0" or "1" picks one box. The Familykwa text after it is drawn in regular
        ' type without an empty check.
        If NursingRecordData.Family = "0" Then
            o.myCelText_ForVB("√", 80, 83, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Family = "1" Then
            o.myCelText_ForVB("√", 80, 83, 24, 27, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        o.myCelText_ForVB(NursingRecordData.Familykwa, 81, 84, 37, 49, "L", 0, 0)
        '알레르기
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Allergy is a yes/no pair. Its Altext detail below is drawn only when not empty.
        If NursingRecordData.Allergy = "0" Then
            o.myCelText_ForVB("√", 83, 86, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Allergy = "1" Then
            o.myCelText_ForVB("√", 83, 86, 24, 27, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        If Not NursingRecordData.Altext = "" Then
            o.myCelText_ForVB(NursingRecordData.Altext, 84, 87, 32, 97, "L", 0, 0)
        End If
        '흡연여부
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Besul holds four independent flags in characters 1–4, each marked when "1". Unlike Kwa,
        ' character 1 is not an either/or choice, so any mix of boxes can show. For example,
        ' "1010" marks the first and third boxes.
        If Not NursingRecordData.Besul = "" Then
            If Microsoft.VisualBasic.Left(NursingRecordData.Besul, 1) = "1" Then
                o.myCelText_ForVB("√", 86, 89, 14, 17, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Besul, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 86, 89, 24, 27, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Besul, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 86, 89, 34, 37, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Besul, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 86, 89, 44, 47, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Besulbojo is drawn unconditionally, in the regular font set on the line above.
        o.myCelText_ForVB(NursingRecordData.Besulbojo, 87, 90, 60, 67, "L", 0, 0)
        If Not NursingRecordData.Lastbesul = "" Then
            ' The date is formatted only when Lastbesul is exactly eight characters long; any
            ' other length prints nothing. An eight-character value is cut into 4, 2 and 2
            ' characters joined with hyphens.
            If Len(NursingRecordData.Lastbesul) = 8 Then
                o.myCelText_ForVB(Microsoft.VisualBasic.Left(NursingRecordData.Lastbesul, 4) & "-" & VB.Mid(NursingRecordData.Lastbesul, 5, 2) & "-" & VB.Mid(NursingRecordData.Lastbesul, 7, 2), 87, 90, 80, 91, "L", 0, 0,, -1,, 0.45)
            End If
        End If

        '음주여부
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Benyo is read like Besul but with six flag characters, and string position does not
        ' follow page order. Characters 1, 2, 3, 5 and 6 fill boxes from left to right, while
        ' character 4 lands in the rightmost box (81–84). Reordering these blocks leaves the
        ' output unchanged; changing which character maps to which box does not.
        If Not NursingRecordData.Benyo = "" Then
            If Microsoft.VisualBasic.Left(NursingRecordData.Benyo, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 14, 17, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Benyo, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 24, 27, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Benyo, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 34, 37, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Benyo, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 44, 47, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Benyo, 6, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 56, 58, "C", 0, 0,, -1,, 0.45)
            End If
            ' Character 4 maps to the rightmost box, beyond the boxes for characters 5 and 6.
            If VB.Mid(NursingRecordData.Benyo, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 89, 92, 81, 84, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Benyofr is drawn unconditionally in regular type.
        o.myCelText_ForVB(NursingRecordData.Benyofr, 90, 93, 70, 80, "L", 0, 0)
        '수면여부
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Sleep is a yes/no pair in bold.
        If NursingRecordData.Sleep = "0" Then
            o.myCelText_ForVB("√", 92, 95, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Sleep = "1" Then
            o.myCelText_ForVB("√", 92, 95, 24, 27, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' The closing parenthesis always prints. With Sleepbojo present, " )" is appended to the
        ' text starting at 42. When it is empty, only " )" is drawn, starting further right at 62,
        ' with an extra -1 argument the filled case does not pass.
        If Not NursingRecordData.Sleepbojo = "" Then
            o.myCelText_ForVB(NursingRecordData.Sleepbojo & " )", 93, 96, 42, 91, "L", 0, 0)
        Else
            o.myCelText_ForVB(" )", 93, 96, 62, 91, "L", 0, 0,, -1)
        End If
        '식단
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Sikdan is a yes/no pair in bold.
        If NursingRecordData.Sikdan = "0" Then
            o.myCelText_ForVB("√", 95, 98, 14, 17, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Sikdan = "1" Then
            o.myCelText_ForVB("√", 95, 98, 24, 27, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        If Not NursingRecordData.Sikdanymd = "" Then
            ' Same rule as Lastbesul: only an exactly eight-character value is printed, split
            ' 4-2-2 with hyphens.
            If Len(NursingRecordData.Sikdanymd) = 8 Then
                o.myCelText_ForVB(Microsoft.VisualBasic.Left(NursingRecordData.Sikdanymd, 4) & "-" & VB.Mid(NursingRecordData.Sikdanymd, 5, 2) & "-" & VB.Mid(NursingRecordData.Sikdanymd, 7, 2), 96, 99, 58, 72, "L", 0, 0,, -1,, 0.45)
            End If
        End If
        '음료수
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Drink and Smoke share the row range 98–101. The drink boxes sit at the left and the
        ' smoke boxes at 61–69, and each is followed by its count text in regular type.
        If NursingRecordData.Drink = "0" Then
            o.myCelText_ForVB("√", 98, 101, 21, 23, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Drink = "1" Then
            o.myCelText_ForVB("√", 98, 101, 31, 34, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        o.myCelText_ForVB(NursingRecordData.Drinksu, 99, 102, 43, 52, "L", 0, 0)
        '흡연수
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        If NursingRecordData.Smoke = "0" Then
            o.myCelText_ForVB("√", 98, 101, 61, 63, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Smoke = "1" Then
            o.myCelText_ForVB("√", 98, 101, 67, 69, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Smokesu and the six vital-sign values after it all use the 10-point regular font set on
        ' the line above. The vital signs are each prefixed with ": " and drawn even when empty,
        ' so the colon always shows.
        o.myCelText_ForVB(NursingRecordData.Smokesu, 99, 102, 78, 87, "L", 0, 0)
        '활력징후-------------------------------
        '혈압
        o.myCelText_ForVB(": " & NursingRecordData.Hyulab, 107, 110, 9, 19, "L", 0, 0)
        '맥박
        o.myCelText_ForVB(": " & NursingRecordData.Mekbak, 107, 110, 23, 34, "L", 0, 0)
        '호흡
        o.myCelText_ForVB(": " & NursingRecordData.Hohb, 107, 110, 38, 49, "L", 0, 0)
        '체온
        o.myCelText_ForVB(": " & NursingRecordData.Cheon, 107, 110, 53, 64, "L", 0, 0)
        '키
        o.myCelText_ForVB(": " & NursingRecordData.Height, 107, 110, 66, 79, "L", 0, 0)
        '몸무게
        o.myCelText_ForVB(": " & NursingRecordData.Weight, 107, 110, 81, 90, "L", 0, 0)
        '영양도
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Youngyang has three codes, "0" to "2", drawn in the bold font set just above.
        If NursingRecordData.Youngyang = "0" Then
            o.myCelText_ForVB("√", 109, 112, 17, 20, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Youngyang = "1" Then
            o.myCelText_ForVB("√", 109, 112, 27, 30, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Youngyang = "2" Then
            o.myCelText_ForVB("√", 109, 112, 37, 40, "C", 0, 0,, -1,, 0.45)
        End If
        '배설
        '대변
        If Not NursingRecordData.Usik = "" Then
            ' Usik character 1 is a four-way choice, "0" to "3". The boxes for "2" and "3" (68–71,
            ' 78–81) lie to the right of the boxes for characters 2–4 (35–55), so page order does
            ' not follow the code. Any other first character marks none of the four.
            If Microsoft.VisualBasic.Left(NursingRecordData.Usik, 1) = "0" Then
                o.myCelText_ForVB("√", 112, 115, 17, 20, "C", 0, 0,, -1,, 0.45)
            ElseIf Microsoft.VisualBasic.Left(NursingRecordData.Usik, 1) = "1" Then
                o.myCelText_ForVB("√", 112, 115, 27, 30, "C", 0, 0,, -1,, 0.45)
            ElseIf Microsoft.VisualBasic.Left(NursingRecordData.Usik, 1) = "2" Then
                o.myCelText_ForVB("√", 112, 115, 68, 71, "C", 0, 0,, -1,, 0.45)
            ElseIf Microsoft.VisualBasic.Left(NursingRecordData.Usik, 1) = "3" Then
                o.myCelText_ForVB("√", 112, 115, 78, 81, "C", 0, 0,, -1,, 0.45)
            End If
            ' Characters 2–4 are independent flags, each checked only when "1".
            If VB.Mid(NursingRecordData.Usik, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 112, 115, 35, 38, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Usik, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 112, 115, 42, 45, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Usik, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 112, 115, 52, 55, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        '소장
        If Not NursingRecordData.Sojang = "" Then
            ' Sojang follows the Kwa pattern. Character 1 is either "0" or anything else, and
            ' characters 2–9 are independent flags along one row.
            If Microsoft.VisualBasic.Left(NursingRecordData.Sojang, 1) = "0" Then
                o.myCelText_ForVB("√", 115, 118, 17, 20, "C", 0, 0,, -1,, 0.45)
            Else
                o.myCelText_ForVB("√", 115, 118, 23, 26, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 29, 32, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 39, 41, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 46, 48, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 52, 55, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 6, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 58, 62, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 7, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 68, 72, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 8, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 78, 81, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Sojang, 9, 1) = "1" Then
                o.myCelText_ForVB("√", 115, 118, 88, 92, "C", 0, 0,, -1,, 0.45)
            End If

        End If
        '3째
        If Not NursingRecordData.Hojang = "" Then
            ' Hojang uses the same pattern with flags in characters 2–6. Its Hojangkita text is
            ' drawn afterwards, unconditionally, at 75–96.
            If Microsoft.VisualBasic.Left(NursingRecordData.Hojang, 1) = "0" Then
                o.myCelText_ForVB("√", 118, 121, 17, 20, "C", 0, 0,, -1,, 0.45)
            Else
                o.myCelText_ForVB("√", 118, 121, 27, 30, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Hojang, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 118, 121, 33, 35, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Hojang, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 118, 121, 44, 46, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Hojang, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 118, 121, 53, 56, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Hojang, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 118, 121, 59, 64, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Hojang, 6, 1) = "1" Then
                o.myCelText_ForVB("√", 118, 121, 68, 71, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        o.myCelText_ForVB(NursingRecordData.Hojangkita, 119, 122, 75, 96, "L", 0, 0)
        '요변
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        If Not NursingRecordData.Mabi = "" Then
            ' Mabi uses the same pattern with flags in characters 2–7, all on row 121–124.
            If Microsoft.VisualBasic.Left(NursingRecordData.Mabi, 1) = "0" Then
                o.myCelText_ForVB("√", 121, 124, 17, 20, "C", 0, 0,, -1,, 0.45)
            Else
                o.myCelText_ForVB("√", 121, 124, 27, 30, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 33, 35, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 40, 44, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 48, 52, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 57, 60, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 6, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 66, 69, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Mabi, 7, 1) = "1" Then
                o.myCelText_ForVB("√", 121, 124, 73, 76, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Mabitext is drawn only when not empty, on row 125–128 below the Mabi boxes.
        If Not NursingRecordData.Mabitext = "" Then
            o.myCelText_ForVB(NursingRecordData.Mabitext, 125, 128, 40, 97, "L", 0, 0)
        End If  '요평가
        ' Hbumwi is split on line breaks and resized to four slots, but only slots 0–2 are drawn,
        ' on three rows. Anything from the fourth line on is not printed.
        strTemp = NursingRecordData.Hbumwi
        arrTemp = Microsoft.VisualBasic.Split(strTemp, vbNewLine)
        ReDim Preserve arrTemp(3)
        o.myCelText_ForVB(arrTemp(0), 128, 131, 18, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(1), 131, 134, 18, 97, "L", 0, 0)
        o.myCelText_ForVB(arrTemp(2), 134, 137, 18, 97, "L", 0, 0)
        '보행
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        If Not NursingRecordData.Bogigu = "" Then
            ' Bogigu uses the character-1 choice plus flags in characters 2–5. Bogigukita follows
            ' in regular type without an empty check.
            If Microsoft.VisualBasic.Left(NursingRecordData.Bogigu, 1) = "0" Then
                o.myCelText_ForVB("√", 136, 139, 17, 20, "C", 0, 0,, -1,, 0.45)
            Else
                o.myCelText_ForVB("√", 136, 139, 27, 30, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Bogigu, 2, 1) = "1" Then
                o.myCelText_ForVB("√", 136, 139, 35, 38, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Bogigu, 3, 1) = "1" Then
                o.myCelText_ForVB("√", 136, 139, 47, 51, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Bogigu, 4, 1) = "1" Then
                o.myCelText_ForVB("√", 136, 139, 57, 60, "C", 0, 0,, -1,, 0.45)
            End If
            If VB.Mid(NursingRecordData.Bogigu, 5, 1) = "1" Then
                o.myCelText_ForVB("√", 136, 139, 68, 71, "C", 0, 0,, -1,, 0.45)
            End If
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        o.myCelText_ForVB(NursingRecordData.Bogigukita, 137, 140, 76, 95, "L", 0, 0)

        ' Bold is set again; otherwise the regular font from Bogigukita would apply to the
        ' Yokchang check marks.
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        '욕창
        If NursingRecordData.Yokchang = "0" Then
            o.myCelText_ForVB("√", 139, 142, 17, 20, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Yokchang = "1" Then
            o.myCelText_ForVB("√", 139, 142, 27, 30, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' Yokchangbu and Yokchangc are both drawn unconditionally, side by side on the same row,
        ' at 38–58 and 63–96.
        o.myCelText_ForVB(NursingRecordData.Yokchangbu, 140, 143, 38, 58, "L", 0, 0)
        o.myCelText_ForVB(NursingRecordData.Yokchangc, 140, 143, 63, 96, "L", 0, 0)
        '안전
        o.Font("바탕", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' Anjun is the last yes/no pair. Its text is written only when Anjunkita is not empty, and
        ' the method ends without resetting the font.
        If NursingRecordData.Anjun = "0" Then
            o.myCelText_ForVB("√", 142, 145, 17, 20, "C", 0, 0,, -1,, 0.45)
        ElseIf NursingRecordData.Anjun = "1" Then
            o.myCelText_ForVB("√", 142, 145, 27, 30, "C", 0, 0,, -1,, 0.45)
        End If
        o.Font("바탕", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        If Not NursingRecordData.Anjunkita = "" Then
            o.myCelText_ForVB(NursingRecordData.Anjunkita, 143, 146, 33, 96, "L", 0, 0)
        End If
    End Sub
End Class
