Imports Timer
Imports Xunit

Public Class ConfigDataSetTests

    ' Editing, moving and starting a timer read its row by position: 0 Id, 1 Evento, 2 Nome,
    ' 3 Ore, 4 Minuti, 5 Secondi, whatever order TimerCorrenti_Fill's query gives its columns in.
    <Fact>
    Public Sub Timer_rows_keep_the_positions_MainWindow_reads()
        Dim Query As New DataTable
        For Each Colonna In {"Evento", "Id", "Minuti", "Nome", "Ore", "Secondi"}
            Query.Columns.Add(Colonna, If(Colonna = "Nome", GetType(String), GetType(Integer)))
        Next
        Query.Rows.Add(7, 3, 2, "Rossi", 1, 5)

        Dim Dati As New ConfigDataSet
        Dati.Timer.Load(Query.CreateDataReader)

        Assert.Equal(New Object() {3, 7, "Rossi", 1, 2, 5}, Dati.Timer.Rows(0).ItemArray)
    End Sub

End Class
