Imports ComPublic.Com
Imports cspModCommon.modCommon

''' <summary>
''' Holds one ctl row with its admission dates and lengths of stay, plus Jumin, Birth and Jinchal
''' looked up from other sources.
''' </summary>
Public Class ctlModel

    Public Property Chart As String
    Public Property Jumin As String
    Public Property SuName As String
    Public Property InsertYmd As String
    Public Property RemoveYmd As String
    Public Property YujiPeriod As Integer
    Public Property bsCode As String
    Public Property IbYmd As String
    Public Property TeYmd As String
    Public Property Gender As String
    Public Property Age As String
    Public Property Birth As String
    Public Property Jinchal As String
    Public Property Days As Integer             '특정 날짜에서의 입원일수
    Public Property TotalDays As Integer

    Public Sub New(dr As DataRow, Ymd As String)
        Me.Chart = dr("ctl_chart")
        If dr("ctl_chart") <> "" Then
            ' Birth is derived from the Jumin found here, so these two lookups must stay in this
            ' order.
            Me.Jumin = wjJuminSeek(dr("ctl_chart"), "")
            Me.Birth = birthDaySeek(Me.Jumin)
        Else
            Me.Jumin = ""
            Me.Birth = ""
        End If
        Me.SuName = dr("ctl_suname")
        Me.InsertYmd = dr("ctl_insertymd")  '입원일자
        Me.RemoveYmd = dr("ctl_removeymd")  '퇴원일자
        Me.bsCode = dr("ctl_bscode")        '진료과

        ' Hyphens are stripped so RemoveYmd matches the hyphen-free form expected in Ymd, and the
        ' replaced Ymd is also used for the jinchal lookup below.
        If Me.RemoveYmd <> "" Then Ymd = Replace(Me.RemoveYmd, "-", "") '퇴원했을 경우 퇴원일과 입력날자 쪽에 입력된 날짜를 비교
        ' Adding one counts the admission day itself, so a day count of 0 becomes 1.
        Me.YujiPeriod = Val(GetDaysBySpecificDate(dr("ctl_insertymd"), Ymd)) + 1                          '입원일부터 입원 경과일수

        Me.IbYmd = dr("ctl_ibymd")
        Me.Gender = dr("ctl_gender")
        Me.Age = dr("ctl_age")

        Me.Jinchal = bshJinchalSeek(myCon, Me.Chart, Me.IbYmd, Ymd)   '진찰명

        Me.Days = dr("days")                '입력날짜와 입원일과의 차이
        Me.TotalDays = dr("Totaldays")      '입원일부터 퇴원일까지 날자수
    End Sub

End Class
