Imports System.Data.SqlClient

Namespace ConfigDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes the Eventi table, on the pattern of TimerTableAdapter: the connection is
    ''' opened only when it was closed, and closed again afterwards.
    ''' </summary>
    Public Class EventiTableAdapter

        ''' <summary>
        ''' Used only by Fill, which sets its SelectCommand before each call; inserts, deletes and
        ''' renames run their commands directly through Esegui.
        ''' </summary>
        Private ReadOnly _adapter As New SqlDataAdapter
        ''' <summary>
        ''' One connection shared by all four commands, so Esegui's open/close check covers every
        ''' one of them.
        ''' </summary>
        Private ReadOnly _connection As New SqlConnection(Global.Timer.My.MySettings.Default.ConfigConnectionString)
        Private ReadOnly _commandCollection() As SqlCommand

        Public Property ClearBeforeFill As Boolean = True

        Public Sub New()
            ' The query result reaches the adapter as a table named "Table"; this mapping sends it
            ' into Eventi and matches columns by name.
            Dim tableMapping As New Common.DataTableMapping("Table", "Eventi")
            tableMapping.ColumnMappings.Add("Id", "Id")
            tableMapping.ColumnMappings.Add("Nome", "Nome")
            _adapter.TableMappings.Add(tableMapping)

            ' Index order matters: 0 select, 1 insert, 2 delete, 3 update. Each command's
            ' parameters must be added in its caller's argument order, because Esegui fills them
            ' by position. For example, CambiaNome("Feste", 4) sets @Nome to "Feste" and @Id to 4.
            _commandCollection = {
                New SqlCommand("SELECT Id, Nome FROM Eventi", _connection),
                New SqlCommand("INSERT INTO [Eventi] ([Nome]) VALUES (@Nome)", _connection),
                New SqlCommand("DELETE FROM [Eventi] WHERE Id = @Id", _connection),
                New SqlCommand("UPDATE [Eventi] SET Nome = @Nome WHERE Id = @Id", _connection)}
            ' Size -1 declares varchar(max), so names of any length are sent whole.
            _commandCollection(1).Parameters.Add("@Nome", SqlDbType.VarChar, -1)
            _commandCollection(2).Parameters.Add("@Id", SqlDbType.Int)
            _commandCollection(3).Parameters.Add("@Nome", SqlDbType.VarChar, -1)
            _commandCollection(3).Parameters.Add("@Id", SqlDbType.Int)
        End Sub

        Public Function Fill(dataTable As ConfigDataSet.EventiDataTable) As Integer
            _adapter.SelectCommand = _commandCollection(0)
            ' EventiDataTable defines no primary key, so a Fill without clearing adds every row
            ' again as a duplicate.
            If ClearBeforeFill Then
                dataTable.Clear()
            End If
            ' Returns the number of rows added to dataTable.
            Return _adapter.Fill(dataTable)
        End Function

        Public Function Insert(Nome As String) As Integer
            Return Esegui(_commandCollection(1), Nome)
        End Function

        Public Function EliminaEvento(Id As Integer) As Integer
            Return Esegui(_commandCollection(2), Id)
        End Function

        Public Function CambiaNome(Nome As String, Id As Integer) As Integer
            Return Esegui(_commandCollection(3), Nome, Id)
        End Function

        ''' <summary>
        ''' Runs command with its parameters set in order from Valori; Nothing is stored as NULL.
        ''' </summary>
        Private Function Esegui(command As SqlCommand, ParamArray Valori() As Object) As Integer
            For i = 0 To Valori.Length - 1
                command.Parameters(i).Value = If(Valori(i), DBNull.Value)
            Next
            ' The state is saved before opening, so the Finally closes only a connection this call
            ' opened. A connection the caller left open stays open.
            Dim previousConnectionState As ConnectionState = command.Connection.State
            If (command.Connection.State And ConnectionState.Open) <> ConnectionState.Open Then
                command.Connection.Open()
            End If
            Try
                ' Returns the rows affected, e.g. 0 when EliminaEvento's Id matches no row.
                Return command.ExecuteNonQuery()
            Finally
                If previousConnectionState = ConnectionState.Closed Then
                    command.Connection.Close()
                End If
            End Try
        End Function

    End Class

End Namespace
