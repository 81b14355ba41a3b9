''' <summary>
''' Global settings and helpers shared by the program's forms. A local SQL Server CE database is
''' reached through the connection string in B_SQL, which DosyaYolu builds from Dosya and which must
''' be set before SQL_TABLO or the SQL_KOS functions are called. Remote queries go through a web
''' service or a file exchange (chosen by SQL_TUR), or over raw TCP sockets. Replies come back as
''' tab-separated text, and STR2DT and the SQL_*_TXT, WEB and XXSQL functions turn that text into
''' DataTables. The rest are text and number helpers: Turkish letter substitution, rounding, padding
''' and alignment, null-tolerant cell readers, and spelling amounts out in Turkish words, with Main
''' as the entry point that checks the license before opening a form.
''' </summary>
Module Module1
    Public YOL As String = "\E-YAZ\"
    ''' <summary>
    ''' Builds a random code of Boy characters that alternate letters and digits, starting with a
    ''' letter. Letters come from Chr(65..78) and digits from Chr(49..57), so zero never appears.
    ''' For Boy = 10 the pattern is letter, digit, letter, … ending with a digit, which gives 10
    ''' characters. A Boy of 1 or less still returns the single leading letter. The SQL_*_TXT
    ''' functions rely on a length of 10 as the echo key.
    ''' </summary>
    Public Function sifre_uret(ByVal Boy As Integer) As String
        'Sifre Üret
        Dim SIFRE As String = Chr(Int((14 * Rnd()) + 65))
        Dim X As Integer
        ' Position X is 1-based after the leading letter, so odd X adds a digit and even X adds a
        ' letter.
        For X = 1 To Boy - 1
            ' Reseeds from the system timer before each character.
            Randomize()
            If X Mod 2 = 1 Then
                SIFRE = SIFRE & Chr(Int((9 * Rnd()) + 49))
            Else
                SIFRE = SIFRE & Chr(Int((14 * Rnd()) + 65))
            End If
        Next
        Return SIFRE
    End Function

    ''' <summary>
    ''' Reports a license as present only when the file can be opened and its first line has text. A
    ''' missing or unreadable file, an empty first line, or an empty file (ReadLine gives Nothing,
    ''' which VB compares equal to vbNullString) all yield False.
    ''' </summary>
    Public Function Lisans() As Boolean
        'Lisans var mı yok mu
        Dim SK As String = ""
        Dim uid As String = ""
        Dim SS As String = ""
        Dim KK As Integer = 0

        Lisans = False
        Try
            ' Exit Function inside Using still disposes the reader.
            Using fLicense As System.IO.StreamReader = New System.IO.StreamReader("\windows\wlkan.dll")
                SK = fLicense.ReadLine

                If SK <> vbNullString Then
                    Lisans = True
                    Exit Function
                Else
                    Lisans = False
                End If
            End Using
        Catch ex As Exception
            Lisans = False
        End Try
    End Function

    ''' <summary>
    ''' Sends message as ASCII to port 13000 on server, waits for one reply of up to 257 bytes, and
    ''' closes the connection. Null-argument and socket errors end the call with no report; any
    ''' other exception reaches the caller.
    ''' </summary>
    Public Sub Connect(ByVal server As [String], ByVal message As [String])
        Try
            Dim port As Int32 = 13000
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            Dim data As [Byte]() = System.Text.Encoding.ASCII.GetBytes(message)
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            stream.Write(data, 0, data.Length)
            data = New [Byte](256) {}
            Dim responseData As [String] = [String].Empty
            Dim bytes As Int32 = stream.Read(data, 0, data.Length)
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            stream.Close()
            client.Close()
        Catch e As ArgumentNullException
        Catch e As System.Net.Sockets.SocketException
        End Try
    End Sub
    ''-----------------------------------------------------------------------------------
    Public Function CE_Kos(ByVal server As [String], ByVal SQL As String) As Boolean
        ' Runs one command on a TCP peer at port 13000 and returns True only when the whole first
        ' reply read is exactly "OK". A reply split across reads, or followed by more text,
        ' compares unequal and gives False. Read failures and connection failures show a message
        ' box and return False.
        Dim deger As String = ""
        Try
            Dim port As Int32 = 13000
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            'PDA Secilir ve komut gonderilir
            Dim responseData As [String] = [String].Empty
            Dim data As [Byte]() = System.Text.Encoding.ASCII.GetBytes(SQL)
            'BAGLANTI
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            stream.Write(data, 0, data.Length)
            'VERI
            data = New [Byte](Module1.BufLen) {}
            Dim bytes As Int32
            Try
                bytes = stream.Read(data, 0, data.Length)
            Catch fr As Exception
                MsgBox(fr.Message)
                Return False
            End Try
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            'OK Gelmis mi
            If responseData = "OK" Then
                CE_Kos = True
            Else
                CE_Kos = False
            End If
            stream.Close()
            client.Close()
        Catch e As ArgumentNullException
            MsgBox(e.Message)
            Return False
        Catch e As System.Net.Sockets.SocketException
            MsgBox(e.Message)
            Return False
        End Try
    End Function
    ''-----------------------------------------------------------------------------------
    Public Function CE_Tablo(ByVal server As [String], ByVal SQL As String) As DataTable
        'TCP (Transmission Control Protocol) Ethernet ve Wifi ile Sunucudan veri aktaracak
        Dim gelen As String = ""
        ' Sends SQL to port 13000 and turns the tab-separated reply into a DataTable through
        ' STR2DT. Reading stops when the peer closes (a read of 0) or after 64 reads. A null
        ' argument or a socket failure shows a message and jumps to the label that returns an
        ' empty table.
        Dim sirano As Integer = 0
        Dim k3 As Integer = 0
        Dim TOPLAM As String = ""
        Try
            Dim port As Int32 = 13000
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            'PDA Secilir ve komut gonderilir
            Dim responseData As [String] = [String].Empty
            Dim data As [Byte]() = System.Text.Encoding.ASCII.GetBytes(SQL)
            'BAGLANTI
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            stream.Write(data, 0, data.Length)
            'VERI
            data = New [Byte](Module1.BufLen) {}
            Dim bytes As Int32
            responseData = [String].Empty
            gelen = ""
            TOPLAM = ""
            sirano = -1
            For k3 = 1 To 64
                ' Chunks land at offsets 0, 1001, 2001, … because sirano goes from -1 to 1000 and
                ' then grows by 1000. The 64th read starts at 63001 and ends at most at 64001, the
                ' buffer's length (BufLen + 1), so no read runs past the end.
                bytes = stream.Read(data, sirano + 1, 1000)
                If bytes = 0 Then Exit For
                gelen = System.Text.Encoding.ASCII.GetString(data, sirano + 1, bytes)
                TOPLAM = TOPLAM & gelen
                ' Only the first pass moves sirano off -1; afterwards it is a plain running
                ' offset.
                If sirano < 0 Then sirano = 0
                sirano = sirano + 1000
            Next
            ' The decoded text of every chunk is concatenated in TOTAL order, so STR2DT sees one
            ' continuous string even though the byte buffer has gaps.
            CE_Tablo = STR2DT(TOPLAM)
            stream.Close()
            client.Close()
        Catch e As ArgumentNullException
            MsgBox(e.Message)
            GoTo CE_Tablo
        Catch e As System.Net.Sockets.SocketException
            MsgBox(e.Message)
            GoTo CE_Tablo
        End Try
        Exit Function
' Error exit shared by both Catch blocks, so callers always get a DataTable, never Nothing.
CE_Tablo:
        CE_Tablo = New DataTable
    End Function
    ''-----------------------------------------------------------------------------------
    Public Function CE_veriyolla(ByVal server As [String], ByVal veri As String) As String
        Dim gelen As String = ""
        Dim sirano As Integer = 0
        Dim k3 As Integer = 0
        Dim TOPLAM As String = ""
        Dim SERV As String = ""
        Dim SQK As String = ""
        Dim DT As DataTable = New DataTable
        '-------------------------------------------------
        SQK = ""
        SQK = "Select  a_id, a_baslik, a_adeger, a_sdeger "
        SQK = SQK & " From tbl_mtanim "
        SQK = SQK & " Where  a_id = 13"
        ' When the row or the column is missing, NULA gives "" and Val turns that into port 0.
        DT = SQL_TABLO(SQK, "T")
        SERV = NULA(DT, 0, "a_adeger")
        '-------------------------------------------------
        Try
            Dim port As Int32 = Val(SERV)
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            'PDA Secilir ve komut gonderilir
            Dim responseData As [String] = [String].Empty
            Dim data As [Byte]() = System.Text.Encoding.ASCII.GetBytes(veri)
            'BAGLANTI
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            stream.Write(data, 0, data.Length)
            'VERI
            data = New [Byte](Module1.BufLen) {}
            Dim bytes As Int32
            responseData = [String].Empty
            gelen = ""
            TOPLAM = ""
            sirano = -1
            For k3 = 1 To 64
                ' Same offset scheme as CE_Tablo: reads of up to 1000 bytes at 0, 1001, 2001, …,
                ' at most 64 of them.
                bytes = stream.Read(data, sirano + 1, 1000)
                If bytes = 0 Then Exit For
                gelen = System.Text.Encoding.ASCII.GetString(data, sirano + 1, bytes)
                TOPLAM = TOPLAM & gelen
                If sirano < 0 Then sirano = 0
                sirano = sirano + 1000
            Next
            CE_veriyolla = TOPLAM
            stream.Close()
            client.Close()
        Catch e As ArgumentNullException
            MsgBox(e.Message)
            GoTo HATA
        Catch e As System.Net.Sockets.SocketException
            MsgBox(e.Message)
            GoTo HATA
        End Try
        Exit Function
HATA:
        ' Reached only from the Catch blocks through GoTo HATA.
        CE_veriyolla = "HATA"
    End Function
    ''-----------------------------------------------------------------------------------
    Public Function STR2DT(ByVal V As String) As DataTable
        'TMP Geçici Metin Kutusu
        'k1 Sütun sayısı
        'k2 Satır Sayısı
        'kl deger
        'fd Satirlarin geri aktarilmis hali
        'dt Donus datatable
        Dim k1 As Integer = 0
        ' Parses text of the form header line, then data lines, all separated by Chr(10). Every
        ' column name and every field must end with a Chr(9). For
        ' "A<tab>B<tab><LF>1<tab>2<tab><LF>" the result has columns A and B and one row (1, 2).
        ' Text after the last LF is not read as a row.
        Dim k2 As Integer = 0
        Dim tmp As String = ""
        Dim kl As String = ""
        Dim fd As DataTable = New DataTable
        Dim sat As DataRow
        Dim satir As Long = 0
        ' With no LF in V, InStr returns 0 and Mid gets length -1, which throws, so input without
        ' a header line ends here with an empty table.
        Try
            'SUTUN BASLIKLARI
            tmp = Mid(V, 1, InStr(V, Chr(10)) - 1)
            V = Mid(V, InStr(V, Chr(10)) + 1, Len(V))
        Catch ex As Exception
            Return New DataTable
        End Try
        'Tum Suturlar eklenir
        While InStr(tmp, Chr(9)) > 0
            ' A column is added only for text followed by a tab, so a header without a trailing
            ' tab loses its last name.
            kl = Mid(tmp, 1, InStr(tmp, Chr(9)) - 1)
            fd.Columns.Add(kl)
            k1 = k1 + 1
            tmp = Mid(tmp, InStr(tmp, Chr(9)) + 1, Len(tmp))
        End While
        'Satirlarin Hepsi
        While InStr(V, Chr(10)) > 0
            'DataRowun Bir Satirlik Alani
            tmp = Mid(V, 1, InStr(V, Chr(10)) - 1)
            'Donus DataTable Satiri
            sat = fd.NewRow
            ' Counts rows read; the count is not returned.
            satir = satir + 1

            ' Each pass takes the text up to the next tab. A row line with fewer tabs than there
            ' are columns gives Mid a negative length, and that exception is not caught inside
            ' this loop.
            For k2 = 0 To fd.Columns.Count - 1
                kl = Mid(tmp, 1, InStr(tmp, Chr(9)) - 1)
                sat(fd.Columns(k2).ColumnName) = kl
                tmp = Mid(tmp, InStr(tmp, Chr(9)) + 1, Len(tmp))
            Next
            fd.Rows.Add(sat)
            ' Drops the consumed line plus its LF so the While test sees the remaining lines.
            V = Mid(V, InStr(V, Chr(10)) + 1, Len(V))
        End While
        Return fd
    End Function
    ''-----------------------------------------------------------------------------------
    Public Const BufLen As Integer = 64000
    ''' <summary>
    ''' Receive buffers are declared as New Byte(Buf512), which is 513 bytes, while reads ask for at
    ''' most Buf512 (512) bytes. BufLen likewise gives 64001-byte buffers.
    ''' </summary>
    Public Const Buf512 As Integer = 512 '1024 Simdi 512
    ''-----------------------------------------------------------------------------------
    Public SQL_TUR As String = "WEB"
    ''' <summary>
    ''' Rewrites the 12 Turkish letters in table HARF. DURUM = -1 returns M unchanged. DURUM = 1
    ''' puts Chr of the matching ASC entry in place of each letter. Any other value puts the plain
    ''' Latin letter from ASC1, so with 0 "Şeker" becomes "Seker". Every occurrence is replaced, not
    ''' just the first.
    ''' </summary>
    Public Function TURK(ByVal M As String, ByVal DURUM As Integer) As String
        'Degken Turkce karakter ceviren kod
        Dim HARF(12) As String
        Dim MAX As Integer
        Dim SUR As Byte
        Dim ASC1(12) As String
        Dim POZ As Integer
        Dim K As Integer
        Dim ASC(12) As Integer
        Dim FINAL As String = ""

        ' FINAL is the working copy; M itself is left unchanged for the DURUM = -1 case.
        FINAL = M
        HARF(1) = "Ğ" : ASC(1) = 166 : ASC1(1) = "G"
        HARF(2) = "ğ" : ASC(2) = 167 : ASC1(2) = "g"
        HARF(3) = "Ü" : ASC(3) = 154 : ASC1(3) = "U"
        HARF(4) = "ü" : ASC(4) = 129 : ASC1(4) = "u"
        HARF(5) = "Ş" : ASC(5) = 158 : ASC1(5) = "S"
        HARF(6) = "ş" : ASC(6) = 159 : ASC1(6) = "s"
        HARF(7) = "İ" : ASC(7) = 152 : ASC1(7) = "I"
        HARF(8) = "ı" : ASC(8) = 141 : ASC1(8) = "i"
        HARF(9) = "Ö" : ASC(9) = 153 : ASC1(9) = "O"
        HARF(10) = "ö" : ASC(10) = 148 : ASC1(10) = "o"
        HARF(11) = "Ç" : ASC(11) = 128 : ASC1(11) = "C"
        HARF(12) = "ç" : ASC(12) = 135 : ASC1(12) = "c"

        If DURUM = -1 Then
            TURK = M
        Else
            MAX = Len(M)
            SUR = 1
TUR:
            ' Compare mode 0 is a binary, case-sensitive search, so "Ş" and "ş" are matched
            ' separately through their own table entries.
            POZ = InStr(1, FINAL, HARF(SUR), 0)
            If POZ = 0 Then
                SUR = SUR + 1
                ' SUR advances only when the current letter is no longer found, so one letter is
                ' replaced repeatedly until it is gone before the next letter is tried.
                If SUR > 12 Then GoTo CIKIS
            Else
                If DURUM = 1 Then
                    ' One character is swapped for one character, so the length stays Len(M), and
                    ' MAX is always enough to copy the rest of the string.
                    FINAL = Mid(FINAL, 1, POZ - 1) + Chr(ASC(SUR)) + Mid(FINAL, POZ + 1, MAX)
                Else
                    ' After this replacement control goes back to TUR with the same SUR, to find
                    ' that letter's next occurrence.
                    FINAL = Mid(FINAL, 1, POZ - 1) + ASC1(SUR) + Mid(FINAL, POZ + 1, MAX)
                End If
            End If
            GoTo TUR
CIKIS:
            TURK = FINAL
        End If

    End Function
    ''------------------------------------------------------------------------------------
    Public Function kurus(ByVal giren As Double, ByVal basamak As Integer) As Double
        ' Rounds giren half-up to basamak decimal places (capped at 8) by working on its Str text.
        ' basamak of 0 or less returns the value as it is. Example kurus(2.345, 2): a = "2.345",
        ' tmp = "2", hane = "345", and the third digit 5 rounds up, giving 0.34 + 0.01 = 2.35.
        ' Example kurus(2.344, 2) gives 2.34.
        Dim hane As String
        Dim a As String
        Dim poz As Integer
        Dim sonuc As Double
        Dim eksi As Boolean = False

        ' Limits precision to 8 places, matching the eight zeros padded onto hane below.
        If basamak > 8 Then basamak = 8
        If basamak <= 0 Then
            'ondalik yok
            kurus = giren
            Exit Function
        End If

        ' The sign is removed here so rounding works on the magnitude, and it is put back at the
        ' end; -2.345 therefore rounds to -2.35.
        If giren < 0 Then eksi = True : giren = giren * -1

        ' Str always writes "." as the decimal point whatever the culture, so the InStr search for
        ' "." below is reliable.
        a = Trim(Str(giren))

        ' Str shows values small enough to need an exponent in E- notation, and those are returned
        ' as 0.
        If InStr(a, "E-") <> 0 Then
            'cok kucuk sayi
            kurus = 0
            Exit Function
        End If

        ' No point means a whole number, which needs no rounding.
        poz = InStr(a, ".")

        If poz = 0 Then
            'ondalik hane yok
            If eksi Then
                kurus = giren * -1
            Else
                kurus = giren
            End If
            Exit Function
        End If
        Dim tmp As String
        tmp = Trim(Mid(a, 1, poz - 1))
        hane = Trim(Mid(a, poz + 1, Len(a)))
        ' Padding with zeros guarantees at least basamak + 1 digits, so "2.5" rounded to 3 places
        ' still has a fourth digit (0) to test.
        hane = hane & "00000000"
        hane = Trim(Mid(hane, 1, basamak + 1))
        ' Only the single digit after the kept places decides: 5 to 9 rounds up, 0 to 4 truncates.
        If Val(Mid(hane, basamak + 1, 1)) >= 5 Then
            'sayi yuvarlama yap
            hane = Trim(Mid(hane, 1, basamak))
            sonuc = Val("0." & hane)
            ' Builds one unit in the last kept place, e.g. basamak 2 gives "0.01". Adding it
            ' carries naturally, so 1.995 becomes 1 + 0.99 + 0.01 = 2.
            a = New String("0", basamak - 1)
            a = "0." & a & "1"
            sonuc = sonuc + Val(a)
            kurus = Val(tmp) + sonuc
        Else
            hane = Trim(Mid(hane, 1, basamak))
            ' No round-up: whole part and kept digits are joined back into text and read again
            ' with Val.
            kurus = Val(tmp & "." & hane)
        End If
        If eksi Then kurus = kurus * -1
    End Function
    ''------------------------------------------------------------------------------------
    Public Dosya As String = ""
    Public Baslik As String = ""
    Public B_SQL As String = ""
    Public NOKTA As Integer = 2
    Public DB_YOL As String = ""
    ''' <summary>
    ''' Folder prefix for the komut.txt and sonuc.txt exchange files. File names are appended
    ''' directly, so the value must end with a path separator.
    ''' </summary>
    Public FL_YOL As String = ""
    Public PDA_AD As String = ""
    Public PDA_MAX As Long = 0
    Public PERSON_ID As Long = 0
    ''------------------------------------------------------------------------------------
    Public FRM As String = ""
    Public PER As String = ""
    Public SBE As String = ""
    ''------------------------------------------------------------------------------------
    Public Sub DosyaYolu()
        ' Must run after Dosya is set and before any SQL_TABLO or SQL_KOS call, because those
        ' functions open their connections from B_SQL. The database file is opened in shared read
        ' mode.
        B_SQL = "Persist Security Info = False; Data Source = '" & Dosya & "';" & "Password = ''; File Mode = 'shared read'; Max Database Size = 256; Max Buffer Size = 1024"
    End Sub
    ''------------------------------------------------------------------------------------
    Public TOSEL As Integer = 6
    ''' <summary>
    ''' TOSEL and TOCOM are the wait limits in whole seconds for SQL_Tablo_TXT and SQL_Kos_TXT.
    ''' Because the test is "greater than", a limit of 6 allows up to about 7 seconds.
    ''' </summary>
    Public TOCOM As Integer = 3
    Public WS_YOL As String = ""
    Public YuklemeSirasi As Integer = 0
    Public GRUP_YUK_DT As DataTable = New DataTable
    ''------------------------------------------------------------------------------------
    Public Function DateTr2en(ByVal G As String) As String
        Dim GUN As String = ""
        Dim AY As String = ""
        Dim YIL As String = ""
        ' Takes a day at characters 1-2, a month at 4-5 and the last two characters as the year,
        ' and returns them as month.day.year. The separators in G are skipped, not checked.
        GUN = Mid(G, 1, 2)
        AY = Mid(G, 4, 2)
        YIL = Right(G, 2)
        DateTr2en = AY & "." & GUN & "." & YIL
    End Function
    ''------------------------------------------------------------------------------------
    Public PRM_Kisi_Sayisi As Long = 0
    Public Function VaLL(ByVal G As String) As Long
        ' Val reads only "." as a decimal point, so a comma decimal is turned into one first. Val
        ' also stops at the first character it cannot read. The Double from Val is converted to
        ' Long with banker's rounding, so "12,5" gives 12 and "13,5" gives 14.
        G = G.Replace(",", ".")
        If G = "" Then
            VaLL = 0
        Else
            VaLL = Val(G)
        End If
    End Function
    Public Function VaLD(ByVal G As String) As Double
        G = G.Replace(",", ".")
        If G = "" Then
            VaLD = 0
        Else
            VaLD = Val(G)
        End If
    End Function
    Public Function VaLI(ByVal G As String) As Integer
        G = G.Replace(",", ".")
        If G = "" Then
            VaLI = 0
        Else
            VaLI = Val(G)
        End If
    End Function
    ''------------------------------------------------------------------------------------
    Public METRIK As Integer = 1
    Public DEMO As Boolean = False
    ''' <summary>
    ''' Fixes S to exactly B characters: longer text is cut on the right, shorter text is padded
    ''' with trailing spaces.
    ''' </summary>
    Public Function FIXS(ByVal S As String, ByVal B As Long) As String
        'Sagi Bosluklu
        If Len(S) > B Then S = Mid(S, 1, B)
        If Len(S) < B Then S = S & New String(" ", B - Len(S))
        Return S
    End Function
    ''------------------------------------------------------------------------------------
    Public Function Yasla(ByVal veri As String, ByVal UZ As Long, ByVal YAS As String) As String
        'SAG, SOL, ORT
        Dim tr As String
        ' Aligns veri in a field of UZ characters: "SAG" right, "SOL" left, "ORT" centred. Text
        ' longer than UZ keeps its leftmost UZ characters. An unknown alignment returns veri
        ' untouched.
        Dim o As String
        Dim s As String
        Dim k As String
        ' Empty input yields a full field of UZ spaces for every alignment mode.
        If Len(veri) = 0 Then
            o = New String(" ", UZ)
            Yasla = o
            Exit Function
        End If
        tr = ""
        ' SAG and SOL align the trimmed text, so surrounding spaces in veri do not shift the
        ' result.
        tr = Trim(veri)
        If YAS = "SAG" Then
            If Len(tr) < UZ Then
                'SAG
                o = New String(" ", UZ - Len(tr))
                o = o & tr
                Yasla = o
            Else
                If Len(tr) > UZ Then
                    Yasla = Mid(tr, 1, UZ)
                Else
                    Yasla = tr
                End If
            End If
        ElseIf YAS = "SOL" Then
            If Len(tr) < UZ Then
                'SOL
                o = New String(" ", UZ - Len(tr))
                o = tr & o
                Yasla = o
            Else
                If Len(tr) > UZ Then
                    Yasla = Mid(tr, 1, UZ)
                Else
                    Yasla = tr
                End If
            End If
        ElseIf YAS = "ORT" Then
            ' ORT measures the untrimmed veri but truncates the trimmed text.
            If Len(veri) >= UZ Then
                Yasla = Mid(tr, 1, UZ)
                Exit Function
            End If
            ' The odd leftover space goes to the right: "ABC" in 8 gives s = 5 \ 2 = 2 spaces and
            ' k = 8 - 3 - 2 = 3, i.e. "  ABC   ".
            s = New String(" ", (UZ - Len(veri)) \ 2)
            k = New String(" ", UZ - Len(veri) - Len(s))
            Yasla = s & veri & k
        Else
            'BILINMIYOR
            Yasla = veri
        End If
    End Function
    ''------------------------------------------------------------------------------------
    Public Function NULx(ByVal DTS As DataTable, ByVal Satir As Long, ByVal alan As String) As String
        ' The NUL* readers read row Satir, column alan of DTS. Any failure, such as a missing row
        ' or column, a null table or a value that cannot be converted, returns a fallback instead
        ' of throwing. NULx falls back to the column name itself.
        Try
            NULx = DTS.Rows(Satir)(alan)
        Catch ex As Exception
            NULx = alan
        End Try
    End Function
    ''' <summary>
    ''' Falls back to "", which is why callers such as CE_veriyolla get port 0 from Val when the row
    ''' is missing.
    ''' </summary>
    Public Function NULA(ByVal DTS As DataTable, ByVal Satir As Long, ByVal alan As String) As String
        Try
            NULA = DTS.Rows(Satir)(alan)
        Catch ex As Exception
            NULA = ""
        End Try
    End Function
    ''' <summary>
    ''' Falls back to 0; K_NOSU relies on this to start numbering at 1 on an empty table.
    ''' </summary>
    Public Function NULN(ByVal DTS As DataTable, ByVal Satir As Long, ByVal alan As String) As Long
        Try
            NULN = DTS.Rows(Satir)(alan)
        Catch ex As Exception
            NULN = 0
        End Try
    End Function

    ''' <summary>
    ''' Falls back to 0.0 under the same rules as NULN.
    ''' </summary>
    Public Function NULD(ByVal DTS As DataTable, ByVal Satir As Long, ByVal alan As String) As Double
        Try
            NULD = DTS.Rows(Satir)(alan)
        Catch ex As Exception
            NULD = 0
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Function K_NOSU(ByVal Dosya As String) As String
        'Stok ve Carilerde Kayit No Saptamak icin...
        K_NOSU = ""
        ' Returns the next record code for tbl_stok or tbl_cari: MAX(a_kod) + 1, zero-padded to 10
        ' digits. Any other table name leaves DT empty, so the result is "0000000001". The same
        ' happens when the table has no rows, because MAX then returns NULL and NULN turns it into
        ' 0.
        Dim SQK As String = ""
        Dim DT As DataTable = New DataTable
        Dim msira As Long
        Dim TMPKOD As String = ""
        '--------------------------------------------------------------------------
        'Toplamda 10 haneli olarak tasarlanmistir.
        'Ornek KOD: 0000100001, 0000100028, 0000100030, 0000100047
        '-------------------------------------------------------------------------------
        'SON Kod siralamasi Bulunuyor.
        '-------------------------------------------------------------------------------
        SQK = ""

        If Dosya = "tbl_stok" Then
            SQK = ""
            SQK = "SELECT MAX(a_kod) AS EB"
            SQK = SQK & " FROM tbl_stok"
            DT = SQL_TABLO(SQK, "T")
        End If
        If Dosya = "tbl_cari" Then
            SQK = ""
            SQK = "SELECT MAX(a_kod) AS EB"
            SQK = SQK & " FROM tbl_cari"
            DT = SQL_TABLO(SQK, "T")
        End If
        '--------------------------------------------------------------------------------
        ' SIRANO OKUTULUYOR
        '--------------------------------------------------------------------------------
        msira = NULN(DT, 0, "EB")
        ' Continuing the example, 100047 + 1 = 100048.
        msira = msira + 1
        K_NOSU = Trim(Str(msira))
        ' "100048" is padded to "0000100048". A value already 10 digits or longer is returned as
        ' it is.
        If Len(K_NOSU) < 10 Then
            K_NOSU = New String("0", 10 - Len(K_NOSU)) & K_NOSU
        End If

    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_TABLO(ByVal SQ As String, ByVal TN As String) As DataTable
        ' Runs a SELECT on the local database and returns the filled table named TN. Open and
        ' query failures show a "SQL:" message box and return an empty table, so callers never
        ' receive Nothing.
        Dim ds As New DataSet
        Dim conn As New System.Data.SqlServerCe.SqlCeConnection(B_SQL)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("SQL:" & ex.Message, , "Hata")
            Return New DataTable
        End Try
        Dim sad As New System.Data.SqlServerCe.SqlCeDataAdapter(SQ, conn)
        Try
            ' The DataSet names the table TN, and that name is then used to pick the result from
            ' ds.Tables.
            sad.Fill(ds, TN)
            SQL_TABLO = ds.Tables(TN)
            conn.Close()
        Catch ex As Exception
            MsgBox("SQL:" & ex.Message, , "Hata")
            SQL_TABLO = New DataTable
            conn.Close()
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_KOS(ByVal SQL As String, ByVal Rapor As Boolean) As Boolean
        'Yanit degil Rapor geldi
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand
        ' Runs a non-query statement. It returns True only when ExecuteNonQuery reports a non-zero
        ' count, so an UPDATE or DELETE that matches no row returns False, just like a failure.
        ' Rapor decides whether a failure is shown in a message box.
        Dim y As Integer
        Dim conn As New System.Data.SqlServerCe.SqlCeConnection(B_SQL)
        SQL_KOS = False
        Try
            conn.Open()
            cmd = New System.Data.SqlServerCe.SqlCeCommand(SQL, conn)
            ' A timeout of 0 lets the command run with no time limit.
            cmd.CommandTimeout = 0
            y = cmd.ExecuteNonQuery()
            If y <> 0 Then
                SQL_KOS = True
            End If
        Catch ex As Exception
            SQL_KOS = False
            If Rapor Then
                MsgBox("SQL:" & ex.Message, , "Hata")
            End If
            conn.Close()
            conn.Dispose()
            Exit Function
        End Try
        conn.Close()
        conn.Dispose()
        cmd.Dispose()
    End Function
    ''' <summary>
    ''' Same as SQL_KOS(SQL, True): any failure is always shown in a message box.
    ''' </summary>
    Public Function SQL_KOS(ByVal SQL As String) As Boolean
        'Yanit degil Rapor geldi
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand
        Dim y As Integer
        Dim conn As New System.Data.SqlServerCe.SqlCeConnection(B_SQL)
        SQL_KOS = False
        Try
            conn.Open()
            cmd = New System.Data.SqlServerCe.SqlCeCommand(SQL, conn)
            cmd.CommandTimeout = 0
            y = cmd.ExecuteNonQuery()
            If y <> 0 Then
                SQL_KOS = True
            End If
        Catch ex As Exception
            SQL_KOS = False
            MsgBox("SQL:" & ex.Message, , "Hata")
            conn.Close()
            conn.Dispose()
            Exit Function
        End Try
        conn.Close()
        conn.Dispose()
        cmd.Dispose()
    End Function
    Public Function SQL_KOSN(ByVal SQL As String) As Boolean
        ' NOLU SQL KOSTURMA
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand
        Dim y As Integer
        Dim conn As New System.Data.SqlServerCe.SqlCeConnection(B_SQL)
        Dim DT As DataTable = New DataTable
        SQL_KOSN = False

        ' Open is outside the Try, so a connection failure throws to the caller, while a command
        ' failure returns False with no message.
        conn.Open()
        Try
            cmd = New System.Data.SqlServerCe.SqlCeCommand(SQL, conn)
            cmd.CommandTimeout = 0
            y = cmd.ExecuteNonQuery()
            If y <> 0 Then
                SQL_KOSN = True
            End If
        Catch ex As Exception
            SQL_KOSN = False
            conn.Close()
            conn.Dispose()
            Exit Function
        End Try
        conn.Close()
        conn.Dispose()
        cmd.Dispose()
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_Tablo_TXT(ByVal SQ As String, ByVal TN As String) As DataTable
        Dim kl As String
        Dim DT As DataTable
        Dim sayac As Integer
        Dim kolon As Integer
        Dim satir As String
        Dim anahtar As String
        Dim oku As System.IO.StreamReader = Nothing
        Dim WDT As DataTable = New DataTable
        ' SQL_TUR starts as "WEB", so the file exchange below runs only after some other code
        ' changes it.
        If SQL_TUR = "WEB" Then
            Cursor.Current = Cursors.WaitCursor
            WDT = SQL_Tablo_WEB(SQ, TN)
            Cursor.Current = Cursors.Default
            Return WDT
        End If
        Dim bas As DateTime
        Dim son As DateTime
        Dim X As Long = 0
        satir = ""
        kl = ""
        sayac = 0
        DT = New DataTable(TN)
        kolon = 0
        anahtar = ""
        Cursor.Current = Cursors.WaitCursor
        Try
            Try
                ' Clears any leftover partial command file before writing a new one.
                System.IO.File.Delete(FL_YOL & "tmpkomut.txt")
            Catch ex As Exception
            End Try
            Dim yaz As New System.IO.StreamWriter(FL_YOL & "tmpkomut.txt", False)
            ' A fresh 10-character key is put in front of the query so the reply can be matched to
            ' this request.
            anahtar = sifre_uret(10)
            yaz.WriteLine(anahtar & SQ)
            yaz.Close()
            Try
                ' The command appears under the name komut.txt only after it has been fully
                ' written and closed. If komut.txt already exists the Move fails with no report,
                ' and the old command is left in place.
                System.IO.File.Move(FL_YOL & "tmpkomut.txt", FL_YOL & "komut.txt")
            Catch ex As Exception
            End Try
            ' Gives the other side a first chance to produce sonuc.txt before polling starts.
            System.Threading.Thread.Sleep(200)
            bas = DateTime.Now
            son = bas
            Do
                ' bas and son are the same on the first pass, so the limit is checked only after
                ' at least one poll.
                If DateDiff(DateInterval.Second, bas, son) > TOSEL Then
                    Cursor.Current = Cursors.Default
                    MsgBox("Zaman Aşımı : " & DateDiff(DateInterval.Second, bas, son))
                    Return New DataTable
                End If
                Try
                    ' Until the reply file exists the loop keeps polling; opening errors leave oku
                    ' as Nothing and are retried.
                    If System.IO.File.Exists(FL_YOL & "sonuc.txt") Then
                        oku = New System.IO.StreamReader(FL_YOL & "sonuc.txt")
                        Do
                            satir = oku.ReadLine
                            ' An empty line, or the end of the file, ends the reply.
                            If satir = "" Then Exit Do
                            sayac = sayac + 1
                            ' A key mismatch means the reply belongs to another request. The reply
                            ' is deleted and an empty table returned, so a stale sonuc.txt cannot
                            ' be taken as this result.
                            If sayac = 1 AndAlso satir <> anahtar Then
                                oku.Close()
                                Try
                                    System.IO.File.Delete(FL_YOL & "sonuc.txt")
                                Catch ex As Exception
                                End Try
                                Cursor.Current = Cursors.Default
                                MsgBox("Senkron Hatası : " & satir & " <> " & anahtar)
                                Return New DataTable
                            End If
                            ' Header line: each tab closes one column name, and the name is
                            ' trimmed.
                            If sayac = 2 Then
                                For X = 1 To Len(satir)
                                    If Mid(satir, X, 1) <> vbTab Then
                                        kl = kl & Mid(satir, X, 1)
                                    Else
                                        DT.Columns.Add(Trim(kl))
                                        kl = ""
                                    End If
                                Next
                            End If
                            ' Each data line adds one row, and the tab-closed fields fill columns
                            ' 0, 1, 2, … in order.
                            If sayac > 2 Then
                                kolon = 0
                                DT.Rows.Add()
                                For X = 1 To Len(satir)
                                    If Mid(satir, X, 1) <> vbTab Then
                                        kl = kl & Mid(satir, X, 1)
                                    Else
                                        ' A line with more tab-closed fields than there are
                                        ' columns throws here, and that exception is handled in
                                        ' the Catch below.
                                        DT.Rows(DT.Rows.Count - 1)(kolon) = Trim(kl)
                                        kolon = kolon + 1
                                        kl = ""
                                    End If
                                Next
                            End If
                        Loop
                        oku.Close()
                        Try
                            ' The reply is deleted after reading so the next call cannot pick it
                            ' up again.
                            System.IO.File.Delete(FL_YOL & "sonuc.txt")
                        Catch ex As Exception
                        End Try
                        SQL_Tablo_TXT = DT
                        Cursor.Current = Cursors.Default
                        Exit Function
                    End If
                Catch ex As Exception
                    ' A result file that was opened but cannot be parsed is given up, not read again.
                    If oku IsNot Nothing Then
                        oku.Close()
                        Try
                            System.IO.File.Delete(FL_YOL & "sonuc.txt")
                        Catch ex2 As Exception
                        End Try
                        Cursor.Current = Cursors.Default
                        Return New DataTable
                    End If
                End Try
                son = DateTime.Now
            Loop
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            SQL_Tablo_TXT = New DataTable
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_Kos_TXT(ByVal SQ As String) As Boolean
        ' Runs a non-query statement and returns its success. With SQL_TUR = "WEB" it calls
        ' SQL_Kos_WEB. Otherwise it uses the same komut.txt and sonuc.txt exchange as
        ' SQL_Tablo_TXT, waits up to TOCOM seconds, and expects a reply line made of the
        ' 10-character key followed by "True" or another word.
        Dim kl As String
        Dim DT As DataTable
        Dim sayac As Integer
        Dim kolon As Integer
        Dim satir As String
        Dim anahtar As String
        Dim sonuc As Boolean = False
        If SQL_TUR = "WEB" Then
            Cursor.Current = Cursors.WaitCursor
            sonuc = SQL_Kos_WEB(SQ)
            Cursor.Current = Cursors.Default
            Return sonuc
        End If
        Dim bas As DateTime
        Dim son As DateTime
        Dim X As Long = 0
        satir = ""
        kl = ""
        sayac = 0
        DT = New DataTable("TABLO")
        kolon = 0
        anahtar = ""
        ' The key is generated before the WEB branch is skipped, so its length of 10 matches the
        ' Mid(kl, 1, 10) check below.
        anahtar = sifre_uret(10)
        Cursor.Current = Cursors.WaitCursor
        Try
            Try
                System.IO.File.Delete(FL_YOL & "tmpkomut.txt")
            Catch ex As Exception
            End Try
            Dim yaz As New System.IO.StreamWriter(FL_YOL & "tmpkomut.txt", False)
            yaz.WriteLine(anahtar & SQ)
            yaz.Close()
            Try
                System.IO.File.Move(FL_YOL & "tmpkomut.txt", FL_YOL & "komut.txt")
            Catch ex As Exception
            End Try
            System.Threading.Thread.Sleep(200)
            bas = DateTime.Now
            son = bas
            Do
                If DateDiff(DateInterval.Second, bas, son) > TOCOM Then
                    Cursor.Current = Cursors.Default
                    MsgBox("Zaman Aşımı : " & DateDiff(DateInterval.Second, bas, son))
                    Return False
                End If
                Try
                    If System.IO.File.Exists(FL_YOL & "sonuc.txt") Then
                        Dim oku As New System.IO.StreamReader(FL_YOL & "sonuc.txt")
                        Do
                            satir = oku.ReadLine
                            ' Only the last non-blank line before the first blank line (or the end
                            ' of the file) is kept in kl.
                            satir = Trim(satir)
                            If satir = "" Then Exit Do
                            kl = satir
                        Loop
                        oku.Close()
                        Try
                            System.IO.File.Delete(FL_YOL & "sonuc.txt")
                        Catch ex As Exception
                        End Try
                        ' A reply with a different key returns False and is not shown to the user;
                        ' the file has already been deleted.
                        If Mid(kl, 1, 10) <> anahtar Then
                            SQL_Kos_TXT = False
                            Cursor.Current = Cursors.Default
                            Exit Function
                        End If
                        ' Takes everything after the key: "<key>True" gives True, and any other
                        ' text gives False.
                        kl = Mid(kl, 11, Len(kl))
                        If kl = "True" Then
                            SQL_Kos_TXT = True
                        Else
                            SQL_Kos_TXT = False
                        End If
                        Cursor.Current = Cursors.Default
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                ' Failures while reading, including a reply file still locked by its writer, are
                ' ignored and polling continues until the time limit.
                son = DateTime.Now
            Loop
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            SQL_Kos_TXT = False
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_Tablo_WEB(ByVal SQ As String, ByVal TN As String) As DataTable
        ' Sends the query to the PdaWs web service and builds a table named TN from its
        ' tab-separated reply. An empty reply returns an empty table. Parsing errors are not
        ' caught here and reach the caller.
        Using ws As New PdaWs.Service
            Dim parca As Array
            Dim DT As DataTable = New DataTable(TN)
            Dim liste As List(Of String)
            Dim cevap As String = ws.SQL_WEB_Komut(SQ, TN)
            If cevap = "" Then
                Return New DataTable
            End If
            Dim oku As New System.IO.StringReader(cevap)
            liste = New List(Of String)
            Dim baslik As String = oku.ReadLine
            Dim K1 As Integer
            Dim satir As String
            Dim K2 As Integer
            parca = baslik.Split(Chr(9))
            liste.AddRange(parca)
            ' Split on a line ending in a tab yields an empty last element, and that element is
            ' removed: "A<tab>B<tab>" gives columns A and B.
            liste.RemoveAt(parca.Length - 1)
            For K1 = 0 To liste.Count - 1
                DT.Columns.Add(liste(K1))
            Next
            ' Reads until the reply is used up, so a blank line in the middle adds an empty row.
            While oku.Peek <> -1
                satir = oku.ReadLine
                parca = satir.Split(Chr(9))
                liste.Clear()
                liste.AddRange(parca)
                ' A row with fewer fields leaves its remaining columns unset. A row with more
                ' fields than there are columns throws when DT.Columns(K2) runs out.
                liste.RemoveAt(parca.Length - 1)
                DT.Rows.Add(DT.NewRow)
                For K2 = 0 To liste.Count - 1
                    DT.Rows(DT.Rows.Count - 1)(DT.Columns(K2).ColumnName) = liste(K2)
                Next
            End While
            Return DT
        End Using
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_Kos_WEB(ByVal SQ As String) As Boolean
        Dim cevap As String = ""
        Using ws As New PdaWs.Service
            cevap = ws.SQL_WEB_Komut(SQ, "Tablom")
            ' An empty reply means failure.
            If cevap = "" Then Return False
            ' CBool accepts "True" or "False" and numeric text. Any other reply raises an
            ' exception to the caller.
            SQL_Kos_WEB = CBool(cevap)
        End Using
    End Function
    ''------------------------------------------------------------------------------------
    Public Function SQL_Kos_WEB_Komut(ByVal SQ As String) As String
        ' Sends SQ to the web service and returns the last non-blank line before the first blank
        ' line of the reply, or "" when the reply is empty. The wait cursor is restored only if
        ' the call does not throw.
        Dim kl As String
        Dim DT As DataTable
        Dim sayac As Integer
        Dim kolon As Integer
        Dim satir As String
        Dim oku As System.IO.StringReader
        Dim X As Long = 0
        satir = ""
        kl = ""
        sayac = 0
        DT = New DataTable("TABLO")
        kolon = 0
        Cursor.Current = Cursors.WaitCursor
        Using ws As New PdaWs.Service
            satir = ws.SQL_WEB_Komut(SQ, "Tablo")
        End Using
        oku = New System.IO.StringReader(satir)
        Do
            satir = oku.ReadLine
            satir = Trim(satir)
            ' Trim turns the Nothing returned at the end of the text into "", so the loop also
            ' ends there.
            If satir = "" Then Exit Do
            kl = satir
        Loop
        oku.Close()
        SQL_Kos_WEB_Komut = kl
        Cursor.Current = Cursors.Default
    End Function
    ''------------------------------------------------------------------------------------
    Public Function XXSQL_Al(ByVal server As String, ByVal sport As String, ByVal SQ As String, ByVal TBL_ADI As String) As DataTable
        ' Queries a TCP peer on port sport and builds a table named TBL_ADI with a request and
        ' acknowledge exchange. The first reply is the header, each later reply is one row, the
        ' client answers "OK" after each reply, and "STOP" ends the transfer. Fields must end with
        ' a tab. A socket failure shows a message, and the rows gathered so far are still
        ' returned.
        Dim kl As String
        Dim K3 As Long
        Dim DTT As DataTable
        Dim takim As Integer
        Dim responseData As String
        Dim K1 As Integer
        Dim sutun As Integer
        Dim data() As [Byte]
        Dim SN1 As Integer
        Dim tmp As String
        Dim X As Long = 0
        Dim yaz As Long = 0
        K3 = 0
        K1 = 0
        SN1 = 0
        takim = 0
        sutun = 0
        responseData = ""
        tmp = ""
        ' Each read takes at most 512 bytes, so one header or row must fit in a single 512-byte
        ' reply.
        data = New [Byte](Buf512) {}
        DTT = New DataTable(TBL_ADI)
        kl = ""
        Try
            'SOCKET BAGLANTISI---------------------------------------------------------------------------------------------
            Dim port As Int32 = Val(sport)
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            Dim komut As [Byte]() = System.Text.Encoding.ASCII.GetBytes(SQ)
            stream.Write(komut, 0, komut.Length)
            'Veri Okuma BOLUMU--------------------------------------------------------------------------------
            K1 = stream.Read(data, 0, Buf512)
            X = 0
            While K1 > 0
                responseData = System.Text.Encoding.ASCII.GetString(data, 0, K1)
                takim = takim + 1
                ' STOP must arrive as a reply on its own; the table built so far is returned.
                If responseData = "STOP" Then
                    stream.Close()
                    client.Close()
                    Return DTT
                End If
                If responseData <> "" Then
                    ' takim counts replies, and only the first one supplies column names.
                    If takim = 1 Then
                        'SUTUN BASLIKLARI
                        For X = 1 To Len(responseData)
                            If Mid(responseData, X, 1) <> vbTab Then
                                kl = kl & Mid(responseData, X, 1)
                            Else
                                DTT.Columns.Add(Trim(kl))
                                kl = ""
                            End If
                        Next
                    Else
                        ' Each later reply starts a new row and fills columns from 0 up.
                        sutun = 0
                        DTT.Rows.Add()
                        For X = 1 To Len(responseData)
                            If Mid(responseData, X, 1) <> vbTab Then
                                kl = kl & Mid(responseData, X, 1)
                            Else
                                DTT.Rows(DTT.Rows.Count - 1)(sutun) = Trim(kl)
                                sutun = sutun + 1
                                kl = ""
                            End If
                        Next
                    End If
                End If
                ' The acknowledgment asks the peer for its next line.
                Dim tamam As [Byte]() = System.Text.Encoding.ASCII.GetBytes("OK")
                stream.Write(tamam, 0, tamam.Length)
                Try
                    ' A failed read after the acknowledgment ends the transfer with the rows
                    ' gathered so far.
                    K1 = stream.Read(data, 0, Buf512)
                Catch ex As Exception
                    stream.Close()
                    client.Close()
                    Return DTT
                End Try
                X = X + 1
            End While
            stream.Close()
            client.Close()
        Catch eArg As ArgumentNullException
        Catch eSoc As System.Net.Sockets.SocketException
            MsgBox(eSoc.Message)
        End Try
        Return DTT
    End Function
    ''------------------------------------------------------------------------------------
    Public Function XXSQL_Gonder(ByVal server As String, ByVal sport As String, ByVal SQ As String) As Boolean
        ' Sends one command to a TCP peer on port sport and waits for a reply of exactly "OK",
        ' "HATA" or "STOP". OK and STOP return True, HATA returns False, and other replies are
        ' skipped. If the peer closes before any of these, the function returns its default of
        ' False.
        Dim kl As String
        Dim K3 As Long
        Dim takim As Integer
        Dim responseData As String
        Dim K1 As Integer
        Dim k2 As Integer
        Dim data() As [Byte]
        Dim SN1 As Integer
        Dim tmp As String
        Dim X As Long = 0
        Dim yaz As Long = 0
        K3 = 0
        K1 = 0
        SN1 = 0
        takim = 0
        k2 = 0
        responseData = ""
        tmp = ""
        data = New [Byte](Buf512) {}
        kl = ""
        Try
            'SOCKET BAGLANTISI--------------------------------------------------------
            Dim port As Int32 = Val(sport)
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            Dim komut As [Byte]() = System.Text.Encoding.ASCII.GetBytes(SQ)
            stream.Write(komut, 0, komut.Length)
            'Yanit Okuma BOLUMU---------------------------------------
            K1 = stream.Read(data, 0, Buf512)
            X = 0
            While K1 > 0
                responseData = System.Text.Encoding.ASCII.GetString(data, 0, K1)
                takim = takim + 1
                If responseData = "OK" Then
                    stream.Close()
                    client.Close()
                    Return True
                End If
                If responseData = "HATA" Then
                    stream.Close()
                    client.Close()
                    Return False
                End If
                If responseData = "STOP" Then
                    stream.Close()
                    client.Close()
                    Return True
                End If
                K1 = stream.Read(data, 0, Buf512)
            End While
            stream.Close()
            client.Close()
        Catch eArg As ArgumentNullException
        Catch eSoc As System.Net.Sockets.SocketException
            MsgBox(eSoc.Message)
            XXSQL_Gonder = False
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Function XXSQL_Gonder_Blok(ByVal server As String, ByVal sport As String, ByRef SQ() As String, ByVal LN As Integer) As Boolean
        ' Sends SQ(1) to SQ(LN) over one connection, each after the previous reply, so the array
        ' is used from index 1 and SQ(0) is never sent. SQ(1) is sent even when LN is 0 or less.
        ' The result reflects only the last reply: with LN = 3 and replies OK, HATA, OK the
        ' function returns True.
        Dim kl As String
        Dim K3 As Long
        Dim takim As Integer
        Dim responseData As String
        Dim K1 As Integer
        Dim k2 As Integer
        Dim data() As [Byte]
        Dim ST As Integer
        Dim SN1 As Integer
        Dim tmp As String
        Dim X As Long = 0
        Dim yaz As Long = 0
        K3 = 0
        K1 = 0
        SN1 = 0
        takim = 0
        k2 = 0
        responseData = ""
        tmp = ""
        data = New [Byte](Buf512) {}
        kl = ""
        ST = 0
        Try
            'SOCKET BAGLANTISI--------------------------------------------------------
            Dim port As Int32 = Val(sport)
            Dim client As New System.Net.Sockets.TcpClient(server, port)
            Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
            Dim komut As [Byte]()
' Target of the jump back after each reply; ST goes up by one per command sent.
KOM:
            'ST seklinde artiyor
            ST = ST + 1
            'OK geldikten sonra gonderilecek satir
            komut = System.Text.Encoding.ASCII.GetBytes(SQ(ST))
            stream.Write(komut, 0, komut.Length)
            'Yanit Okuma BOLUMU---------------------------------------
            K1 = stream.Read(data, 0, Buf512)
            X = 0
            While K1 > 0
                responseData = System.Text.Encoding.ASCII.GetString(data, 0, K1)
                takim = takim + 1
                If responseData = "OK" Then
                    ' While commands remain, any of OK, HATA or STOP moves on to the next command,
                    ' so a HATA in the middle does not stop the batch.
                    If ST < LN Then GoTo KOM
                    stream.Close()
                    client.Close()
                    Return True
                End If
                If responseData = "HATA" Then
                    If ST < LN Then GoTo KOM
                    stream.Close()
                    client.Close()
                    Return False
                End If
                If responseData = "STOP" Then
                    If ST < LN Then GoTo KOM
                    stream.Close()
                    client.Close()
                    Return True
                End If
                K1 = stream.Read(data, 0, Buf512)
            End While
            stream.Close()
            client.Close()
        Catch eArg As ArgumentNullException
        Catch eSoc As System.Net.Sockets.SocketException
            XXSQL_Gonder_Blok = False
            MsgBox(eSoc.Message)
        End Try
    End Function
    ''------------------------------------------------------------------------------------
    Public Sub Main()
        ' Entry point. With a license it clears DEMO and opens Giris. Without one the user picks
        ' Yes for KeyReg, No for demo mode and Giris, or Cancel to quit.
        Dim mMsg As Integer = 0
        If Lisans() = False Then
            mMsg = MsgBox("Lisans Anahtarı bulunamadı..." & vbCrLf & "(Evet) Şifre Almak İçin" & vbCrLf & "(Hayır) Demo Çalışmak için" & vbCrLf & "(İptal) Çıkış İçin", MsgBoxStyle.YesNoCancel)
            ' 6, 7 and 2 are the MsgBoxResult values for Yes, No and Cancel. After KeyReg closes,
            ' Main returns without opening Giris.
            If mMsg = 6 Then
                Dim frmK As New KeyReg
                frmK.ShowDialog()
            End If
            If mMsg = 7 Then
                DEMO = True
                Dim frmK As New Giris
                frmK.ShowDialog()
            End If
            If mMsg = 2 Then
                Exit Sub
            End If
        Else
            DEMO = False
            Dim frmK As New Giris
            frmK.ShowDialog()
        End If
    End Sub
    ''------------------------------------------------------------------------------------
    Public Sub UCOKU(ByVal SAYI As String, ByRef YAZI As String)
        ' Spells a three-digit string as Turkish words, joining hundreds, tens and units with no
        ' spaces, and writes the result into YAZI. "325" gives "ÜçyüzYirmiBeş", "001" gives "Bir"
        ' and "000" gives "". Input must be padded to three digits, because "5" would be read as
        ' five hundred.
        Dim BIRLER(10) As String, L As Double
        Dim ONLAR(10) As String, O As Double
        Dim YUZLER(10) As String, Y As Double
        BIRLER(0) = "" : BIRLER(1) = "Bir" : BIRLER(2) = "İki" : BIRLER(3) = "Üç"
        BIRLER(4) = "Dört" : BIRLER(5) = "Beş" : BIRLER(6) = "Altı" : BIRLER(7) = "Yedi" : BIRLER(8) = "Sekiz" : BIRLER(9) = "Dokuz"
        ONLAR(0) = "" : ONLAR(1) = "On" : ONLAR(2) = "Yirmi" : ONLAR(3) = "Otuz"
        ONLAR(4) = "Kırk" : ONLAR(5) = "Elli" : ONLAR(6) = "Altmış" : ONLAR(7) = "Yetmiş" : ONLAR(8) = "Seksen" : ONLAR(9) = "Doksan"
        YUZLER(0) = "" : YUZLER(1) = "Yüz" : YUZLER(2) = "İkiyüz" : YUZLER(3) = "Üçyüz"
        YUZLER(4) = "Dörtyüz" : YUZLER(5) = "Beşyüz" : YUZLER(6) = "Altıyüz" : YUZLER(7) = "Yediyüz" : YUZLER(8) = "Sekizyüz" : YUZLER(9) = "Dokuzyüz"
        ' Val of each single character yields a 0-9 index into the word tables; a non-digit
        ' character counts as 0.
        YAZI = "" : Y = Val(Mid(SAYI, 1, 1)) : O = Val(Mid(SAYI, 2, 1))
        L = Val(Mid(SAYI, 3, 1)) : YAZI = YUZLER(Y) & ONLAR(O) & BIRLER(L)
    End Sub
    ''------------------------------------------------------------------------------------
    Public Function UCOKU_KUR(ByVal SAYI As String) As String
        ' Spells only the second and third characters of SAYI as tens and units, for the kuruş
        ' part; "045" gives "KırkBeş". The first character is ignored.
        Dim BIRLER(10) As Object, L As Integer
        Dim ONLAR(10) As Object, O As Integer
        BIRLER(0) = "" : BIRLER(1) = "Bir" : BIRLER(2) = "İki" : BIRLER(3) = "Üç"
        BIRLER(4) = "Dört" : BIRLER(5) = "Beş" : BIRLER(6) = "Altı" : BIRLER(7) = "Yedi" : BIRLER(8) = "Sekiz" : BIRLER(9) = "Dokuz"
        ONLAR(0) = "" : ONLAR(1) = "On" : ONLAR(2) = "Yirmi" : ONLAR(3) = "Otuz"
        ONLAR(4) = "Kırk" : ONLAR(5) = "Elli" : ONLAR(6) = "Altmış" : ONLAR(7) = "Yetmiş" : ONLAR(8) = "Seksen" : ONLAR(9) = "Doksan"
        Dim YAZI As String = ""
        SAYI = Trim(SAYI)
        O = Val(Mid(SAYI, 2, 1))
        L = Val(Mid(SAYI, 3, 1))
        YAZI = ONLAR(O) & BIRLER(L)
        UCOKU_KUR = YAZI
    End Function
    ''' <summary>
    ''' Writes an amount such as "1250.5" in Turkish words as lira and kuruş. The integer part is
    ''' padded to 15 digits and read as five groups of three. Groups of "000" drop their scale word.
    ''' Example: "1250.5" gives "BinİkiyüzElli TL  Elli Kr".
    ''' </summary>
    Public Function SOKU(ByVal SAYI As String) As String
        Dim T1, T2, T3, T4, T5 As String
        Dim A1, A2, A3, A4, A5 As String
        Dim S, T, M, B As String
        Dim D, K As String
        Dim YAZI As String
        Dim KR As String

        ' Splits at the first "."; a leading "." gives a whole part of "0", and no "." gives an
        ' empty kuruş part.
        If InStr(SAYI, ".") > 0 Then
            If InStr(SAYI, ".") = 1 Then
                K = "0"
                D = Mid(SAYI, 2, Len(SAYI))
            Else
                K = Mid(SAYI, 1, InStr(SAYI, ".") - 1)
                D = Mid(SAYI, InStr(SAYI, ".") + 1, Len(SAYI))
            End If
        Else
            K = SAYI
            D = ""
        End If

        SAYI = K
        ' "1250" becomes "000000000001250", so A4 = "001" and A5 = "250".
        If Len(Trim(SAYI)) < 15 Then
            SAYI = New String("0", 15 - Len(SAYI)) & SAYI
        End If

        A1 = Mid(SAYI, 1, 3)
        A2 = Mid(SAYI, 4, 3)
        A3 = Mid(SAYI, 7, 3)
        A4 = Mid(SAYI, 10, 3)
        A5 = Mid(SAYI, 13, 3)

        T1 = "" : T2 = "" : T3 = "" : T4 = "" : T5 = ""
        S = "Trilyon" : T = "Milyar" : M = "Milyon" : B = "Bin"

        ' Scale words for trillions, billions, millions and thousands are dropped when their group
        ' is zero.
        If A1 = "000" Then S = ""
        If A2 = "000" Then T = ""
        If A3 = "000" Then M = ""
        If A4 = "000" Then B = ""

        UCOKU(A1, T1) : UCOKU(A2, T2) : UCOKU(A3, T3) : UCOKU(A4, T4) : UCOKU(A5, T5)

        ' One thousand is written "Bin", not "BirBin"; T4 is cleared only when the group spells
        ' exactly "Bir", so 2001 still gives "İkiBinBir".
        If T4 = "Bir" Then T4 = ""
        YAZI = T1 & S & T2 & T & T3 & M & T4 & B & T5
        ' The kuruş part is turned into three digits whose last two are read by UCOKU_KUR. Empty
        ' becomes "000".
        If Len(D) = 0 Then D = "000"
        ' A single digit is tens of kuruş: "5" becomes "050", read as Elli (50).
        If Len(D) = 1 Then D = "0" & D & "0"
        ' Two digits are padded at the front: "05" becomes "005", read as Beş.
        If Len(D) = 2 Then D = "0" & D
        '******************************************************************************
        KR = UCOKU_KUR(D)
        ' The "Kr" and "TL" units are added only to non-empty parts; the two spaces between them
        ' are always present.
        If Trim(KR) <> "" Then
            KR = KR & " Kr"
        End If
        '******************************************************************************
        If Trim(YAZI) <> "" Then
            YAZI = YAZI & " TL"
        End If
        '******************************************************************************
        SOKU = YAZI & "  " & KR
    End Function
    ''------------------------------------------------------------------------------------
    Public Class IZGARA
        ''' <summary>
        ''' Builds one DataGrid table style: Yeni sets the table name, Kolon_Ekle adds columns, and
        ''' Yukle puts the style on a grid, called in that order. The style applies only when its
        ''' MappingName matches the name of the table bound to the grid.
        ''' </summary>
        Private SEKIL As DataGridTableStyle = New DataGridTableStyle
        Public Sub Yeni(ByVal Tablo_adi As String)
            ' Must be called with the bound DataTable's TableName, such as the TN given to
            ' SQL_TABLO.
            SEKIL.MappingName = Tablo_adi
        End Sub
        Public Sub Kolon_Ekle(ByVal Baslik As String, ByVal Alan As String, ByVal Boy As Integer, ByVal Bos As String)
            'SET YUKLEME ICIN KOLON
            Dim kr As New DataGridTextBoxColumn()
            kr.HeaderText = Baslik
            kr.MappingName = Alan
            kr.Width = Boy
            kr.NullText = Bos
            Try
                ' Adding a second column with the same MappingName fails, and the error is shown
                ' in a message box instead of being thrown.
                SEKIL.GridColumnStyles.Add(kr)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Sub
        Public Sub Yukle(ByRef DG As DataGrid)
            'ZEMIN YUKLETME 
            Try
                ' Removes the grid's first existing style, if it has one, so the new style takes
                ' its place; a grid with no styles simply skips this step.
                DG.TableStyles.RemoveAt(0)
            Catch ex As Exception
            End Try
            Try
                DG.TableStyles.Add(SEKIL)
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Module
