Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' The company database: SQLite, standing in for the company's database server. Its tables are made
''' from SytaVan.sql, beside the program, when the file is opened. Values reach the SQL as the
''' parameters @p0, @p1, ... in the order given.
''' </summary>
Public Class CLD__DB

  Private strConn As String

  Public Sub New(ByVal strFileDb As String)
    strConn = "Data Source=" & strFileDb & ";Version=3;"
    Esegui(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SytaVan.sql")))
  End Sub

  Private Function Comando(ByVal dbConn As SqliteConnection, ByVal strSql As String, ByVal oParams() As Object) As SqliteCommand
    Dim cmd As New SqliteCommand(strSql, dbConn)
    For i As Integer = 0 To oParams.Length - 1
      cmd.Parameters.AddWithValue("@p" & i, If(oParams(i), DBNull.Value))
    Next
    Return cmd
  End Function

  Public Function ApriQuery(ByVal strSql As String, ByVal ParamArray oParams() As Object) As DataTable
    Dim dtt As New DataTable
    Using dbConn As New SqliteConnection(strConn)
      dbConn.Open()
      Using da As New SqliteDataAdapter(Comando(dbConn, strSql, oParams))
        da.Fill(dtt)
      End Using
    End Using
    Return dtt
  End Function

  Public Function Esegui(ByVal strSql As String, ByVal ParamArray oParams() As Object) As Integer
    Using dbConn As New SqliteConnection(strConn)
      dbConn.Open()
      Return Comando(dbConn, strSql, oParams).ExecuteNonQuery()
    End Using
  End Function

  Public Function Scalare(ByVal strSql As String, ByVal ParamArray oParams() As Object) As Object
    Using dbConn As New SqliteConnection(strConn)
      dbConn.Open()
      Return Comando(dbConn, strSql, oParams).ExecuteScalar()
    End Using
  End Function

End Class
