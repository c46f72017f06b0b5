' The short example caller: opens the calendar on the date given (dd/mm/yyyy) and prints the date
' chosen, or an empty line after Cancela.
Module Exemplo

    <STAThread>
    Sub Main(ByVal args() As String)
        Console.WriteLine(CRCalUnv80.CRCldarLib.CL_fCalendario(args(0)))
    End Sub

End Module
