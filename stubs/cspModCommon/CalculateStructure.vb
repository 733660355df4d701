' Replacement for the maker's libraries cspCalculateStructure / CalculateStructure, written from their callers in lannoLia:
' plain records of a visit (jr), an order (jy), a stay (itt), a history row (dd) and a drug master row (wys).
Namespace cspCalculateStructure
    ''' <summary>
    ''' Field-only structures nested in one class, with no methods or checks: each field keeps its
    ''' type's default (Nothing for strings, zero for numbers) until a caller sets it.
    ''' </summary>
    Public Class clsCalculateStructure
        Public Structure jrRecord
            Public Auto As Long
            Public Saup, Chart, Suname, Ymd, Yuhyung, Jinchal, Sex, Age, Pulv, Gyobu, Jr3, Jr4, Weibgu As String
        End Structure

        Public Structure ittRecord
            Public Bscode, FIbymd, Teymd As String
        End Structure

        Public Structure jyRecord
            Public Auto, jrAuto, mcAuto As Long
            Public Ilto, Haesu, Chongto, OrderChongto, BaseIlto, bIlto, dIlto, lIlto, mIlto, rIlto As Double
            Public Danga, Kumak, Jumsu, NotJumsu, AddPct, MinusPct As Double
            Public Dup As Integer
            Public Saup, Ymd, Yuhyung, Jinchal, ysCode, Myung, gubun, Gu, hCode, mCode, bCode, dCode, jCode, seCode, spCode, dpCode, dpGubun, yCode As String
            Public Wecode, Yongbup, Chamgo, Bs, DC, JGubun, OrderDay, ActingTime, Changeymd, ChangeOrder, Etc2, jyEtc2, jyEtc15, Username As String
            Public Basis, Chim, Hyul1, Hyul2, Hyul3, Htoyak, NotPulv, TewonYak, Age, AgeDanwi, Amp, Bigup, Bohoon, Dur, Extendcode, Gasan, Giwang As String
            Public Gumsaymd, Gyobu, Jy1, Jy5, Jy6, Jy7, Jy8, Jy12, Jy13, Jy14, Jy15, NotLDRG, Send, Simya, Sungbun, SutakKiho, Sutakgu, Tejang As String
            Public Yakgu, Yewe, Yoyangno, ghChk, gsChk, maChk, naiChk, noinChk, smChk, weChk, xrayChk, ycodeChk, ybChasu As String
        End Structure

        Public Structure ddRecord
            Public Auto As Long
            Public Code, Myung, Ymd, Gyobu, Yongbup, Gupyeo, Yewe, Jinchal, Gubun As String
            Public Chongto, Ilto, Haesu As Double
        End Structure

        Public Structure wysRecord
            Public ReadResult As String
            Public Code, korMyung, hCode, mCode, buCode, yCode, dCode, spCode, Gu, Yongbup, Yakgu, Yewe, Yoyangno, Sungbun, Sutakgu, Tejang As String
            Public Age, ageDanwi, Amp, Bigup, Bohoon, Dur, Gasan, extendCode, ghChk, maChk, naiChk, noinChk, notJumsu, notLDRG, smChk, weChk, xrayChk, ycodeChk As String
            Public Wys2, Wys3, Wys12 As String
            Public Danga, addPct, minusPct As Double
        End Structure

        Public Structure PatientDataForGan
            Public Saup, Chart, SuName, Ymd, Ibymd, Yuhyung, Jinchal, Weibgu As String
        End Structure
    End Class
End Namespace
