' Stand-in for the ERP suite's data-access base (not its code). The suite's SQL Server can't be had: the
' program keeps its data in one SQLite file through Mono.Data.Sqlite. Values always go in as parameters:
' every "?" in the SQL text takes the next value given, in order.
Imports Mono.Data.Sqlite

Namespace SytaVan

    Public Class CLD__BASE

        Public ReadOnly strDbFile As String

        Public Sub New(ByVal strFile As String)
            strDbFile = strFile
        End Sub

        Public Function ApriConnessione() As SqliteConnection
            Dim dbConn As New SqliteConnection("Data Source=" & strDbFile & ";Version=3;")
            dbConn.Open()
            Return dbConn
        End Function

        Private Shared Function CreaComando(ByVal dbConn As SqliteConnection, ByVal strSQL As String, ByVal oPar() As Object) As SqliteCommand
            Dim dbCmd As SqliteCommand = dbConn.CreateCommand()
            dbCmd.CommandText = strSQL
            If oPar IsNot Nothing Then
                For Each oVal As Object In oPar
                    Dim dbPar As SqliteParameter = dbCmd.CreateParameter()
                    dbPar.Value = If(oVal Is Nothing, DBNull.Value, oVal)
                    dbCmd.Parameters.Add(dbPar)
                Next
            End If
            Return dbCmd
        End Function

        ''' <summary>Runs a query and returns its rows in a table of the given name.</summary>
        Public Function OpenRecordset(ByVal strSQL As String, ByVal strTabella As String, ByVal ParamArray oPar() As Object) As DataTable
            Dim dttOut As New DataTable(strTabella)
            Using dbConn As SqliteConnection = ApriConnessione()
                Using dbCmd As SqliteCommand = CreaComando(dbConn, strSQL, oPar)
                    Using dbAdapter As New SqliteDataAdapter(dbCmd)
                        dbAdapter.Fill(dttOut)
                    End Using
                End Using
            End Using
            Return dttOut
        End Function

        ''' <summary>Runs a statement and returns the number of rows it changed.</summary>
        Public Function Execute(ByVal strSQL As String, ByVal ParamArray oPar() As Object) As Integer
            Using dbConn As SqliteConnection = ApriConnessione()
                Using dbCmd As SqliteCommand = CreaComando(dbConn, strSQL, oPar)
                    Return dbCmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>Runs a query and returns the first column of its first row, or Nothing.</summary>
        Public Function ExecuteScalar(ByVal strSQL As String, ByVal ParamArray oPar() As Object) As Object
            Using dbConn As SqliteConnection = ApriConnessione()
                Using dbCmd As SqliteCommand = CreaComando(dbConn, strSQL, oPar)
                    Dim oRis As Object = dbCmd.ExecuteScalar()
                    If oRis Is DBNull.Value Then Return Nothing
                    Return oRis
                End Using
            End Using
        End Function

        ''' <summary>Runs a script of statements (the schema) in one transaction.</summary>
        Public Sub EseguiScript(ByVal strScript As String)
            Using dbConn As SqliteConnection = ApriConnessione()
                Using dbTr As SqliteTransaction = dbConn.BeginTransaction()
                    Using dbCmd As SqliteCommand = dbConn.CreateCommand()
                        dbCmd.Transaction = dbTr
                        dbCmd.CommandText = strScript
                        dbCmd.ExecuteNonQuery()
                    End Using
                    dbTr.Commit()
                End Using
            End Using
        End Sub

    End Class

End Namespace
