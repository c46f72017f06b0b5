' Stands in for the maker's shared library CRLib80: the one function the calendar calls.
Namespace CRLib80

    Public Class CRLib

        ' The Portuguese name of weekday iDia, 1 being Sunday, as Weekday numbers it.
        Public Function CR_fDiaDaSemana(ByVal iDia As Integer) As String
            Dim asDias() As String = {"Domingo", "Segunda-feira", "Terça-feira", "Quarta-feira", "Quinta-feira", "Sexta-feira", "Sábado"}
            Return asDias(iDia - 1)
        End Function

    End Class

End Namespace
