' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: the SQLite database. One connection serves every request; callers hold the service's
' lock. The stand-in's own statements pass their values as parameters @p0, @p1, ...
Public Class Database

    Public Const Firm As String = "tbl_001_"

    Private ReadOnly conn As SqliteConnection
    Private tx As SqliteTransaction
    Public ReadOnly PrintFolder As String

    Public Sub New(ByVal file As String)
        Dim full As String = Path.GetFullPath(file)
        Dim folder As String = Path.GetDirectoryName(full)
        Directory.CreateDirectory(folder)
        PrintFolder = Path.Combine(folder, "prints")

        Dim isNew As Boolean = Not IO.File.Exists(full)
        conn = New SqliteConnection("Data Source=" & full & ";Version=3")
        conn.Open()
        If isNew Then
            Try
                Dim script As String = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"), Encoding.UTF8)
                Begin()
                Exec(script)
                Commit()
            Catch
                Rollback()
                conn.Close()
                IO.File.Delete(full)
                Throw
            End Try
        End If
    End Sub

    Public Function Command(ByVal sql As String, ByVal ParamArray values() As Object) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, conn)
        If tx IsNot Nothing Then cmd.Transaction = tx
        For i As Integer = 0 To values.Length - 1
            Dim v As Object = values(i)
            If v Is Nothing Then v = DBNull.Value
            cmd.Parameters.Add(New SqliteParameter("@p" & i, v))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement and gives the number of rows it changed.</summary>
    Public Function Exec(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cmd As SqliteCommand = Command(sql, values)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The first column of the first row, or Nothing when there is no row or it is null.</summary>
    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim rows As List(Of Object()) = Query(sql, values)
        If rows.Count = 0 OrElse rows(0)(0) Is DBNull.Value Then Return Nothing
        Return rows(0)(0)
    End Function

    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using cmd As SqliteCommand = Command(sql, values)
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    For i As Integer = 0 To rd.FieldCount - 1
                        row(i) = Value(rd, i)
                    Next
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' A column's value. The reader converts by the column's declared type and throws on text it
    ''' cannot convert (a date column holding '12.15.20'); such a value is taken as its text.
    ''' </summary>
    Public Shared Function Value(ByVal rd As SqliteDataReader, ByVal i As Integer) As Object
        If rd.IsDBNull(i) Then Return DBNull.Value
        Try
            Return rd.GetValue(i)
        Catch
            Try
                Return rd.GetString(i)
            Catch
                Return DBNull.Value
            End Try
        End Try
    End Function

    Public Sub Begin()
        tx = conn.BeginTransaction()
    End Sub

    Public Sub Commit()
        If tx Is Nothing Then Return
        tx.Commit()
        tx = Nothing
    End Sub

    Public Sub Rollback()
        If tx Is Nothing Then Return
        Try
            tx.Rollback()
        Catch
        End Try
        tx = Nothing
    End Sub

    ''' <summary>Runs work in a transaction: committed when it gives True, rolled back otherwise.</summary>
    Public Function InTransaction(ByVal work As Func(Of Boolean)) As Boolean
        Begin()
        Try
            If work() Then
                Commit()
                Return True
            End If
        Catch
        End Try
        Rollback()
        Return False
    End Function

End Class
