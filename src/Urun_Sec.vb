Imports System.Data.SqlServerCe

''' <summary>
''' Product selection for one table. AdisyonOFF (offline, Button4 "Kaydet") and AdisyonON (online,
''' Button4 "Kaydet Ve Gönder") open it after setting Label5/Label8 (the table's id in Tag and its
''' name in Text), online also L_AdsNo (the open bill's id in Tag, 0 or empty when the table has
''' none) and L_KisiSay (the guest count).
''' Panel1 browses the groups (DG1) and the products (DG2), Panel2 takes the quantity, the portion
''' and the note of the chosen product, Panel3 lists the chosen lines (DG0) with their total.
''' </summary>
Public Class Urun_Sec

    ''' <summary>
    ''' The chosen group path: GRP_ID(k) and GRP_AD(k) for levels 1..SEVIYE. Levels up to
    ''' YuklemeSirasi are the fixed groups of GRUP_YUK_DT and cannot be left.
    ''' </summary>
    Dim GRP_ID(4) As Long
    Dim GRP_AD(4) As String
    Dim SEVIYE As Integer = 0

    ''' <summary>The group list shown in DG1 and the product list shown in DG2.</summary>
    Dim DT_GRP As New DataTable("T")
    Dim DT_URN As New DataTable("T")

    ''' <summary>The chosen lines, shown in DG0 and saved by Button4.</summary>
    Dim DT_SEC As New DataTable("T")

    ''' <summary>The product whose quantity Panel2 is taking.</summary>
    Dim SEC_ID As Long = 0
    Dim SEC_KOD As String = ""
    Dim SEC_ADI As String = ""
    Dim SEC_FIYAT As Double = 0

#Region " FORM LOAD "
    Private Sub Urun_Sec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Izgara As IZGARA
        Dim K As Integer = 0
        Dim SqlCumle As String = ""
        Dim T As New DataTable

        Panel1.Location = New Point(0, 0)
        Panel1.Size = New Size(240 * METRIK, 268 * METRIK)

        'Grup Izgarası
        Izgara = New IZGARA
        Izgara.Yeni("T")
        Izgara.Kolon_Ekle("Id", "a_id", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Grup Adı", "a_adi", 175 * METRIK, "")
        Izgara.Yukle(DG1)

        'Ürün Izgarası
        Izgara = New IZGARA
        Izgara.Yeni("T")
        Izgara.Kolon_Ekle("Id", "a_id", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Ü.Kod", "a_kod", 35 * METRIK, "")
        Izgara.Kolon_Ekle("Ürün Adı", "a_adi", 100 * METRIK, "")
        Izgara.Kolon_Ekle("Fiyat", "a_fiyat", 40 * METRIK, "")
        Izgara.Yukle(DG2)

        'Seçilenler Izgarası
        Izgara = New IZGARA
        Izgara.Yeni("T")
        Izgara.Kolon_Ekle("Ürün Id", "a_sid", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Ü.Kod", "a_kod", 30 * METRIK, "")
        Izgara.Kolon_Ekle("Ürün Adı", "a_adi", 90 * METRIK, "")
        Izgara.Kolon_Ekle("Adt.", "a_adet", 30 * METRIK, "")
        Izgara.Kolon_Ekle("Por.", "a_porsiyon", 30 * METRIK, "")
        Izgara.Kolon_Ekle("Mik.", "a_mik", 30 * METRIK, "")
        Izgara.Kolon_Ekle("Fiyat", "a_brf", 40 * METRIK, "")
        Izgara.Kolon_Ekle("Tutar", "a_tut", 50 * METRIK, "")
        Izgara.Kolon_Ekle("Notlar", "a_not", 80 * METRIK, "")
        Izgara.Yukle(DG0)

        DT_SEC.Columns.Add("a_sid", GetType(Long))
        DT_SEC.Columns.Add("a_kod", GetType(String))
        DT_SEC.Columns.Add("a_adi", GetType(String))
        DT_SEC.Columns.Add("a_adet", GetType(Double))
        DT_SEC.Columns.Add("a_porsiyon", GetType(Double))
        DT_SEC.Columns.Add("a_mik", GetType(Double))
        DT_SEC.Columns.Add("a_brf", GetType(Double))
        DT_SEC.Columns.Add("a_tut", GetType(Double))
        DT_SEC.Columns.Add("a_not", GetType(String))
        DG0.DataSource = DT_SEC

        ' The keypad writes into the quantity box until the portion box takes the focus.
        KeyPad1.TX = Txt_Adet

        ' The menu opens at the level Ana_Menu_Load chose: the first YuklemeSirasi groups are the
        ' fixed a_sgrup1..a_sgrup4 names. Their ids are looked up level by level, because a
        ' group's children carry the ids of the groups above it (a_id1..a_id3).
        For K = 1 To 4
            GRP_ID(K) = 0
            GRP_AD(K) = ""
        Next
        For K = 1 To YuklemeSirasi
            GRP_AD(K) = Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup" & K))
            SqlCumle = "SELECT a_id FROM tbl_grup" & K
            SqlCumle = SqlCumle & " WHERE a_adi = @p0"
            If K >= 2 Then SqlCumle = SqlCumle & " AND a_id1 = @p1"
            If K >= 3 Then SqlCumle = SqlCumle & " AND a_id2 = @p2"
            If K >= 4 Then SqlCumle = SqlCumle & " AND a_id3 = @p3"
            T = Yerel(SqlCumle, GRP_AD(K), GRP_ID(1), GRP_ID(2), GRP_ID(3))
            GRP_ID(K) = NULN(T, 0, "a_id")
        Next
        SEVIYE = YuklemeSirasi

        Listele()
    End Sub
#End Region

#Region " GRUP VE ÜRÜN LİSTESİ "
    ''' <summary>
    ''' A query on the local database, as SQL_TABLO runs it, with its values as the parameters
    ''' @p0, @p1, ... in order.
    ''' </summary>
    Private Function Yerel(ByVal sql As String, ByVal ParamArray degerler() As Object) As DataTable
        Dim ds As New DataSet
        Using conn As New SqlCeConnection(B_SQL)
            Try
                conn.Open()
                Dim sad As New SqlCeDataAdapter(sql, conn)
                For K As Integer = 0 To degerler.Length - 1
                    sad.SelectCommand.Parameters.AddWithValue("@p" & K, degerler(K))
                Next
                sad.Fill(ds, "T")
                Return ds.Tables("T")
            Catch ex As Exception
                MsgBox("SQL:" & ex.Message, , "Hata")
                Return New DataTable("T")
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Fills DG1 with the groups one level below the chosen path (the tbl_grup1 list at level 0,
    ''' nothing at level 4) and DG2 with the products whose group names match the chosen path
    ''' (nothing at level 0). The price is the price list's where it has the product.
    ''' </summary>
    Sub Listele()
        Dim SqlCumle As String = ""
        Dim K As Integer = 0
        Dim I As Integer = 0

        ' A refilled grid keeps the rows highlighted before: they are cleared, and only the new
        ' list's current row is highlighted.
        For I = 0 To DT_GRP.Rows.Count - 1
            DG1.UnSelect(I)
        Next
        For I = 0 To DT_URN.Rows.Count - 1
            DG2.UnSelect(I)
        Next

        'GRUPLAR
        If SEVIYE < 4 Then
            SqlCumle = "SELECT a_id, a_adi FROM tbl_grup" & (SEVIYE + 1)
            If SEVIYE >= 1 Then SqlCumle = SqlCumle & " WHERE a_id1 = @p0"
            If SEVIYE >= 2 Then SqlCumle = SqlCumle & " AND a_id2 = @p1"
            If SEVIYE >= 3 Then SqlCumle = SqlCumle & " AND a_id3 = @p2"
            SqlCumle = SqlCumle & " ORDER BY a_adi"
            DT_GRP = Yerel(SqlCumle, GRP_ID(1), GRP_ID(2), GRP_ID(3))
        Else
            DT_GRP = New DataTable("T")
            DT_GRP.Columns.Add("a_id", GetType(Long))
            DT_GRP.Columns.Add("a_adi", GetType(String))
        End If
        DG1.DataSource = DT_GRP
        If DT_GRP.Rows.Count > 0 Then DG1_CurrentCellChanged(DG1, EventArgs.Empty)

        'ÜRÜNLER
        If SEVIYE >= 1 Then
            SqlCumle = "SELECT S.a_id, S.a_kod, S.a_adi, S.a_sfiyat, F.a_sid AS fsid, F.a_sfiyat AS fsfiyat"
            SqlCumle = SqlCumle & " FROM tbl_stok AS S LEFT OUTER JOIN"
            SqlCumle = SqlCumle & " tbl_fliste AS F ON S.a_id = F.a_sid"
            ' Groups are matched to products by name, as the synchronisation matches them.
            For K = 1 To SEVIYE
                If K = 1 Then SqlCumle = SqlCumle & " WHERE " Else SqlCumle = SqlCumle & " AND "
                SqlCumle = SqlCumle & "(S.a_grup" & K & " = @p" & (K - 1) & ")"
            Next
            SqlCumle = SqlCumle & " ORDER BY S.a_adi"
            DT_URN = Yerel(SqlCumle, GRP_AD(1), GRP_AD(2), GRP_AD(3), GRP_AD(4))
        Else
            DT_URN = New DataTable("T")
            DT_URN.Columns.Add("a_id", GetType(Long))
            DT_URN.Columns.Add("a_kod", GetType(String))
            DT_URN.Columns.Add("a_adi", GetType(String))
        End If
        DT_URN.Columns.Add("a_fiyat", GetType(Double))
        For I = 0 To DT_URN.Rows.Count - 1
            If NULN(DT_URN, I, "fsid") <> 0 Then
                DT_URN.Rows(I)("a_fiyat") = NULD(DT_URN, I, "fsfiyat")
            Else
                DT_URN.Rows(I)("a_fiyat") = NULD(DT_URN, I, "a_sfiyat")
            End If
        Next
        DG2.DataSource = DT_URN
        If DT_URN.Rows.Count > 0 Then DG2_CurrentCellChanged(DG2, EventArgs.Empty)

        'YOL
        L_Yol.Text = ""
        For K = 1 To SEVIYE
            If K > 1 Then L_Yol.Text = L_Yol.Text & " > "
            L_Yol.Text = L_Yol.Text & GRP_AD(K)
        Next
    End Sub

    Private Sub Btn_GrupSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GrupSec.Click
        Dim ROW As Long = 0
        If SEVIYE >= 4 Then Exit Sub
        Try
            ROW = DG1.CurrentCell.RowNumber
        Catch ex As Exception
            Exit Sub
        End Try
        If ROW < 0 Or ROW >= DT_GRP.Rows.Count Then Exit Sub

        ' One level down: the chosen group's children and products.
        SEVIYE = SEVIYE + 1
        GRP_ID(SEVIYE) = NULN(DT_GRP, ROW, "a_id")
        GRP_AD(SEVIYE) = NULA(DT_GRP, ROW, "a_adi")
        Listele()
    End Sub

    Private Sub Btn_UstGrup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_UstGrup.Click
        ' The fixed upper groups are not left.
        If SEVIYE <= YuklemeSirasi Then Exit Sub
        GRP_ID(SEVIYE) = 0
        GRP_AD(SEVIYE) = ""
        SEVIYE = SEVIYE - 1
        Listele()
    End Sub

    Private Sub DG1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG1.CurrentCellChanged
        Try
            DG1.Select(DG1.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DG2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG2.CurrentCellChanged
        Try
            DG2.Select(DG2.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " ÜRÜN SEÇ / ADET "
    Private Sub Btn_UrunSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_UrunSec.Click
        Dim ROW As Long = 0
        Dim SqlCumle As String = ""
        Dim T As New DataTable
        Dim I As Integer = 0

        Try
            ROW = DG2.CurrentCell.RowNumber
        Catch ex As Exception
            Exit Sub
        End Try
        If ROW < 0 Or ROW >= DT_URN.Rows.Count Then Exit Sub

        SEC_ID = NULN(DT_URN, ROW, "a_id")
        SEC_KOD = NULA(DT_URN, ROW, "a_kod")
        SEC_ADI = NULA(DT_URN, ROW, "a_adi")
        SEC_FIYAT = NULD(DT_URN, ROW, "a_fiyat")

        L_Urun.Text = SEC_ADI & vbCrLf & "Fiyat : " & Format(SEC_FIYAT, "##,##0.00")
        Txt_Adet.Text = ""
        Txt_Porsiyon.Text = "1"

        ' The product's notes to pick from; any other note can be typed into the box.
        Cmb_Not.Items.Clear()
        Cmb_Not.Text = ""
        SqlCumle = "SELECT a_not FROM tbl_urundetay WHERE a_sid = @p0 ORDER BY a_not"
        T = Yerel(SqlCumle, SEC_ID)
        For I = 0 To T.Rows.Count - 1
            Cmb_Not.Items.Add(NULA(T, I, "a_not"))
        Next

        KeyPad1.TX = Txt_Adet
        Panel2.Size = New Size(240 * METRIK, 268 * METRIK)
        Panel2.Location = New Point(0, 0)
        Panel2.BringToFront()
        Panel2.Visible = True
        Txt_Adet.Focus()
    End Sub

    Private Sub Txt_Adet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Adet.GotFocus
        KeyPad1.TX = Txt_Adet
    End Sub

    Private Sub Txt_Porsiyon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Porsiyon.GotFocus
        KeyPad1.TX = Txt_Porsiyon
    End Sub

    Private Sub Btn_Ekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ekle.Click
        Dim ADET As Double = 0
        Dim POR As Double = 0
        Dim SAT As DataRow

        ADET = Val(Txt_Adet.Text)
        POR = Val(Txt_Porsiyon.Text)
        ' An empty quantity or portion is read as 0 by Val.
        If ADET = 0 Then
            MsgBox("Adet Girilmemiş.", , "Uyarı")
            Exit Sub
        End If
        If POR = 0 Then
            MsgBox("Porsiyon Girilmemiş.", , "Uyarı")
            Exit Sub
        End If

        SAT = DT_SEC.NewRow
        SAT("a_sid") = SEC_ID
        SAT("a_kod") = SEC_KOD
        SAT("a_adi") = SEC_ADI
        SAT("a_adet") = ADET
        SAT("a_porsiyon") = POR
        SAT("a_mik") = ADET * POR
        SAT("a_brf") = SEC_FIYAT
        SAT("a_tut") = ADET * POR * SEC_FIYAT
        SAT("a_not") = Trim(Cmb_Not.Text)
        DT_SEC.Rows.Add(SAT)

        Toplam()
        Panel2.Visible = False
    End Sub

    Private Sub Btn_Vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vazgec.Click
        Panel2.Visible = False
    End Sub
#End Region

#Region " SEÇİLENLER "
    ''' <summary>Shows the total of the chosen lines and their count on Btn_Secilenler.</summary>
    Sub Toplam()
        Dim TOP As Double = 0
        Dim I As Integer = 0
        For I = 0 To DT_SEC.Rows.Count - 1
            TOP = TOP + NULD(DT_SEC, I, "a_tut")
        Next
        L_Toplam.Text = Format(TOP, "##,###.#0")
        Btn_Secilenler.Text = "Seçilenler (" & DT_SEC.Rows.Count & ")"
    End Sub

    Private Sub Btn_Secilenler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Secilenler.Click
        Toplam()
        Panel3.Size = New Size(240 * METRIK, 268 * METRIK)
        Panel3.Location = New Point(0, 0)
        Panel3.BringToFront()
        Panel3.Visible = True
    End Sub

    Private Sub Btn_Cikar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cikar.Click
        Dim ROW As Long = 0
        Try
            ROW = DG0.CurrentCell.RowNumber
        Catch ex As Exception
            Exit Sub
        End Try
        If ROW < 0 Or ROW >= DT_SEC.Rows.Count Then Exit Sub
        DT_SEC.Rows.RemoveAt(ROW)
        Toplam()
    End Sub

    Private Sub Btn_Geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Geri.Click
        Panel3.Visible = False
    End Sub

    Private Sub DG0_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG0.CurrentCellChanged
        Try
            DG0.Select(DG0.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " KAYDET / ÇIKIŞ "
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Sonuc As Boolean = False

        ' Nothing chosen: nothing to save.
        If DT_SEC.Rows.Count = 0 Then
            Me.Close() : Me.Dispose()
            Exit Sub
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        If Button4.Text = "Kaydet Ve Gönder" Then
            Sonuc = Kaydet_ON()
        Else
            Sonuc = Kaydet_OFF()
        End If
        Cursor.Current = System.Windows.Forms.Cursors.Default

        ' A failed save keeps the form open with the lines not yet saved.
        If Sonuc = False Then
            Toplam()
            Exit Sub
        End If
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the chosen lines into the local tbl_adisyon of table Label5.Tag, numbered after the
    ''' table's highest a_sira. Each stored line leaves DT_SEC, so after a failure only the lines
    ''' not yet stored remain.
    ''' </summary>
    Private Function Kaydet_OFF() As Boolean
        Dim SqlCumle As String = ""
        Dim T As New DataTable
        Dim SIRA As Long = 0
        Dim TARIH As String = ""
        Dim sqlBaglantisi As SqlCeConnection
        Dim sqlKomutu As SqlCeCommand

        SqlCumle = "SELECT MAX(a_sira) AS EB FROM tbl_adisyon WHERE a_mid = @p0"
        T = Yerel(SqlCumle, CLng(Val(Label5.Tag)))
        SIRA = NULN(T, 0, "EB")

        TARIH = DateTr2en(Now.ToShortDateString)

        sqlBaglantisi = New SqlCeConnection(B_SQL)
        Try
            sqlBaglantisi.Open()
        Catch ex As Exception
            MsgBox("Kayıt Yapılamadı." & vbCrLf & ex.Message, , "Hata")
            Return False
        End Try

        SqlCumle = "INSERT INTO tbl_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, a_tarih, a_saat, a_userid, a_not, a_master_id) "
        SqlCumle += " VALUES "
        SqlCumle += " ("
        SqlCumle += " @a_mid, "
        SqlCumle += " @a_sira, "
        SqlCumle += " @a_sid, "
        SqlCumle += " @a_yildiz, "
        SqlCumle += " @a_adet, "
        SqlCumle += " @a_porsiyon, "
        SqlCumle += " @a_mik, "
        SqlCumle += " @a_brf, "
        SqlCumle += " @a_tut, "
        SqlCumle += " @a_tarih, "
        SqlCumle += " @a_saat, "
        SqlCumle += " @a_userid, "
        SqlCumle += " @a_not, "
        SqlCumle += " @a_master_id "
        SqlCumle += " )"

        While DT_SEC.Rows.Count > 0
            SIRA = SIRA + 1
            Try
                sqlKomutu = New SqlCeCommand(SqlCumle, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_mid", CLng(Val(Label5.Tag)))
                sqlKomutu.Parameters.AddWithValue("@a_sira", SIRA)
                sqlKomutu.Parameters.AddWithValue("@a_sid", NULN(DT_SEC, 0, "a_sid"))
                sqlKomutu.Parameters.AddWithValue("@a_yildiz", "-")
                sqlKomutu.Parameters.AddWithValue("@a_adet", NULD(DT_SEC, 0, "a_adet"))
                sqlKomutu.Parameters.AddWithValue("@a_porsiyon", NULD(DT_SEC, 0, "a_porsiyon"))
                sqlKomutu.Parameters.AddWithValue("@a_mik", NULD(DT_SEC, 0, "a_mik"))
                sqlKomutu.Parameters.AddWithValue("@a_brf", NULD(DT_SEC, 0, "a_brf"))
                sqlKomutu.Parameters.AddWithValue("@a_tut", NULD(DT_SEC, 0, "a_tut"))
                sqlKomutu.Parameters.AddWithValue("@a_tarih", TARIH)
                sqlKomutu.Parameters.AddWithValue("@a_saat", TARIH & " " & Format(Now, "HH:mm"))
                sqlKomutu.Parameters.AddWithValue("@a_userid", PERSON_ID)
                sqlKomutu.Parameters.AddWithValue("@a_not", NULA(DT_SEC, 0, "a_not"))
                sqlKomutu.Parameters.AddWithValue("@a_master_id", 0)
                sqlKomutu.CommandTimeout = 0
                sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                sqlBaglantisi.Close()
                sqlBaglantisi.Dispose()
                MsgBox("Kayıt Yapılamadı." & vbCrLf & ex.Message, , "Hata")
                Return False
            End Try
            DT_SEC.Rows.RemoveAt(0)
        End While

        sqlBaglantisi.Close()
        sqlBaglantisi.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Opens the table's bill first when it has none (ADSEKLE, as Adisyonlar does, with the guest
    ''' count AdisyonON kept for this), then sends the lines into men_pdasiparis as AdisyonOFF's
    ''' Gönder does and marks the PDA's rows '*' for the service to take into the bill. Each sent
    ''' line leaves DT_SEC, so after a failure only the lines not yet sent remain.
    ''' </summary>
    Private Function Kaydet_ON() As Boolean
        Dim PDA_STR As String = ""
        Dim T As New DataTable
        Dim SIRA As Long = 0
        Dim TARIH As String = ""

        Try
            'ADISYON YOKSA AÇ
            If Val(L_AdsNo.Tag) = 0 Then
                PDA_STR = "ADSEKLE M1=" & Val(Label5.Tag) & " N1= F1= K1=" & Val(L_KisiSay.Text) & " U1=" & PERSON_ID
                If SQL_Kos_TXT(PDA_STR) = False Then
                    MsgBox("Adisyon Açılamadı.", , "Hata")
                    Return False
                End If

                PDA_STR = "SELECT MAX(a_id) AS EB"
                PDA_STR = PDA_STR & " FROM " & FRM & "men_adisyonmas"
                PDA_STR = PDA_STR & " WHERE a_mid = " & Val(Label5.Tag) & " AND a_durum = 0"
                T = SQL_Tablo_TXT(PDA_STR, "T")
                If NULN(T, 0, "EB") = 0 Then
                    MsgBox("Adisyon Açılamadı.", , "Hata")
                    Return False
                End If
                L_AdsNo.Tag = NULN(T, 0, "EB")
            End If

            'En Son veriyi buluyoruz
            PDA_STR = "SELECT MAX(a_sira) AS EB"
            PDA_STR = PDA_STR & " FROM " & FRM & "men_pdasiparis"
            PDA_STR = PDA_STR & " WHERE (a_pda = '" & Replace(PDA_AD, "'", "''") & "')"
            T = SQL_Tablo_TXT(PDA_STR, "T")
            SIRA = NULN(T, 0, "EB")

            TARIH = DateTr2en(Now.ToShortDateString)

            While DT_SEC.Rows.Count > 0
                SIRA = SIRA + 1
                PDA_STR = ""
                PDA_STR = "INSERT INTO " & FRM & "men_pdasiparis (a_pda, a_sira, a_mid, a_sid, a_mik, a_brf, "
                PDA_STR = PDA_STR & " a_tut, a_not, a_tarih, a_saat, a_userid, a_yildiz, a_master_id) "
                PDA_STR = PDA_STR & " VALUES "
                PDA_STR = PDA_STR & " ( "
                PDA_STR = PDA_STR & " '" & Replace(PDA_AD, "'", "''") & "', "
                PDA_STR = PDA_STR & " " & SIRA & ", "
                PDA_STR = PDA_STR & " " & Val(Label5.Tag) & ", "
                PDA_STR = PDA_STR & " " & NULN(DT_SEC, 0, "a_sid") & ", "
                ' Str writes a decimal point whatever the regional settings.
                PDA_STR = PDA_STR & " " & Str(NULD(DT_SEC, 0, "a_mik")) & ", "
                PDA_STR = PDA_STR & " " & Str(NULD(DT_SEC, 0, "a_brf")) & ", "
                PDA_STR = PDA_STR & " " & Str(NULD(DT_SEC, 0, "a_tut")) & ", "
                PDA_STR = PDA_STR & " '" & Replace(NULA(DT_SEC, 0, "a_not"), "'", "''") & "', "
                PDA_STR = PDA_STR & " '" & TARIH & "', "
                PDA_STR = PDA_STR & " '" & TARIH & " " & Format(Now, "HH:mm") & "', "
                PDA_STR = PDA_STR & " " & PERSON_ID & ", "
                PDA_STR = PDA_STR & " '-' ,"
                PDA_STR = PDA_STR & " " & Val(L_AdsNo.Tag) & " "
                PDA_STR = PDA_STR & " ) "

                If SQL_Kos_TXT(PDA_STR) = False Then
                    MsgBox("Veriler Gönderilemiyor.", , "Hata")
                    Return False
                End If
                DT_SEC.Rows.RemoveAt(0)
            End While

            'GÖNDERDİKTEN SONRA * İŞARETLİYORUM
            PDA_STR = ""
            PDA_STR = "UPDATE " & FRM & "men_pdasiparis"
            PDA_STR = PDA_STR & " SET "
            PDA_STR = PDA_STR & " a_yildiz = '*'"
            PDA_STR = PDA_STR & " WHERE a_pda = '" & Replace(PDA_AD, "'", "''") & "'"
            If SQL_Kos_TXT(PDA_STR) = False Then
                MsgBox("Veriler Gönderilemiyor.", , "Hata")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Veriler Gönderilemiyor." & vbCrLf & ex.Message, , "Hata")
            Return False
        End Try

        Return True
    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closes without saving.
        Me.Close() : Me.Dispose()
    End Sub
#End Region

End Class
