' Stand-in for SQL Server Compact (System.Data.SqlServerCe), the device's local database, which has no
' build for this machine. It keeps only the members the program calls and hands the work on to SQLite
' through Mono.Data.Sqlite. The database file is the Data Source of the connection string; its other
' SQL CE options are ignored and backslashes are read as '/'.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Enum RepairOption
        DeleteCorruptedRows
        RecoverCorruptedRows
    End Enum

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            ' As SQL CE does, Open fails when the file is missing.
            Inner = New SqliteConnection("Data Source=" & DosyaAdi(connectionString) & ";FailIfMissing=True")
        End Sub

        ' The file named by "Data Source = '...'" of an SQL CE connection string.
        Friend Shared Function DosyaAdi(ByVal connectionString As String) As String
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(connectionString, _
                "Data Source\s*=\s*(?:'([^']*)'|([^;]*))", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim yol As String = m.Groups(1).Value & m.Groups(2).Value
            Return yol.Trim().Replace("\", "/")
        End Function

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly komut As SqliteCommand

        Friend Sub New(ByVal komut As SqliteCommand)
            Me.komut = komut
        End Sub

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim p As New SqliteParameter(parameterName, value)
            komut.Parameters.Add(p)
            Return p
        End Function
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Inner = New SqliteCommand(commandText, connection.Inner)
            Parameters = New SqlCeParameterCollection(Inner)
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection

        Public Property CommandTimeout As Integer
            Get
                Return Inner.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                Inner.CommandTimeout = value
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeDataAdapter

        ' The program writes dates as month.day.year text ('01.01.2011', '12.15.26', with ' HH:mm' for
        ' times). SQL CE reads them as dates and refuses text that is none.
        Private Shared ReadOnly TarihBicimleri As String() = { _
            "M.d.yy", "M.d.yyyy", "M.d.yy H:mm", "M.d.yyyy H:mm", "M.d.yy H:mm:ss", "M.d.yyyy H:mm:ss", _
            "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        Public ReadOnly Property SelectCommand As SqlCeCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim tablo As New DataTable(srcTable)
            Using okuyucu As SqliteDataReader = SelectCommand.Inner.ExecuteReader()
                Dim tarih(okuyucu.FieldCount - 1) As Boolean
                For i As Integer = 0 To okuyucu.FieldCount - 1
                    tarih(i) = String.Equals(okuyucu.GetDataTypeName(i), "datetime", StringComparison.OrdinalIgnoreCase)
                    tablo.Columns.Add(okuyucu.GetName(i), If(tarih(i), GetType(DateTime), okuyucu.GetFieldType(i)))
                Next
                While okuyucu.Read()
                    Dim satir As DataRow = tablo.NewRow()
                    For i As Integer = 0 To okuyucu.FieldCount - 1
                        If okuyucu.IsDBNull(i) Then
                            satir(i) = DBNull.Value
                        ElseIf tarih(i) Then
                            satir(i) = DateTime.ParseExact(okuyucu.GetString(i).Trim(), TarihBicimleri, _
                                Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
                        Else
                            satir(i) = okuyucu.GetValue(i)
                        End If
                    Next
                    tablo.Rows.Add(satir)
                End While
            End Using
            If dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Remove(srcTable)
            dataSet.Tables.Add(tablo)
            Return tablo.Rows.Count
        End Function
    End Class

    Public Class SqlCeEngine
        Private ReadOnly dosya As String

        Public Sub New(ByVal connectionString As String)
            dosya = SqlCeConnection.DosyaAdi(connectionString)
        End Sub

        ' A new empty database; fails when the file exists, as SQL CE does.
        Public Sub CreateDatabase()
            If IO.File.Exists(dosya) Then Throw New IO.IOException("The database file already exists: " & dosya)
            SqliteConnection.CreateFile(dosya)
        End Sub

        ' Checks the file and rebuilds it; damage is reported with SQLite's own message.
        Public Sub Repair(ByVal connectionString As String, ByVal options As RepairOption)
            Dim hedef As String = If(connectionString Is Nothing, dosya, SqlCeConnection.DosyaAdi(connectionString))
            Using baglanti As New SqliteConnection("Data Source=" & hedef & ";FailIfMissing=True")
                baglanti.Open()
                Using komut As New SqliteCommand("PRAGMA integrity_check", baglanti)
                    Dim sonuc As String = Convert.ToString(komut.ExecuteScalar())
                    If sonuc <> "ok" Then Throw New SqliteException(sonuc)
                End Using
                Using komut As New SqliteCommand("VACUUM", baglanti)
                    komut.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

End Namespace
