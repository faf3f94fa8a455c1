''' <summary>
''' The Config database's tables, as MainWindow binds and reads them. Each table defines its columns
''' in the order MainWindow reads by position from Row.ItemArray; Fill maps the query's columns by
''' name, so the query's own order does not matter.
''' </summary>
Public Class ConfigDataSet
    Inherits DataSet

    Public ReadOnly Property Eventi As New EventiDataTable
    Public ReadOnly Property Timer As New TimerDataTable

    Public Sub New()
        MyBase.New("ConfigDataSet")
        Tables.Add(Eventi)
        Tables.Add(Timer)
    End Sub

    Public Class EventiDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Eventi")
            Columns.Add("Id", GetType(Integer))
            Columns.Add("Nome", GetType(String))
        End Sub
    End Class

    Public Class TimerDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Timer")
            Columns.Add("Id", GetType(Integer))
            Columns.Add("Evento", GetType(Integer))
            Columns.Add("Nome", GetType(String))
            Columns.Add("Ore", GetType(Integer))
            Columns.Add("Minuti", GetType(Integer))
            Columns.Add("Secondi", GetType(Integer))
        End Sub
    End Class

End Class
