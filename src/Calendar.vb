' Lets the user pick a date, starting from the shared CL_dData and writing the choice back to it
' on close. Form_Load splits CL_dData into DiaCorr, PMonth and PYear, loads them into CRCalendar1
' and fills the text boxes. After that, the calendar's Change event keeps the boxes, the weekday
' and CL_dData in step with the control. The spin buttons and the year, month, day and date boxes
' change those fields and push a new date back into CRCalendar1. Ok and Cancel set fCancela before
' unloading, and Form_Unload uses it to decide what CL_dData holds afterwards.
Imports CRCalUnv80.CRCldarLib
Imports VBLibrary
Imports VBLibrary.VB6Support
Imports VBLibrary.VB6Methods

Friend Class Calendar

    ''' <summary>
    ''' Day of the selected date. The spin buttons and the year and month boxes shrink it to the
    ''' last day of the new month, so the date they build never has a day past the month's end.
    ''' </summary>
    Dim DiaCorr As Short
    Dim PMonth As Short
    Dim PYear As Short
    Dim liCampo As Short
    ''' <summary>
    ''' True only during Form_Load, so the Change handler ignores any event raised while Dia, Mes
    ''' and Ano are set one at a time.
    ''' </summary>
    Dim lfLoading As Boolean
    ''' <summary>
    ''' Set by Ok and Cancel just before unloading; Form_Unload reads it to choose between composing
    ''' the date from the boxes and clearing CL_dData.
    ''' </summary>
    Dim fCancela As Boolean

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub CRCalendar1_Change() Handles CRCalendar1.Change
        If Not lfLoading Then
            PMonth = CRCalendar1.Mes
            PYear = CRCalendar1.Ano
            DiaCorr = CRCalendar1.Dia
            txAno.Text = CStr(PYear)
            txMes.Text = CStr(PMonth)
            txDia.Text = CStr(DiaCorr)
            ' CL_dData is rebuilt on every change, not only on close, in day/month/year order from
            ' the boxes just filled.
            CL_dData = txDia.Text & "/" & txMes.Text & "/" & txAno.Text
            txData.Text = Format6(CL_dData, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
            lblDiasNoMes.Caption = CStr(CRCalendar1.DiasNoMes)
            ' With FirstDayOfWeek.Sunday, Weekday6 numbers Sunday as 1 and Saturday as 7 before
            ' CR_fDiaDaSemana receives the number.
            txDiaSemana.Text = oLib.CR_fDiaDaSemana(Weekday6(CDate(CRCalendar1.Data), FirstDayOfWeek.Sunday))
        End If
    End Sub

    Private Sub Cancel_Click() Handles Cancel.Click
        fCancela = True
        Unload6(Me)
    End Sub

    Private Sub cmdSpinDir1_Click() Handles cmdSpinDir1.Click
        PYear = PYear + 1
        ' Day 0 of the next month is the last of this one: a day past it, such as 29 February in
        ' a year with no 29th or 31 going to a month of 30, becomes that last day.
        DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
        txAno.Text = CStr(PYear)
        ' The date is built year first and reformatted to dd/mm/yyyy; this handler itself updates
        ' only txAno.
        CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        CRCalendar1.Refresh()
    End Sub

    Private Sub cmdSpinDir2_Click() Handles cmdSpinDir2.Click
        ' Month +1 wraps December to January of the next year. The clamp below then uses the new
        ' year, so 31 January 2024 becomes 29 February 2024.
        PMonth = PMonth + 1
        If PMonth > 12 Then
            PMonth = 1
            PYear = PYear + 1
        End If
        DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
        txMes.Text = CStr(PMonth)
        txAno.Text = CStr(PYear)
        CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        CRCalendar1.Refresh()
    End Sub

    Private Sub cmdSpinEsq1_Click() Handles cmdSpinEsq1.Click
        PYear = PYear - 1
        DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
        txAno.Text = CStr(PYear)
        CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        CRCalendar1.Refresh()
    End Sub

    Private Sub cmdSpinEsq2_Click() Handles cmdSpinEsq2.Click
        ' Month -1 wraps January to December of the previous year. After the clamp, 31 March 2023
        ' becomes 28 February 2023.
        PMonth = PMonth - 1
        If PMonth < 1 Then
            PMonth = 12
            PYear = PYear - 1
        End If
        DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
        txMes.Text = CStr(PMonth)
        txAno.Text = CStr(PYear)
        CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        CRCalendar1.Refresh()
    End Sub

    Private Sub CRCalendar1_TrapErro(CodErro As Integer, Descricao As String) Handles CRCalendar1.TrapErro
        oErro.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário", 2)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Dim iResp As Short
        On Error GoTo Trata_Erro

        Me.Top = (VisualBasic6_Support.Screen6.Height - Me.Height) / 2
        Me.Left = (VisualBasic6_Support.Screen6.Width - Me.Width) / 2
        lfLoading = True
        fCancela = False
        ' Day, Month and Year parse CL_dData, so it must already hold a date; if parsing fails,
        ' control jumps to Trata_Erro.
        DiaCorr = Day(CL_dData)
        PMonth = Month(CL_dData)
        PYear = Year(CL_dData)
        CRCalendar1.Dia = DiaCorr
        CRCalendar1.Mes = PMonth
        CRCalendar1.Ano = PYear
        txAno.Text = CStr(PYear)
        txMes.Text = CStr(PMonth)
        txDia.Text = CStr(DiaCorr)
        txData.Text = Format6(CL_dData, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        txDiaSemana.Text = oLib.CR_fDiaDaSemana(Weekday6(CDate(txData.FormattedText), FirstDayOfWeek.Sunday))
        lblDiasNoMes.Caption = CStr(CRCalendar1.DiasNoMes)
        lfLoading = False
        CRCalendar1.Refresh()
        Exit Sub

Trata_Erro:
        iResp = oErro.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário", 0)
        ' Only Ignore resumes at the statement after the one that failed.
        If iResp = MsgBoxResult.Ignore Then Resume Next

    End Sub


    ''' <summary>
    ''' The Cancel argument is never set, so closing always goes ahead. The date written back comes
    ''' from the text boxes, not from CRCalendar1.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        If fCancela Then
            CL_dData = ""
        Else
            CL_dData = txDia.Text & "/" & txMes.Text & "/" & txAno.Text
            CL_dData = Format6(CL_dData, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        End If
    End Sub

    Private Sub Ok_Click() Handles Ok.Click
        fCancela = False
        Unload6(Me)
    End Sub

    Private Sub txAno_LostFocus() Handles txAno.LostFocus
        If IsNumeric6(txAno.Text) Then
            PYear = CShort(txAno.Text)
            DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
            ' Unlike the other handlers, this assigns the Date from DateSerial directly rather
            ' than a formatted string.
            CRCalendar1.Data = DateSerial(PYear, PMonth, DiaCorr)
        Else
            oErro.CR_Msg(22, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário")
        End If
    End Sub

    Private Sub txData_LostFocus() Handles txData.LostFocus
        ' A valid date replaces all three parts at once, with no clamp, since a parsed date's day
        ' already fits its month.
        If IsDate6(txData.FormattedText) Then
            PYear = Year(txData.FormattedText)
            PMonth = Month(txData.FormattedText)
            DiaCorr = Day(txData.FormattedText)
            CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
        Else
            oErro.CR_Msg(22, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário")
        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit of the day box and sends the typed day straight to the calendar, without
    ''' clamping it or updating DiaCorr.
    ''' </summary>
    Private Sub txDia_Change() Handles txDia.Change
        If IsNumeric6(txDia.Text) Then
            CRCalendar1.Dia = CShort(txDia.Text)
            CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & txDia.Text, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
            CRCalendar1.Refresh()
        End If
    End Sub

    Private Sub txMes_LostFocus() Handles txMes.LostFocus
        If IsNumeric6(txMes.Text) Then
            ' The text is converted to compare it with numbers. Values such as 0 or 13, and
            ' non-numbers, show message 21 and leave PMonth unchanged.
            If txMes.Text > 0 And txMes.Text < 13 Then
                PMonth = CShort(txMes.Text)
                DiaCorr = Math.Min(DiaCorr, Day(DateSerial(PYear, PMonth + 1, 0)))
                CRCalendar1.Data = Format6(PYear & "/" & PMonth & "/" & DiaCorr, "dd/mm/yyyy", FirstDayOfWeek.System, FirstWeekOfYear.System)
            Else
                oErro.CR_Msg(21, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário")
            End If
        Else
            oErro.CR_Msg(21, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Calendário")
        End If
    End Sub

End Class
