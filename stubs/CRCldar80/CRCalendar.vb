' Stands in for the maker's calendar control, CRCldar80.CRCalendar: the month of a date drawn as a
' grid of days with that day marked; a click on another day makes it the day.
Namespace CRCldar80

    Public Class CRCalendar
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        ' The height of the title with the month and year.
        Private Const ALTURA_TITULO As Integer = 20

        Private miDia As Short = CShort(Today.Day)
        Private miMes As Short = CShort(Today.Month)
        Private miAno As Short = CShort(Today.Year)
        Private lfIniciando As Boolean

        ' Raised each time the date changes to a real date, never between BeginInit and EndInit.
        Public Event Change()
        ' Raised when Data is set to a text that is no date; the date is kept.
        Public Event TrapErro(CodErro As Integer, Descricao As String)

        Public Property Dia As Short
            Get
                Return miDia
            End Get
            Set(value As Short)
                Muda(value, miMes, miAno)
            End Set
        End Property

        Public Property Mes As Short
            Get
                Return miMes
            End Get
            Set(value As Short)
                Muda(miDia, value, miAno)
            End Set
        End Property

        Public Property Ano As Short
            Get
                Return miAno
            End Get
            Set(value As Short)
                Muda(miDia, miMes, value)
            End Set
        End Property

        ' The date as dd/mm/yyyy; set from a date text, which sets all three parts.
        Public Property Data As String
            Get
                Return Format(miDia, "00") & "/" & Format(miMes, "00") & "/" & Format(miAno, "0000")
            End Get
            Set(value As String)
                If IsDate(value) Then
                    Dim dData As Date = CDate(value)
                    Muda(dData.Day, dData.Month, dData.Year)
                Else
                    ' 13 is what CDate raises on such a text (type mismatch).
                    RaiseEvent TrapErro(13, "Data inválida: " & value)
                End If
            End Set
        End Property

        Public ReadOnly Property DiasNoMes As Short
            Get
                Return Date.DaysInMonth(miAno, miMes)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            lfIniciando = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            lfIniciando = False
        End Sub

        Private Sub Muda(ByVal iDia As Short, ByVal iMes As Short, ByVal iAno As Short)
            If iDia = miDia And iMes = miMes And iAno = miAno Then Exit Sub
            miDia = iDia
            miMes = iMes
            miAno = iAno
            Invalidate()
            ' Dia, Mes and Ano are set one at a time: a half-set date such as 31 of April is no
            ' change yet.
            If Not lfIniciando AndAlso miMes >= 1 AndAlso miMes <= 12 AndAlso miAno >= 1 AndAlso miDia >= 1 AndAlso miDia <= DiasNoMes Then
                RaiseEvent Change()
            End If
        End Sub

        ' Cell i of the grid below the title: row 0 holds the weekday initials, from Sunday, and
        ' the days follow from the column of the first one's weekday.
        Private Function Celula(ByVal i As Integer) As Rectangle
            Dim iLargura As Integer = Width \ 7
            Dim iAltura As Integer = (Height - ALTURA_TITULO) \ 7
            Return New Rectangle((i Mod 7) * iLargura, ALTURA_TITULO + (i \ 7) * iAltura, iLargura, iAltura)
        End Function

        Private Function CelulaDoDia(ByVal iDia As Integer) As Rectangle
            Return Celula(6 + New Date(miAno, miMes, 1).DayOfWeek + iDia)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim asIniciais() As String = {"D", "S", "T", "Q", "Q", "S", "S"}
            TextRenderer.DrawText(e.Graphics, MonthName(miMes) & " " & miAno, Font, New Rectangle(0, 0, Width, ALTURA_TITULO), ForeColor)
            For i As Integer = 0 To 6
                TextRenderer.DrawText(e.Graphics, asIniciais(i), Font, Celula(i), ForeColor)
            Next
            For iDia As Integer = 1 To DiasNoMes
                If iDia = miDia Then
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, CelulaDoDia(iDia))
                    TextRenderer.DrawText(e.Graphics, CStr(iDia), Font, CelulaDoDia(iDia), SystemColors.HighlightText)
                Else
                    TextRenderer.DrawText(e.Graphics, CStr(iDia), Font, CelulaDoDia(iDia), ForeColor)
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For iDia As Integer = 1 To DiasNoMes
                If CelulaDoDia(iDia).Contains(e.Location) Then Dia = iDia
            Next
        End Sub

    End Class

End Namespace
