Public Class Form11
    Public CityName As String = "北京"
    Public FestivalStr() As String = {}
    Public FestivalStr2() As String = {}
    Public FestivalStr3() As String = {}
    Public WeekDays() As String = {"日", "一", "二", "三", "四", "五", "六"}
    Public jieqi(24) As String
    Public tiangan() As String = {"甲", "乙", "丙", "丁", "戊", "己", "庚", "辛", "壬", "癸"}
    Public dizhi() As String = {"子", "丑", "寅", "卯", "辰", "巳", "午", "未", "申", "酉", "戌", "亥"}
    Public ganzhi(59) As String
    Public Yearb, Monthb, Dayb, JieQiOrder As Integer

    Public Function GetYLDate(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, ByVal p4 As Boolean, ByVal mode As Integer, ByVal p6 As Boolean) As String
        Return ""
    End Function

    Public Function GetTerms(ByVal year As Integer, ByVal n As Integer) As Date
        Return Today
    End Function

    Public Function GetNumOfWeek(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        Return CStr((d - 1) \ 7 + 1) & CStr(New Date(y, m, d).DayOfWeek)
    End Function

    Public Sub ReportTime()
    End Sub
End Class
