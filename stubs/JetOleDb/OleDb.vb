' Stand-in for the Jet OLE DB provider behind System.Data.OleDb: Mono has no OleDb (its classes throw
' in their constructors) and the Jet engine is a Windows DLL. 005 ZalveVan compiles this folder off
' Windows only, where these types are bound before the framework's of the same name, so 005's own
' code runs unchanged. The work is handed on to System.Data.SQLite: the connection opens the Data
' Source file of 005's Jet connection string as an SQLite database (read-only where the string says
' Mode=Read; the Jet password is not used), and the adapter and the command builder are SQLite's,
' which also makes the DELETE that Update needs for deleted rows. Only the members 005 calls are here.
Imports System.Data.Common
Imports System.Data.SQLite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly SQLiteVerbindung As SQLiteConnection

        Public Sub New(ByVal connectionString As String)
            Dim jetString As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim sqliteString As New SQLiteConnectionStringBuilder With {
                .DataSource = CStr(jetString("Data Source")).Replace("\"c, Global.System.IO.Path.DirectorySeparatorChar),
                .FailIfMissing = True,
                .ReadOnly = jetString.ContainsKey("Mode") AndAlso CStr(jetString("Mode")).Split("|"c).Contains("Read")}
            SQLiteVerbindung = New SQLiteConnection(sqliteString.ToString)
        End Sub

        Public Sub Open()
            SQLiteVerbindung.Open()
        End Sub

        Public Sub Close()
            SQLiteVerbindung.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLiteVerbindung.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly SQLiteBefehl As SQLiteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.New(New SQLiteCommand(cmdText, connection.SQLiteVerbindung))
        End Sub

        Friend Sub New(ByVal befehl As SQLiteCommand)
            SQLiteBefehl = befehl
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLiteBefehl.Dispose()
        End Sub

    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Friend ReadOnly SQLiteAdapter As SQLiteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            SQLiteAdapter = New SQLiteDataAdapter(selectCommand.SQLiteBefehl)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SQLiteAdapter = New SQLiteDataAdapter(selectCommandText, selectConnection.SQLiteVerbindung)
        End Sub

        Public WriteOnly Property InsertCommand As OleDbCommand
            Set(ByVal value As OleDbCommand)
                SQLiteAdapter.InsertCommand = value.SQLiteBefehl
            End Set
        End Property

        Public WriteOnly Property UpdateCommand As OleDbCommand
            Set(ByVal value As OleDbCommand)
                SQLiteAdapter.UpdateCommand = value.SQLiteBefehl
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return SQLiteAdapter.Fill(dataTable)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return SQLiteAdapter.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return SQLiteAdapter.Update(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLiteAdapter.Dispose()
        End Sub

    End Class

    Public Class OleDbCommandBuilder
        Implements IDisposable

        Private ReadOnly SQLiteBuilder As SQLiteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            SQLiteBuilder = New SQLiteCommandBuilder(adapter.SQLiteAdapter)
        End Sub

        Public Function GetInsertCommand() As OleDbCommand
            Return New OleDbCommand(SQLiteBuilder.GetInsertCommand())
        End Function

        Public Function GetUpdateCommand() As OleDbCommand
            Return New OleDbCommand(SQLiteBuilder.GetUpdateCommand())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLiteBuilder.Dispose()
        End Sub

    End Class

End Namespace
