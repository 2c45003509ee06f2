' Stand-in for System.Data.OleDb with the Jet 4.0 OLE DB provider (Microsoft.Jet.OLEDB.4.0), which Mono does not
' implement (its OleDb classes throw NotImplementedException). Declared under Global.System.Data.OleDb, these classes
' are taken in place of System.Data's. They hold only what cntMunition and cntThreats call: the connection string,
' the commands with their text and parameters, and the data adapter's Fill. The "Data Source" of the connection
' string names the shipped database (Database\Munition.mdb, Database\Threats.mdb), which in its plainest form is an
' SQL script: opening the connection loads it into an in-memory SQLite database (Mono.Data.Sqlite over libsqlite3)
' and the commands run there.
Imports System.ComponentModel
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits Component

        Public Property ConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        ' Opens an in-memory SQLite database holding the tables of the script named by "Data Source".
        Friend Sub Open()
            Dim strSource As String = ""
            For Each strPart As String In ConnectionString.Split(";"c)
                If strPart.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    strSource = strPart.Substring(strPart.IndexOf("="c) + 1).Trim
                End If
            Next
            Sqlite = New SqliteConnection("Data Source=:memory:")
            Sqlite.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(strSource), Sqlite)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Sub Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Component

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' The same command on the open SQLite database; OLE DB's positional "?" parameters are SQLite's as well.
        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each p As OleDbParameter In Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public OleDbType As OleDbType
        Public Size As Integer
        Public Direction As ParameterDirection = ParameterDirection.Input
        Public IsNullable As Boolean
        Public Precision As Byte
        Public Scale As Byte
        Public SourceColumn As String
        Public SourceVersion As DataRowVersion = DataRowVersion.Current
        Public SourceColumnNullMapping As Boolean
        Public Value As Object

        Public Sub New(name As String, dataType As OleDbType, size As Integer, srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean, precision As Byte, scale As Byte, srcColumn As String, srcVersion As DataRowVersion, value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection, precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, sourceColumnNullMapping As Boolean, value As Object)
            Me.New(parameterName, dbType, size, direction, False, precision, scale, sourceColumn, sourceVersion, value)
            Me.SourceColumnNullMapping = sourceColumnNullMapping
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        Public Sub AddRange(values As OleDbParameter())
            For Each p As OleDbParameter In values
                Add(p)
            Next
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits Component

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Public ReadOnly Property TableMappings As New DataTableMappingCollection

        ' Adds the rows of SelectCommand to dataTable and returns their number. As with OLE DB, the connection is
        ' opened for the fill and closed again.
        Public Function Fill(dataTable As DataTable) As Integer
            SelectCommand.Connection.Open()
            Try
                Using da As New SqliteDataAdapter(SelectCommand.ToSqlite())
                    For Each m As DataTableMapping In TableMappings
                        da.TableMappings.Add(CType(m, ICloneable).Clone())
                    Next
                    Return da.Fill(dataTable)
                End Using
            Finally
                SelectCommand.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
