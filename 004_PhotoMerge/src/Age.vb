''' <summary>
''' Works out an age as whole years, months and remaining days, either from a birth date to an end
''' date or from counts passed in, and turns it into text in English or Czech with the right unit
''' words. The date constructor fills both the component counts and the totals. GetAgeString picks a
''' pattern with the letters D, M and Y, then calls SetFormattedValues to store unit words in the
''' fields d, m and y, which replace those letters. The count constructor leaves the totals at zero,
''' so the Days and Months formats then show 0.
''' </summary>
Public Class Age
    Private m_days As Integer = 0
    Private m_months As Integer = 0
    Private m_years As Integer = 0
    Private m_TotalMonths As Integer = 0
    Private m_TotalDays As Integer = 0
    Private m_age As TimeSpan = New TimeSpan
    Private d As String = ""
    Private m As String = ""
    Private y As String = ""

    Public Enum AgeFormat
        Days
        Months
        Years
        MonthsYears
        DaysMonthsYears
    End Enum
    Private Enum Jednotka
        Day
        Month
        Year
    End Enum
    Public Enum Language
        EN
        CS
    End Enum

    Public Sub New(ByVal YearsCount As Integer, ByVal MonthsCount As Integer, ByVal DaysCount As Integer)
        m_months = MonthsCount
        m_years = YearsCount
        m_days = DaysCount

    End Sub

    Public Sub New(ByVal DateOfBirth As Date, Optional ByVal EndDate As Date = Nothing)
        Dim pom As Date

        ' Nothing here is the default Date value, so that exact date is also replaced by the
        ' current time.
        If EndDate = Nothing Then EndDate = Now

        ' DateDiff counts month boundaries crossed, so one is removed when the end's day of month
        ' has not yet reached the birth day. Example: birth on the 20th, end on the 10th three
        ' boundaries later, gives 3 reduced to 2.
        m_TotalMonths = CInt(DateDiff(DateInterval.Month, DateOfBirth, EndDate))
        If EndDate.Day < DateOfBirth.Day Then m_TotalMonths -= 1

        ' For example, 26 total months splits into 2 years and 2 months.
        m_years = m_TotalMonths \ 12
        m_months = m_TotalMonths - (m_years * 12)

        ' Stepping the end date back by the whole years and months leaves a date whose gap from
        ' the birth date is the leftover days.
        pom = EndDate.AddYears(-m_years)
        pom = pom.AddMonths(-m_months)

        m_TotalDays = CInt(DateDiff(DateInterval.Day, DateOfBirth, EndDate))
        m_days = CInt(DateDiff(DateInterval.Day, DateOfBirth, pom))

    End Sub

    Public Function GetAgeString(ByVal Format As Age.AgeFormat, ByVal language As Language) As String
        Dim d As String = ""
        Dim s As String = ""
        Try
            Select Case Format
            Case Age.AgeFormat.Days
                s = String.Format("{0} D", m_TotalDays)

            Case Age.AgeFormat.Months
                s = String.Format("{0} M", m_TotalMonths)

            Case Age.AgeFormat.Years
                s = String.Format("{0} Y", m_years)

            Case Age.AgeFormat.MonthsYears
                s = String.Format("{0} Y {1} M", m_years, m_months)
            Case Age.AgeFormat.DaysMonthsYears
                s = String.Format("{0} D {1} M {2} Y", m_days, m_months, m_years)
            End Select
            ' Plural forms follow the totals for the Days and Months formats and the components
            ' otherwise.
            SetFormattedValues(language, If(Format = Age.AgeFormat.Days, m_TotalDays, m_days), If(Format = Age.AgeFormat.Months, m_TotalMonths, m_months))
            d = s
            ' Replacement is case-sensitive and the unit words are lowercase, so later
            ' replacements leave earlier words alone.
            d = d.Replace("D", Me.d)
            d = d.Replace("M", Me.m)
            d = d.Replace("Y", Me.y)

        Catch ex As Exception

        End Try
        ' If an exception is caught before d is set, the result is an empty string.
        Return d
    End Function

    ''' <summary>
    ''' Czech uses the singular for 1, one plural for 2 to 4, and another for 0 or 5 and above.
    ''' Years always follow m_years.
    ''' </summary>
    Private Sub SetFormattedValues(ByVal lang As Language, ByVal days As Integer, ByVal months As Integer)
        Try
            Select Case lang
                Case Language.EN
                    If days = 1 Then
                        Me.d = "day"
                    Else
                        Me.d = "days"
                    End If
                    If months = 1 Then
                        Me.m = "month"
                    Else
                        Me.m = "months"
                    End If
                    If m_years = 1 Then
                        Me.y = "year"
                    Else
                        Me.y = "years"
                    End If
                Case Language.CS
                    If days = 1 Then
                        Me.d = "den"
                    ElseIf days > 1 And days < 5 Then
                        Me.d = "dny"
                    Else
                        Me.d = "dní"
                    End If
                    If months = 1 Then
                        Me.m = "měsíc"
                    ElseIf months > 1 And months < 5 Then
                        Me.m = "měsíce"
                    Else
                        Me.m = "měsíců"
                    End If
                    If m_years = 1 Then
                        Me.y = "rok"
                    ElseIf m_years > 1 And m_years < 5 Then
                        Me.y = "roky"
                    Else
                        Me.y = "let"
                    End If
            End Select

        Catch ex As Exception

        End Try

    End Sub
End Class
