' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: one request in, one reply out, the same for the SOAP call and the exchange files.
'
' A query (SELECT ..., or "@versiyon kac") is answered as lines: first the column names, then one
' line a row, every name and value followed by a tab. Nulls are empty; numbers are invariant text
' (12.5, a whole float as 12); tabs and line breaks inside values become spaces. Anything else
' (plain SQL or a named command) is answered True when it did its work, else False.
Public Class Reply
    Public IsTable As Boolean
    Public Ok As Boolean
    Public ReadOnly Lines As New List(Of String)

    ''' <summary>The SOAP result: the lines joined by LF, or "" when the query failed.</summary>
    Public Function ForWeb() As String
        If Not IsTable Then Return If(Ok, "True", "False")
        If Not Ok Then Return ""
        Return String.Join(vbLf, Lines)
    End Function

    ''' <summary>sonuc.txt: the key line, then the lines; or the key and True/False on one line.</summary>
    Public Function ForFile(ByVal key As String) As String
        If Not IsTable Then Return key & If(Ok, "True", "False") & vbLf
        Dim sb As New StringBuilder(key & vbLf)
        If Ok Then
            For Each line As String In Lines
                sb.Append(line).Append(vbLf)
            Next
        End If
        Return sb.ToString()
    End Function
End Class

Partial Public Class Service

    Public Const Version As String = "1.0"

    Private ReadOnly db As Database
    Private ReadOnly gate As New Object

    Public Sub New(ByVal database As Database)
        db = database
    End Sub

    ''' <summary>
    ''' Answers one request, then takes in the handhelds' marked orders, as the back office would,
    ''' so the next request already sees them.
    ''' </summary>
    Public Function Handle(ByVal text As String) As Reply
        SyncLock gate
            Dim r As Reply = Dispatch(If(text, "").Trim())
            Try
                TakeOrders()
            Catch
            End Try
            Return r
        End SyncLock
    End Function

    Private Function Dispatch(ByVal text As String) As Reply
        If String.Equals(text, "@versiyon kac", StringComparison.OrdinalIgnoreCase) Then
            Dim v As New Reply With {.IsTable = True, .Ok = True}
            v.Lines.Add("versiyon" & vbTab)
            v.Lines.Add(Version & vbTab)
            Return v
        End If
        If text.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then Return RunQuery(text)

        Dim r As New Reply
        Dim word As String = text
        If word.IndexOf(" "c) >= 0 Then word = word.Substring(0, word.IndexOf(" "c))
        Try
            Select Case word
                Case "ADSEKLE" : r.Ok = db.InTransaction(Function() AddBill(text))
                Case "ADSGUNCELLE" : r.Ok = db.InTransaction(Function() UpdateBill(text))
                Case "ADISYON" : r.Ok = db.InTransaction(Function() PrintCommand(text))
                Case "NKAPAT" : r.Ok = db.InTransaction(Function() CloseTable(text, "NAKIT", False))
                Case "KKAPAT" : r.Ok = db.InTransaction(Function() CloseTable(text, "KREDI KARTI", False))
                Case "ANKAPAT" : r.Ok = db.InTransaction(Function() CloseTable(text, "NAKIT", True))
                Case "AKKAPAT" : r.Ok = db.InTransaction(Function() CloseTable(text, "KREDI KARTI", True))
                Case "MTASI" : r.Ok = db.InTransaction(Function() MoveBill(text))
                Case Else : r.Ok = db.Exec(text) > 0
            End Select
        Catch
            r.Ok = False
        End Try
        Return r
    End Function

    Private Function RunQuery(ByVal sql As String) As Reply
        Dim r As New Reply With {.IsTable = True}
        Try
            Using cmd As SqliteCommand = db.Command(sql)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    Dim sb As New StringBuilder
                    For i As Integer = 0 To rd.FieldCount - 1
                        sb.Append(Clean(rd.GetName(i))).Append(vbTab)
                    Next
                    r.Lines.Add(sb.ToString())
                    While rd.Read()
                        sb.Length = 0
                        For i As Integer = 0 To rd.FieldCount - 1
                            sb.Append(AsText(Database.Value(rd, i))).Append(vbTab)
                        Next
                        r.Lines.Add(sb.ToString())
                    End While
                End Using
            End Using
            r.Ok = True
        Catch
            r.Ok = False
            r.Lines.Clear()
        End Try
        Return r
    End Function

    ''' <summary>A value as reply text: nulls empty, numbers and dates culture-invariant.</summary>
    Public Shared Function AsText(ByVal v As Object) As String
        If v Is Nothing OrElse v Is DBNull.Value Then Return ""
        If TypeOf v Is DateTime Then Return DirectCast(v, DateTime).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return ""
        If TypeOf v Is IFormattable Then Return Clean(DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture))
        Return Clean(v.ToString())
    End Function

    ''' <summary>Tabs, line breaks and other control characters would break the lines: spaces.</summary>
    Public Shared Function Clean(ByVal s As String) As String
        Dim sb As New StringBuilder(s.Length)
        For Each c As Char In s
            If c < " "c OrElse c = ChrW(&HFFFE) OrElse c = ChrW(&HFFFF) Then sb.Append(" "c) Else sb.Append(c)
        Next
        Return sb.ToString()
    End Function

End Class
