Imports System.Globalization

''' <summary>
''' 公历转农历。nlgl gives the lunar month and day in the form the MEMBER.Lunar_Calendar column is
''' saved in (AddMember1, MemberDetails, Member1): the month char, "月", then the two-char day, for
''' example "正月初一" or "冬月廿三". A leap month has the same name as the month before it.
''' nly gives the lunar year as its stem-branch name, for example "丙午年".
''' </summary>
Public Class Turndate

    Private Shared ReadOnly nlCalendar As New ChineseLunisolarCalendar
    Private Shared ReadOnly yueming() As String = {"正", "二", "三", "四", "五", "六", "七", "八", "九", "十", "冬", "腊"}
    Private Shared ReadOnly riming() As String = {"初一", "初二", "初三", "初四", "初五", "初六", "初七", "初八", "初九", "初十", _
        "十一", "十二", "十三", "十四", "十五", "十六", "十七", "十八", "十九", "二十", _
        "廿一", "廿二", "廿三", "廿四", "廿五", "廿六", "廿七", "廿八", "廿九", "三十"}
    Private Shared ReadOnly tiangan() As String = {"甲", "乙", "丙", "丁", "戊", "己", "庚", "辛", "壬", "癸"}
    Private Shared ReadOnly dizhi() As String = {"子", "丑", "寅", "卯", "辰", "巳", "午", "未", "申", "酉", "戌", "亥"}

    ''' <summary>
    ''' Every caller passes False for both flags; that is the only form made.
    ''' </summary>
    Public Function nlgl(ByVal gongli As Date, ByVal flag1 As Boolean, ByVal flag2 As Boolean) As String
        Dim nian As Integer = nlCalendar.GetYear(gongli)
        Dim yue As Integer = nlCalendar.GetMonth(gongli)
        Dim leap As Integer = nlCalendar.GetLeapMonth(nian)
        ' In a leap year the months after the leap month are numbered one higher.
        If leap > 0 AndAlso yue >= leap Then yue = yue - 1
        Return yueming(yue - 1) & "月" & riming(nlCalendar.GetDayOfMonth(gongli) - 1)
    End Function

    Public Function nly(ByVal gongli As Date) As String
        Dim ganzhi As Integer = nlCalendar.GetSexagenaryYear(gongli)
        Return tiangan(nlCalendar.GetCelestialStem(ganzhi) - 1) & dizhi(nlCalendar.GetTerrestrialBranch(ganzhi) - 1) & "年"
    End Function
End Class
