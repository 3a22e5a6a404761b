' Stand-in for System.Data.OleDb and the Jet 4.0 provider, which Mono does not have. It holds
' only the members the program calls and hands all the work to SQLite through Mono.Data.Sqlite:
' Wasim.mdb is a SQLite file. Being in the program's own source, these classes take the place
' of System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As New SqliteConnection()
        Private jetConnectionString As String

        ''' <summary>
        ''' Takes a Jet connection string and points SQLite at the file its Data Source names.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return jetConnectionString
            End Get
            Set(ByVal value As String)
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = value
                jetConnectionString = value
                Connection.ConnectionString = "Data Source=" & FindFile(CStr(builder("Data Source"))) & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        ''' <summary>
        ''' Finds the file as Windows would: |DataDirectory| is the program's folder, backslashes
        ''' separate folders, and the name matches whatever its case on disk.
        ''' </summary>
        Private Shared Function FindFile(ByVal source As String) As String
            Dim dataDirectory As Object = AppDomain.CurrentDomain.GetData("DataDirectory")
            If dataDirectory Is Nothing Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
            Dim fileName As String = source.Replace("|DataDirectory|", CStr(dataDirectory)).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim folder As String = IO.Path.GetDirectoryName(fileName)
            If Not IO.File.Exists(fileName) AndAlso IO.Directory.Exists(folder) Then
                For Each candidate As String In IO.Directory.GetFiles(folder)
                    If String.Equals(IO.Path.GetFileName(candidate), IO.Path.GetFileName(fileName), StringComparison.OrdinalIgnoreCase) Then Return candidate
                Next
            End If
            Return fileName
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        ''' <summary>
        ''' Needs the commands of an OleDbCommandBuilder made on this adapter beforehand.
        ''' </summary>
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Update(dataSet, srcTable)
        End Function
    End Class

    ''' <summary>
    ''' Writes the INSERT, UPDATE and DELETE of an adapter's "select * FROM T" on a table with a
    ''' primary key, as Update needs them.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class

End Namespace
