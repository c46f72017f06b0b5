' The form is one window on one display: its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test opens the form as the library does (CL_dData set, then the form shown) and uses its
' boxes and buttons as a user would.
Public Class CalendarTests
    Implements IDisposable

    Private frmCalendar As Calendar

    Private Function Abre(ByVal dData As String) As Calendar
        CL_dData = dData
        frmCalendar = New Calendar
        frmCalendar.Show()
        Return frmCalendar
    End Function

    ' Types sTexto into txBox and leaves it for txOutro, which runs txBox's LostFocus.
    Private Sub Digita(ByVal txBox As Control, ByVal sTexto As String, ByVal txOutro As Control)
        txBox.Focus()
        txBox.Text = sTexto
        txOutro.Focus()
    End Sub

    ' Runs acao, closing each message box it shows; returns each one's title and text.
    Private Function Mensagens(ByVal acao As Action) As List(Of String)
        Dim asMensagens As New List(Of String)
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Calendar).ToList()
                                         ' Mono's message box keeps its text in this field.
                                         asMensagens.Add(frm.Text & ": " & CStr(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                                         frm.Close()
                                     Next
                                 End Sub
            tmr.Start()
            acao()
        End Using
        Return asMensagens
    End Function

    ' Calls CL_fCalendario on dData and, once the dialog is open, runs acao on it.
    Private Function Escolhe(ByVal dData As String, ByVal acao As Action(Of Calendar)) As String
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     For Each frm As Calendar In Application.OpenForms.OfType(Of Calendar).ToList()
                                         tmr.Stop()
                                         acao(frm)
                                     Next
                                 End Sub
            tmr.Start()
            Return CL_fCalendario(dData)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        frmCalendar?.Dispose()
    End Sub

    <Fact>
    Public Sub OpensOnTheDateGivenCentred()
        ' Not the designer's 15/04/2020: a Change raised while the form is built would overwrite it.
        With Abre("31/01/2021")
            Assert.Equal({"2021", "1", "31", "31/01/2021", "Domingo", "31"}, {.txAno.Text, .txMes.Text, .txDia.Text, .txData.FormattedText, .txDiaSemana.Text, .lblDiasNoMes.Caption})
            Assert.Equal("31/01/2021", .CRCalendar1.Data)
            Assert.Equal(CInt((Screen.PrimaryScreen.Bounds.Width - .Width) / 2), .Left)
            Assert.Equal(CInt((Screen.PrimaryScreen.Bounds.Height - .Height) / 2), .Top)
        End With
    End Sub

    <Fact>
    Public Sub ClickOnADayMovesEveryBox()
        With Abre("15/04/2020")
            ' The centre of day 20 in April 2020: its fifth row of 26-pixel cells (with the
            ' initials' row) below a 20-pixel title, second column.
            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.CRCalendar1, {New MouseEventArgs(MouseButtons.Left, 1, 39, 137, 0)})
            Assert.Equal({"2020", "4", "20", "20/04/2020", "Segunda-feira", "30"}, {.txAno.Text, .txMes.Text, .txDia.Text, .txData.FormattedText, .txDiaSemana.Text, .lblDiasNoMes.Caption})
            Assert.Equal("20/4/2020", CL_dData)
        End With
    End Sub

    <Fact>
    Public Sub YearButtonsMoveTheYear()
        ' 29 February becomes the 28th in a year with no 29th.
        With Abre("29/02/2020")
            Assert.Empty(Mensagens(Sub() .cmdSpinDir1.PerformClick()))
            Assert.Equal({"2021", "28/02/2021", "Domingo"}, {.txAno.Text, .txData.FormattedText, .txDiaSemana.Text})
            .cmdSpinEsq1.PerformClick()
            .cmdSpinEsq1.PerformClick()
            Assert.Equal({"2019", "28/02/2019", "Quinta-feira"}, {.txAno.Text, .txData.FormattedText, .txDiaSemana.Text})
        End With
    End Sub

    <Fact>
    Public Sub MonthButtonsWrapIntoTheNextAndLastYear()
        ' A day past the end of the next or last month becomes its last day.
        With Abre("31/12/2020")
            .cmdSpinDir2.PerformClick()
            Assert.Equal({"1", "2021", "31/01/2021"}, {.txMes.Text, .txAno.Text, .txData.FormattedText})
            Assert.Empty(Mensagens(Sub() .cmdSpinDir2.PerformClick()))
            Assert.Equal({"2", "2021", "28/02/2021"}, {.txMes.Text, .txAno.Text, .txData.FormattedText})
            .cmdSpinEsq2.PerformClick()
            .cmdSpinEsq2.PerformClick()
            Assert.Equal({"12", "2020", "28/12/2020"}, {.txMes.Text, .txAno.Text, .txData.FormattedText})
            .txDia.Text = "31"
            Assert.Empty(Mensagens(Sub() .cmdSpinEsq2.PerformClick()))
            Assert.Equal({"11", "2020", "30/11/2020"}, {.txMes.Text, .txAno.Text, .txData.FormattedText})
        End With
    End Sub

    <Fact>
    Public Sub TypedYearIsTakenOnLeavingOrShowsMessage22()
        With Abre("29/02/2020")
            Digita(.txAno, "2021", .txMes)
            Assert.Equal({"28/02/2021", "Domingo"}, {.txData.FormattedText, .txDiaSemana.Text})
            Assert.Equal({"Calendário: A data informada não é válida."}, Mensagens(Sub() Digita(.txAno, "abc", .txMes)))
        End With
    End Sub

    <Fact>
    Public Sub TypedMonthIsTakenOnLeavingOrShowsMessage21()
        With Abre("31/03/2020")
            Assert.Empty(Mensagens(Sub() Digita(.txMes, "6", .txAno)))
            Assert.Equal({"30/06/2020", "Terça-feira"}, {.txData.FormattedText, .txDiaSemana.Text})
            Assert.Equal({"Calendário: O mês informado não é válido."}, Mensagens(Sub() Digita(.txMes, "13", .txAno)))
            Assert.Equal({"Calendário: O mês informado não é válido."}, Mensagens(Sub() Digita(.txMes, "abc", .txAno)))
            Assert.Equal("30/06/2020", .CRCalendar1.Data)
        End With
    End Sub

    <Fact>
    Public Sub TypedDayIsTakenAsItIsTyped()
        With Abre("15/04/2020")
            .txDia.Text = "2"
            Assert.Equal({"02/04/2020", "Quinta-feira", "2/4/2020"}, {.txData.FormattedText, .txDiaSemana.Text, CL_dData})
        End With
    End Sub

    <Fact>
    Public Sub TypedDateIsTakenOnLeavingOrShowsMessage22()
        With Abre("15/04/2020")
            Digita(.txData, "25/12/2021", .txAno)
            Assert.Equal({"2021", "12", "25", "Sábado"}, {.txAno.Text, .txMes.Text, .txDia.Text, .txDiaSemana.Text})
            Assert.Equal({"Calendário: A data informada não é válida."}, Mensagens(Sub() Digita(.txData, "31/02/2021", .txAno)))
        End With
    End Sub

    <Fact>
    Public Sub CL_fCalendarioReturnsTheDateChosenWithSai()
        Assert.Equal("05/04/2020", Escolhe("15/04/2020", Sub(frm)
                                                             frm.txDia.Text = "5"
                                                             frm.Ok.PerformClick()
                                                         End Sub))
    End Sub

    <Fact>
    Public Sub CancelaReturnsNothing()
        Assert.Equal("", Escolhe("15/04/2020", Sub(frm) frm.Cancel.PerformClick()))
    End Sub

    <Fact>
    Public Sub CalendarAndLoadErrorsShowThroughCR_ExibeErros()
        With Abre("15/04/2020")
            Assert.Equal({"Calendário: Erro 13: Data inválida: 2020/4/31"}, Mensagens(Sub() .txDia.Text = "31"))
        End With
        Dim asMensagens As List(Of String) = Mensagens(Sub() Abre("abc"))
        Assert.StartsWith("Calendário: Erro 13: ", Assert.Single(asMensagens))
    End Sub

End Class
