' STAND-IN: the System.Data.OleDb classes that the program calls, for Access (.mdb) files opened
' with the Jet provider, which can't be had here (Mono's OleDb only throws). It is compiled as
' source into each project that uses OleDb and hands the work on to System.Data.SQLite: an .mdb
' of this stand-in is an SQLite file, and the Jet password is its SQLite password.
Imports System.Data.Common
Imports System.Data.SQLite

Namespace Global.System.Data.OleDb

    ''' <summary>Connection to an .mdb file, opened as an SQLite file.</summary>
    Public Class OleDbConnection
        Inherits DbConnection

        Private mConnectionString As String = ""
        Private mSqlite As New SQLiteConnection

        ''' <summary>
        ''' Jet connection string: its Data Source and Jet OLEDB:Database Password become the SQLite
        ''' file and password. A missing file is not created.
        ''' </summary>
        Public Overrides Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                mConnectionString = value
                Dim sFile As String = ""
                Dim sPsw As String = ""
                For Each parte As String In value.Split(";"c)
                    Dim i As Integer = parte.IndexOf("="c)
                    If i < 0 Then Continue For
                    Select Case parte.Substring(0, i).Trim.ToLowerInvariant
                        Case "data source"
                            sFile = parte.Substring(i + 1).Trim
                        Case "jet oledb:database password"
                            sPsw = parte.Substring(i + 1)
                    End Select
                Next
                Dim s As New SQLiteConnectionStringBuilder
                s.DataSource = sFile
                s.FailIfMissing = True
                If sPsw <> "" Then s.Password = sPsw
                mSqlite.ConnectionString = s.ToString
            End Set
        End Property

        ''' <summary>Opens the file; a wrong password or a file that is no database fails here, as with Jet.</summary>
        Public Overrides Sub Open()
            mSqlite.Open()
            Try
                Using cmd As New SQLiteCommand("SELECT count(*) FROM sqlite_master", mSqlite)
                    cmd.ExecuteScalar()
                End Using
            Catch
                mSqlite.Close()
                Throw
            End Try
        End Sub

        Public Overrides Sub Close()
            mSqlite.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return mSqlite.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return mSqlite.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return mSqlite.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return mSqlite.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            mSqlite.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return mSqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return mSqlite.CreateCommand()
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mSqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>Parameters of an OleDbCommand, bound by position to the ? marks as OLE DB does; names are ignored.</summary>
    Public Class OleDbParameterCollection

        Private mValori As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            mValori.Add(value)
        End Sub

        Friend ReadOnly Property Valori As List(Of Object)
            Get
                Return mValori
            End Get
        End Property

    End Class

    ''' <summary>A query on an OleDbConnection, run by the SQLite command of that connection.</summary>
    Public Class OleDbCommand
        Implements IDisposable

        Private mParameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As DbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        ''' <summary>Any OleDbConnection, also one of another assembly (each holds its own copy of this stand-in).</summary>
        Public Property Connection As DbConnection

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As DbCommand = Connection.CreateCommand()
            cmd.CommandText = CommandText
            For Each valore As Object In mParameters.Valori
                Dim p As DbParameter = cmd.CreateParameter()
                p.Value = valore
                cmd.Parameters.Add(p)
            Next
            Try
                Return New OleDbDataReader(cmd.ExecuteReader())
            Catch ex As SQLiteException When ex.Message.Contains("no such table")
                ' Jet's (Italian) text for a missing table, which the callers look for.
                Throw New InvalidOperationException("Il motore di database Microsoft Jet non è in grado di trovare la tabella di input o la query '" &
                    ex.Message.Substring(ex.Message.IndexOf("no such table") + 15).Trim & "'.", ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    ''' <summary>Rows read by an OleDbCommand.</summary>
    Public Class OleDbDataReader

        Private mReader As DbDataReader

        Friend Sub New(ByVal reader As DbDataReader)
            mReader = reader
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public Sub Close()
            mReader.Close()
        End Sub

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return mReader.IsClosed
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mReader(ordinal)
            End Get
        End Property

    End Class

End Namespace
