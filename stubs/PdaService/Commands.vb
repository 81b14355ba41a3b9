' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: the named commands the client sends (ADSEKLE, ADSGUNCELLE, ADISYON, NKAPAT, KKAPAT,
' ANKAPAT, AKKAPAT, MTASI) and the intake of the handhelds' orders from men_pdasiparis.
' A command's values stand between one "NAME=" and the next " NAME=" (a note may hold spaces,
' a value may be empty). Each runs in a transaction, see Service.Dispatch.
Partial Public Class Service

    Private Const Free As String = "BOŞ"
    Private Const Busy As String = "DOLU"

    ''' <summary>The values of the named keys; a key that is not there is left out.</summary>
    Private Shared Function Values(ByVal text As String, ByVal ParamArray keys() As String) As Dictionary(Of String, String)
        Dim starts As New List(Of KeyValuePair(Of Integer, String))
        For Each k As String In keys
            Dim at As Integer = text.IndexOf(" " & k & "=", StringComparison.Ordinal)
            If at >= 0 Then starts.Add(New KeyValuePair(Of Integer, String)(at, k))
        Next
        starts.Sort(Function(a, b) a.Key.CompareTo(b.Key))
        Dim result As New Dictionary(Of String, String)
        For i As Integer = 0 To starts.Count - 1
            Dim from As Integer = starts(i).Key + starts(i).Value.Length + 2
            Dim upTo As Integer = If(i + 1 < starts.Count, starts(i + 1).Key, text.Length)
            result(starts(i).Value) = If(upTo > from, text.Substring(from, upTo - from), "")
        Next
        Return result
    End Function

    Private Shared Function ArgNum(ByVal d As Dictionary(Of String, String), ByVal key As String) As Long
        If Not d.ContainsKey(key) Then Return 0
        Return CLng(Fix(Val(d(key).Trim())))
    End Function

    Private Shared Function Arg(ByVal d As Dictionary(Of String, String), ByVal key As String) As String
        If Not d.ContainsKey(key) Then Return ""
        Return d(key)
    End Function

    Private Shared Function ToLong(ByVal v As Object) As Long
        If v Is Nothing OrElse v Is DBNull.Value Then Return 0
        Return CLng(Fix(Val(Service.AsText(v))))
    End Function

    Private Shared Function Stamp() As String
        Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Private Function NewBill(ByVal table As Long, ByVal note As String, ByVal slip As String, ByVal guests As Long, ByVal user As Long) As Long
        db.Exec("INSERT INTO " & Database.Firm & "men_adisyonmas (a_mid, a_durum, a_kisi_sayisi, a_not, a_fisno, a_userid, a_tarih) " &
                "VALUES (@p0, 0, @p1, @p2, @p3, @p4, @p5)", table, guests, note, slip, user, Stamp())
        Return ToLong(db.Scalar("SELECT last_insert_rowid()"))
    End Function

    Private Function TableExists(ByVal table As Long) As Boolean
        Return db.Scalar("SELECT a_id FROM " & Database.Firm & "men_masa WHERE a_id = @p0", table) IsNot Nothing
    End Function

    Private Sub SetTable(ByVal table As Long, ByVal state As String)
        db.Exec("UPDATE " & Database.Firm & "men_masa SET a_durum = @p0 WHERE a_id = @p1", state, table)
    End Sub

    Private Function OpenBills(ByVal table As Long) As List(Of Long)
        Dim ids As New List(Of Long)
        For Each row As Object() In db.Query("SELECT a_id FROM " & Database.Firm & "men_adisyonmas WHERE a_mid = @p0 AND a_durum = 0 ORDER BY a_id", table)
            ids.Add(ToLong(row(0)))
        Next
        Return ids
    End Function

    ' ADSEKLE M1=table N1=note F1=slip no K1=guests U1=user
    Private Function AddBill(ByVal text As String) As Boolean
        Dim d As Dictionary(Of String, String) = Values(text, "M1", "N1", "F1", "K1", "U1")
        Dim table As Long = ArgNum(d, "M1")
        If table = 0 OrElse Not TableExists(table) Then Return False
        NewBill(table, Arg(d, "N1"), Arg(d, "F1"), ArgNum(d, "K1"), ArgNum(d, "U1"))
        SetTable(table, Busy)
        Return True
    End Function

    ' ADSGUNCELLE A1=bill N1=note F1=slip no K1=guests
    Private Function UpdateBill(ByVal text As String) As Boolean
        Dim d As Dictionary(Of String, String) = Values(text, "A1", "N1", "F1", "K1")
        Return db.Exec("UPDATE " & Database.Firm & "men_adisyonmas SET a_not = @p0, a_fisno = @p1, a_kisi_sayisi = @p2 WHERE a_id = @p3",
                       Arg(d, "N1"), Arg(d, "F1"), ArgNum(d, "K1"), ArgNum(d, "A1")) > 0
    End Function

    ' ADISYON MASA=table PDA=device GARSON=user MASTER=bill (0: the table's open bill)
    Private Function PrintCommand(ByVal text As String) As Boolean
        Dim d As Dictionary(Of String, String) = Values(text, "MASA", "PDA", "GARSON", "MASTER")
        Dim bill As Long = ArgNum(d, "MASTER")
        If bill = 0 Then
            Dim open As List(Of Long) = OpenBills(ArgNum(d, "MASA"))
            If open.Count = 0 Then Return False
            bill = open(0)
        End If
        Return PrintBill(bill, Arg(d, "PDA").Trim(), ArgNum(d, "GARSON"))
    End Function

    ''' <summary>
    ''' The printer is a stand-in too: one text file a print in the folder "prints" beside the
    ''' database. False when the bill does not exist or has no lines.
    ''' </summary>
    Private Function PrintBill(ByVal bill As Long, ByVal device As String, ByVal waiter As Long) As Boolean
        Dim head As List(Of Object()) = db.Query(
            "SELECT B.a_mid, M.a_kod, M.a_adi, B.a_not, B.a_kisi_sayisi FROM " & Database.Firm & "men_adisyonmas AS B " &
            "LEFT OUTER JOIN " & Database.Firm & "men_masa AS M ON M.a_id = B.a_mid WHERE B.a_id = @p0", bill)
        If head.Count = 0 Then Return False
        Dim lines As List(Of Object()) = db.Query(
            "SELECT S.a_adi, A.a_mik, A.a_brf, A.a_tut, A.a_not FROM " & Database.Firm & "men_adisyon AS A " &
            "LEFT OUTER JOIN " & Database.Firm & "stok AS S ON S.a_id = A.a_sid WHERE A.a_master_id = @p0 ORDER BY A.a_sira", bill)
        If lines.Count = 0 Then Return False

        Dim sb As New StringBuilder
        sb.Append("ADISYON").Append(vbLf)
        sb.Append("Masa: ").Append(AsText(head(0)(2))).Append(" (").Append(AsText(head(0)(1))).Append(")").Append(vbLf)
        sb.Append("Adisyon No: ").Append(bill).Append(vbLf)
        sb.Append("Not: ").Append(AsText(head(0)(3))).Append("  Kişi: ").Append(AsText(head(0)(4))).Append(vbLf)
        sb.Append("PDA: ").Append(device).Append("  Garson: ").Append(waiter).Append(vbLf)
        sb.Append("Tarih: ").Append(Stamp()).Append(vbLf)
        sb.Append("----------------------------------------").Append(vbLf)
        Dim total As Double = 0
        For Each l As Object() In lines
            sb.Append(AsText(l(0))).Append(vbTab).Append(AsText(l(1))).Append(" x ").Append(AsText(l(2))).Append(" = ").Append(AsText(l(3)))
            If AsText(l(4)).Trim() <> "" Then sb.Append("  (").Append(AsText(l(4)).Trim()).Append(")")
            sb.Append(vbLf)
            total += Val(AsText(l(3)))
        Next
        sb.Append("----------------------------------------").Append(vbLf)
        sb.Append("TOPLAM: ").Append(total.ToString(CultureInfo.InvariantCulture)).Append(vbLf)

        Directory.CreateDirectory(db.PrintFolder)
        Dim fileStamp As String = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff", CultureInfo.InvariantCulture)
        Dim name As String = Path.Combine(db.PrintFolder, "adisyon-" & bill & "-" & fileStamp & ".txt")
        Dim n As Integer = 1
        While File.Exists(name)
            n += 1
            name = Path.Combine(db.PrintFolder, "adisyon-" & bill & "-" & fileStamp & "-" & n & ".txt")
        End While
        File.WriteAllText(name, sb.ToString(), New UTF8Encoding(False))
        Return True
    End Function

    ' NKAPAT / KKAPAT PER=user MASA=table; ANKAPAT / AKKAPAT PER=user MASA=table PDA=device
    Private Function CloseTable(ByVal text As String, ByVal payment As String, ByVal print As Boolean) As Boolean
        Dim d As Dictionary(Of String, String) = Values(text, "PER", "MASA", "PDA")
        Dim table As Long = ArgNum(d, "MASA")
        Dim open As List(Of Long) = OpenBills(table)
        If open.Count = 0 Then Return False
        If print Then
            For Each bill As Long In open
                PrintBill(bill, Arg(d, "PDA").Trim(), ArgNum(d, "PER"))
            Next
        End If
        db.Exec("UPDATE " & Database.Firm & "men_adisyonmas SET a_durum = 1, a_odeme = @p0, a_kapatan = @p1, a_ktarih = @p2 " &
                "WHERE a_mid = @p3 AND a_durum = 0", payment, ArgNum(d, "PER"), Stamp(), table)
        SetTable(table, Free)
        Return True
    End Function

    ' MTASI M1=from table M2=to table A1=bill
    Private Function MoveBill(ByVal text As String) As Boolean
        Dim d As Dictionary(Of String, String) = Values(text, "M1", "M2", "A1")
        Dim source As Long = ArgNum(d, "M1")
        Dim target As Long = ArgNum(d, "M2")
        Dim bill As Long = ArgNum(d, "A1")
        If source = target Then Return False
        If db.Scalar("SELECT a_id FROM " & Database.Firm & "men_adisyonmas WHERE a_id = @p0 AND a_mid = @p1 AND a_durum = 0", bill, source) Is Nothing Then Return False
        If AsText(db.Scalar("SELECT a_durum FROM " & Database.Firm & "men_masa WHERE a_id = @p0", target)) <> Free Then Return False

        Dim sira As Long = ToLong(db.Scalar("SELECT MAX(a_sira) FROM " & Database.Firm & "men_adisyon WHERE a_mid = @p0", target))
        For Each row As Object() In db.Query("SELECT a_id FROM " & Database.Firm & "men_adisyon WHERE a_mid = @p0 AND a_master_id = @p1 ORDER BY a_sira", source, bill)
            sira += 1
            db.Exec("UPDATE " & Database.Firm & "men_adisyon SET a_mid = @p0, a_sira = @p1 WHERE a_id = @p2", target, sira, row(0))
        Next
        db.Exec("UPDATE " & Database.Firm & "men_adisyonmas SET a_mid = @p0 WHERE a_id = @p1", target, bill)
        SetTable(target, Busy)
        If OpenBills(source).Count = 0 Then SetTable(source, Free)
        Return True
    End Function

    ''' <summary>
    ''' Takes the rows of men_pdasiparis marked a_yildiz '*' into men_adisyon: onto bill
    ''' a_master_id when that is an open bill, else onto the table's first open bill, else onto a
    ''' new bill for the table; a_sira is the next of that table, a_adet is a_mik and a_porsiyon 1.
    ''' The table becomes DOLU and the taken rows are removed.
    ''' </summary>
    Private Sub TakeOrders()
        Dim rows As List(Of Object()) = db.Query(
            "SELECT a_id, a_mid, a_sid, a_mik, a_brf, a_tut, a_not, a_tarih, a_saat, a_userid, a_yildiz, a_master_id " &
            "FROM " & Database.Firm & "men_pdasiparis WHERE a_yildiz = @p0 ORDER BY a_pda, a_sira, a_id", "*")
        If rows.Count = 0 Then Return
        db.InTransaction(
            Function()
                For Each r As Object() In rows
                    Dim table As Long = ToLong(r(1))
                    Dim bill As Long = ToLong(r(11))
                    Dim billTable As Object = Nothing
                    If bill <> 0 Then
                        billTable = db.Scalar("SELECT a_mid FROM " & Database.Firm & "men_adisyonmas WHERE a_id = @p0 AND a_durum = 0", bill)
                    End If
                    If billTable Is Nothing Then
                        Dim open As List(Of Long) = OpenBills(table)
                        If open.Count > 0 Then
                            bill = open(0)
                        Else
                            bill = NewBill(table, "", "", 0, ToLong(r(9)))
                        End If
                    Else
                        table = ToLong(billTable)
                    End If
                    Dim sira As Long = ToLong(db.Scalar("SELECT MAX(a_sira) FROM " & Database.Firm & "men_adisyon WHERE a_mid = @p0", table)) + 1
                    db.Exec("INSERT INTO " & Database.Firm & "men_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, " &
                            "a_tarih, a_saat, a_userid, a_not, a_master_id) VALUES (@p0, @p1, @p2, @p3, @p4, 1, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
                            table, sira, r(2), r(10), r(3), r(3), r(4), r(5), r(7), r(8), r(9), r(6), bill)
                    SetTable(table, Busy)
                    db.Exec("DELETE FROM " & Database.Firm & "men_pdasiparis WHERE a_id = @p0", r(0))
                Next
                Return True
            End Function)
    End Sub

End Class
