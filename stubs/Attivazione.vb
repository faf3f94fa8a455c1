' Stand-in for the client of the licence web service, whose server is not ours: it always refuses.
' No key makes it answer otherwise.
Namespace Attivazione

    Public Class AttivazioneSoapClient

        ''' <summary>
        ''' Never activated.
        ''' </summary>
        Public Function ControllaAttivazione(UUID As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' No order is ever found.
        ''' </summary>
        Public Function NuovaAttivazione(UUID As String, NumeroOrdine As String) As String
            Return "Ordine non trovato"
        End Function

    End Class

End Namespace
