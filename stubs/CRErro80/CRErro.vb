' Stands in for the maker's shared library CRErro80: the error and message boxes the calendar shows.
Namespace CRErro80

    Public Class CRErro

        ' The messages that CR_Msg shows, by number.
        Private ReadOnly aMensagens As New Dictionary(Of Integer, String) From {
            {21, "O mês informado não é válido."},
            {22, "A data informada não é válida."}}

        ' Shows the error's number and description; returns the button pressed. What the maker's
        ' library does with its last argument is not known here: it is not used.
        Public Function CR_ExibeErros(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Estilo As MsgBoxStyle, ByVal Titulo As String, ByVal n As Integer) As MsgBoxResult
            Return MsgBox("Erro " & CodErro & ": " & Descricao, Estilo, Titulo)
        End Function

        ' Shows message iMsg of the table above.
        Public Sub CR_Msg(ByVal iMsg As Integer, ByVal Estilo As MsgBoxStyle, ByVal Titulo As String)
            MsgBox(aMensagens(iMsg), Estilo, Titulo)
        End Sub

    End Class

End Namespace
