' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which does not run here.
' The classes are named and called as in System.Data.OleDb and hand the work to SQLite through
' Mono.Data.Sqlite, so a year's .mdb file on this machine is a SQLite database file.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace JetOleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly strPut As String
        Friend Veza As SqliteConnection

        ''' <summary>Takes Jet's connection string and keeps the file named by its Data Source.</summary>
        Public Sub New(ByVal connectionString As String)
            For Each deo As String In connectionString.Split(";"c)
                Dim par() As String = deo.Split(New Char() {"="c}, 2)
                If par.Length = 2 AndAlso par(0).Trim().ToLower() = "data source" Then strPut = par(1).Trim()
            Next
        End Sub

        Public Sub Open()
            Veza = New SqliteConnection("Data Source=" & strPut & ";FailIfMissing=True")
            Veza.Open()
        End Sub

        Public Sub Close()
            If Veza IsNot Nothing Then Veza.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Vrednosti As New List(Of Object)

        ''' <summary>Positional, as in OLE DB: the name is not used, the order fills the ? marks.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Vrednosti.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return ZaSqlite().ExecuteNonQuery()
        End Function

        ''' <summary>The SQLite command for this Jet SQL: "DELETE * FROM t" deletes all rows of t.</summary>
        Friend Function ZaSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql, Connection.Veza)
            For Each vrednost As Object In Parameters.Vrednosti
                cmd.Parameters.Add(New SqliteParameter() With {.Value = vrednost})
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Prenos As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Prenos = New SqliteDataAdapter(selectCommand.ZaSqlite())
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Prenos.Fill(dataTable)
        End Function

        ''' <summary>Writes the table's added, changed and deleted rows back (needs an OleDbCommandBuilder).</summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Prenos.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Graditelj As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Graditelj = New SqliteCommandBuilder(adapter.Prenos)
        End Sub
    End Class

End Namespace
