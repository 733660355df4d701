' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: text, date and number helpers.
Imports MySql.Data.MySqlClient

Namespace cspModCommon
    Partial Module modCommon
        ' Escapes text for a quoted SQL literal.
        Public Function SqlStr(value As Object, Optional mode As Integer = 0) As String
            Return MySqlHelper.EscapeString(If(value Is Nothing OrElse IsDBNull(value), "", value.ToString()))
        End Function

        Public Function GetStr(value As Object, Optional mode As Integer = 0) As String
            Return SqlStr(value, mode)
        End Function

        ' Keeps only digits and letters ("2024-01-05" -> "20240105", "12:30" -> "1230").
        Public Function Mtrim(value As Object) As String
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Return New String(s.Where(Function(c) Char.IsLetterOrDigit(c)).ToArray())
        End Function

        ' yyyyMMdd -> yyyy-MM-dd
        Public Function Dtrim(value As Object) As String
            Dim s = Mtrim(value)
            If s.Length < 8 Then Return If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Return s.Substring(0, 4) & "-" & s.Substring(4, 2) & "-" & s.Substring(6, 2)
        End Function

        ' HHmm -> HH:mm
        Public Function Ttrim(value As Object) As String
            Dim s = Mtrim(value)
            If s.Length < 4 Then Return s
            Return s.Substring(0, 2) & ":" & s.Substring(2, 2)
        End Function

        Public Function TimeStr(value As Object) As String
            Return Ttrim(value)
        End Function

        ' Room code (station 3 + room 4 + bed 2): kind 1 -> room number, 2 -> room-bed.
        Public Function Bstrim(bsCode As Object, Optional kind As Object = 1) As String
            Dim s = If(bsCode Is Nothing OrElse IsDBNull(bsCode), "", bsCode.ToString().Trim())
            If s.Length < 7 Then Return s
            Dim room = s.Substring(3, 4).TrimStart("0"c)
            If Val(kind) = 2 AndAlso s.Length >= 9 Then Return room & "-" & s.Substring(7, 2).TrimStart("0"c)
            Return room
        End Function

        Public Function BsCodeConv(bsCode As Object, Optional withBed As Boolean = False) As String
            Dim s = If(bsCode Is Nothing OrElse IsDBNull(bsCode), "", bsCode.ToString().Trim())
            If s.Length < 7 Then Return s
            Return Bstrim(s, If(withBed, 2, 1)) & "호"
        End Function

        ' Fills the 0 places of a mask with the digits of value ("20240105", "0000-00-00" -> "2024-01-05").
        Public Function sFormat(value As Object, mask As String) As String
            Dim s = Mtrim(value)
            If s = "" Then Return ""
            Dim sb As New Text.StringBuilder
            Dim i = 0
            For Each m In mask
                If m = "0"c OrElse m = "#"c Then
                    If i >= s.Length Then Exit For
                    sb.Append(s(i)) : i += 1
                Else
                    If i >= s.Length Then Exit For
                    sb.Append(m)
                End If
            Next
            Return sb.ToString()
        End Function

        ' Numeric value of a text, 0 when it is not a number.
        Public Function myVal(value As Object) As Double
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Dim d As Double
            Return If(Double.TryParse(value.ToString().Replace(",", "").Trim(), d), d, 0)
        End Function

        Public Function NumFormat(value As Object) As String
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Return New String(s.Where(Function(c) Char.IsDigit(c)).ToArray())
        End Function

        ' "yyyyMMdd[HHmm[ss]]" or any date text -> Date; def when empty or invalid.
        Public Function getDate(value As Object, Optional def As Date = Nothing) As Date
            If value Is Nothing OrElse IsDBNull(value) Then Return def
            If TypeOf value Is Date Then Return CDate(value)
            Dim s = Mtrim(value)
            Dim fmts = {"yyyyMMddHHmmss", "yyyyMMddHHmm", "yyyyMMdd"}
            Dim d As Date
            For Each f In fmts
                If s.Length = f.Length AndAlso Date.TryParseExact(s, f, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Next
            If Date.TryParse(value.ToString(), d) Then Return d
            Return def
        End Function

        ' Birthday (yyyyMMdd) from a resident number (YYMMDD-Gxxxxxx).
        Public Function birthDaySeek(jumin As Object) As String
            Dim s = NumFormat(jumin)
            If s.Length < 7 Then Return ""
            Dim century As String
            Select Case s(6)
                Case "1"c, "2"c, "5"c, "6"c : century = "19"
                Case "3"c, "4"c, "7"c, "8"c : century = "20"
                Case Else : century = "18"
            End Select
            Return century & s.Substring(0, 6)
        End Function

        Public Function sexSeek(jumin As Object) As String
            Dim s = NumFormat(jumin)
            If s.Length < 7 Then Return ""
            Return If(Val(s(6)) Mod 2 = 1, "M", "F")
        End Function

        ' Age in full years at ymd.
        Public Function AgeCalculate2(ymd As Object, birthday As Object) As Integer
            Dim b = getDate(birthday, Date.MinValue)
            Dim d = getDate(ymd, Date.Today)
            If b = Date.MinValue Then Return 0
            Dim a = d.Year - b.Year
            If d.Month < b.Month OrElse (d.Month = b.Month AndAlso d.Day < b.Day) Then a -= 1
            Return Math.Max(a, 0)
        End Function

        ' Age as "yyymmm" (years and months, "004009" = 4 years 9 months); callers take Val(Left(…, 3)) for years.
        Public Function AgeCalculate(ymd As Object, birthday As Object) As String
            Dim b = getDate(birthday, Date.MinValue)
            If b = Date.MinValue Then Return ""
            Dim d = getDate(ymd, Date.Today)
            Dim m = (d.Year - b.Year) * 12 + d.Month - b.Month
            If d.Day < b.Day Then m -= 1
            m = Math.Max(m, 0)
            Return Format(m \ 12, "000") & Format(m Mod 12, "000")
        End Function

        Public Function NaiGaesan(ymd As Object, jumin As Object) As String
            Return AgeCalculate(ymd, birthDaySeek(jumin))
        End Function

        ' Days in month.
        Public Function NalsuGaesan2(yyyy As Object, mm As Object) As Integer
            Return Date.DaysInMonth(CInt(Val(yyyy)), CInt(Val(mm)))
        End Function

        ' Days from fromYmd to toYmd.
        Public Function GetDaysBySpecificDate(fromYmd As Object, toYmd As Object) As Integer
            Return CInt((getDate(toYmd, Date.Today).Date - getDate(fromYmd, Date.Today).Date).TotalDays)
        End Function

        ' Item idx of an array or list, or the default when out of range.
        Public Function [get](Of T)(list As Object, idx As Integer) As T
            Dim l = TryCast(list, IList)
            If l Is Nothing OrElse idx < 0 OrElse idx >= l.Count OrElse l(idx) Is Nothing Then Return Nothing
            Return CType(l(idx), T)
        End Function

        Public Function ImgLoad(bytes As Byte()) As Image
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Using ms As New IO.MemoryStream(bytes)
                Return New Bitmap(Image.FromStream(ms))
            End Using
        End Function

        Public Sub DoEvents(Optional times As Integer = 1)
            For i = 1 To Math.Max(times, 1)
                Application.DoEvents()
            Next
        End Sub

    End Module

    Public Class DateUtils
        ' The first day of each month from startDate's month to endDate's month.
        Public Shared Iterator Function LoopMonthRange(startDate As Date, endDate As Date) As IEnumerable(Of Date)
            Dim d As New Date(startDate.Year, startDate.Month, 1)
            While d <= endDate
                Yield d
                d = d.AddMonths(1)
            End While
        End Function
    End Class

    Public Class CsString
        ' Plain text as an RTF document.
        Public Shared Function GetRtf(text As String) As String
            Using rtb As New RichTextBox
                rtb.Text = If(text, "")
                Return rtb.Rtf
            End Using
        End Function
    End Class

    Public Class CalculateUtils
        Public Shared Function CalculateBMI(weight As Object, height As Object) As String
            Dim w = Val(weight), h = Val(height) / 100
            If w <= 0 OrElse h <= 0 Then Return ""
            Return Format(w / (h * h), "0.0")
        End Function
    End Class
End Namespace
