' Stands in for the VB6 support library the form was migrated onto: VB6's functions and Screen.
Namespace VBLibrary

    Public Module VB6Methods

        ' VB6's Format for a date, or a text that reads as one; any other text comes back as it is.
        ' In VB6 an m is the month unless it follows an h; .NET wants M for the month. The first day
        ' of the week and the first week of the year only count in week formats, which no caller uses.
        Public Function Format6(ByVal Expression As Object, ByVal Style As String, ByVal DayOfWeek As FirstDayOfWeek, ByVal WeekOfYear As FirstWeekOfYear) As String
            If Not IsDate(Expression) Then Return CStr(Expression)
            Return Format(CDate(Expression), System.Text.RegularExpressions.Regex.Replace(Style, "(?<!h[^a-z]*)m+", Function(m) m.Value.ToUpper()))
        End Function

        ' 1 is DayOfWeek, 7 the day before it.
        Public Function Weekday6(ByVal DateValue As Date, ByVal DayOfWeek As FirstDayOfWeek) As Integer
            Return Weekday(DateValue, DayOfWeek)
        End Function

        ' Closes the form, so that its Unload event runs.
        Public Sub Unload6(ByVal Form As Form)
            Form.Close()
        End Sub

        Public Function IsNumeric6(ByVal Expression As Object) As Boolean
            Return IsNumeric(Expression)
        End Function

        Public Function IsDate6(ByVal Expression As Object) As Boolean
            Return IsDate(Expression)
        End Function

    End Module

    Namespace VB6Support

        Public Class VisualBasic6_Support

            ' VB6's Screen: its Width and Height, in pixels as a form's Top and Left are here.
            Public Shared ReadOnly Property Screen6 As Rectangle
                Get
                    Return Screen.PrimaryScreen.Bounds
                End Get
            End Property

        End Class

    End Namespace

End Namespace
