' The online jobs through the PDA service stand-in, driven through the screens that send them.
Public Class ServisTests

    <Theory>
    <InlineData("WEB")>
    <InlineData("FILE")>
    Public Sub Sorgu_ve_komut_servise_gider(ByVal tur As String)
        ' Ortam writes tur as the fifth line of connect.ini, and Giris reads it into SQL_TUR. One
        ' run therefore goes through the web service and the other through the exchange folder the
        ' service watches.
        Using o As New Ortam(tur)
            o.Giris()
            Assert.Equal(tur, SQL_TUR)
            Dim dt As DataTable = SQL_Tablo_TXT("SELECT a_id, a_adi, a_durum FROM " & FRM & "men_masa WHERE a_sube = 1 ORDER BY a_kod", "T")
            ' Branch 1 has four tables ordered by code, with Masa 1 first and empty.
            Assert.Equal(4, dt.Rows.Count)
            Assert.Equal("Masa 1", NULA(dt, 0, "a_adi"))
            Assert.Equal("BOŞ", NULA(dt, 0, "a_durum"))
            ' The command returns True when it changes a row, and False for id 99, which matches
            ' none. The service database shows the change.
            Assert.True(SQL_Kos_TXT("UPDATE " & FRM & "men_masa SET a_kisisay = 9 WHERE a_id = 2"))
            Assert.False(SQL_Kos_TXT("UPDATE " & FRM & "men_masa SET a_kisisay = 9 WHERE a_id = 99"))
            Assert.Equal("9", o.Sorgu("SELECT a_kisisay FROM tbl_001_men_masa WHERE a_id = 2").Rows(0)(0).ToString())
            ' A query on a missing table comes back as a table with no columns, and no message is
            ' shown.
            Assert.Equal(0, SQL_Tablo_TXT("SELECT yok FROM tablo_yok", "T").Columns.Count)
            Assert.Empty(Mesajlar)
        End Using
    End Sub

    <Fact>
    Public Sub Servis_yanitsizken_sorgu_bos_komut_basarisiz_doner()
        ' FILE mode with no service running, so nothing answers through the exchange folder.
        Using o As New Ortam("FILE", False)
            o.Giris()
            ' The result of an exchange given up on, under another key, is read once and removed.
            File.WriteAllText(o.Takas & "sonuc.txt", "ABCDEFGHIJ" & vbCrLf & "a_id" & vbTab & vbCrLf)
            Assert.Equal(0, SQL_Tablo_TXT("SELECT a_id FROM " & FRM & "men_masa", "T").Columns.Count)
            Assert.StartsWith("Senkron Hatası", Mesajlar.Last())
            Assert.False(File.Exists(o.Takas & "sonuc.txt"))
            ' The web service out of reach: the command fails.
            SQL_TUR = "WEB"
            Assert.False(SQL_Kos_TXT("UPDATE " & FRM & "men_masa SET a_kisisay = 9 WHERE a_id = 2"))
        End Using
    End Sub

    <Fact>
    Public Sub Senkron_sube_secimine_gore_yerel_tablolari_doldurur()
        Using o As New Ortam()
            ' A third user, tied to branch 2 only.
            o.Calistir("INSERT INTO tbl_user (a_id, a_kod, a_adi, a_sifre) VALUES (3, '301', 'Başka Şube', 'x')")
            o.Calistir("INSERT INTO tbl_001_men_sube_user (a_id, a_uid, a_sid) VALUES (3, 3, 2)")
            o.Giris()
            o.VeriTabani()
            Assert.Equal("İşlem Tamamlandı", Mesajlar.Last())
            ' The sync copies branch 1's data: two users (not the branch 2 one), four tables, two
            ' tbl_mekan rows, seven stock items, two groups, product 2 priced at 170 and the
            ' guest-count setting 1.
            Assert.Equal(2, SQL_TABLO("SELECT a_id FROM tbl_user", "T").Rows.Count)
            Assert.Equal(4, SQL_TABLO("SELECT a_id FROM tbl_masa", "T").Rows.Count)
            Assert.Equal(2, SQL_TABLO("SELECT a_id FROM tbl_mekan", "T").Rows.Count)
            Assert.Equal(7, SQL_TABLO("SELECT a_id FROM tbl_stok", "T").Rows.Count)
            Assert.Equal(2, SQL_TABLO("SELECT a_id FROM tbl_grup1", "T").Rows.Count)
            Assert.Equal(170.0, NULD(SQL_TABLO("SELECT a_sfiyat FROM tbl_fliste WHERE a_sid = 2", "T"), 0, "a_sfiyat"))
            Assert.Equal("1", NULA(SQL_TABLO("SELECT a_deger FROM men_tanim WHERE a_alan = 'a_kisisay'", "T"), 0, "a_deger"))
            Assert.Equal(4, SQL_TABLO("SELECT a_sid FROM men_smenugstok", "T").Rows.Count)

            ' The firm record gone from the server: the local guest-count setting stays.
            o.Calistir("DELETE FROM tbl_001_men_tanim")
            Dim v As New sqldb
            v.Show()
            v.CheckBox1.Checked = False
            Tikla(v.LinkLabel3)
            Assert.Equal(3, SQL_TABLO("SELECT a_id FROM tbl_user", "T").Rows.Count)
            Assert.Equal("1", NULA(SQL_TABLO("SELECT a_deger FROM men_tanim WHERE a_alan = 'a_kisisay'", "T"), 0, "a_deger"))
        End Using
    End Sub

    <Fact>
    Public Sub Ana_menu_urun_grubu_seviyesini_okur()
        Using o As New Ortam()
            ' Levels are set up to a_sgrup3 = Tümü. Loading the main menu reads level 2 with Ana
            ' Yemekler as its group, and Label2 shows the service URL from connect.ini.
            o.Calistir("UPDATE tbl_001_men_tanim SET a_sgrup1 = 'Yemekler', a_sgrup2 = 'Ana Yemekler', a_sgrup3 = 'Tümü' WHERE a_id = 1")
            o.Giris()
            Dim m As New Ana_Menu
            m.Show()
            Assert.Equal(2, YuklemeSirasi)
            Assert.Equal("Ana Yemekler", NULA(GRUP_YUK_DT, 0, "a_sgrup2"))
            Assert.Equal(o.Url, m.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Baglanti_ayarlari_versiyon_servisten_gelir()
        Using o As New Ortam()
            o.Giris()
            Dim b As New Bag_Ayar
            b.Show()
            ' Button3 asks the service for its version; the one message must carry a non-empty
            ' value.
            b.Button3.PerformClick()
            Assert.Matches("^Web Servis Versiyonu : \S+", Mesajlar.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Adisyonlar_ekle_ve_duzelt()
        Using o As New Ortam()
            o.Giris()
            ' Set by hand, since no login runs here; the new bill is recorded with this user id.
            PERSON_ID = KULLANICI_ID
            Dim a As New Adisyonlar
            ' Label1.Tag gives the screen its table, 3.
            a.Label1.Tag = 3
            a.Show()
            a.Btn_Ekle.PerformClick()
            a.Txt_Notu.Text = "Pencere önü" : a.Txt_FisNo.Text = "F12" : a.Txt_KisiSay.Text = "3"
            ' Saving adds an open bill (a_durum 0) with the note, slip number, guest count and
            ' user. It also marks table 3 DOLU and shows one row in the grid.
            a.Button4.PerformClick()
            Assert.Equal("Kayıt Eklendi", Mesajlar.Last())
            Dim mas As DataTable = o.Sorgu("SELECT a_id, a_not, a_fisno, a_kisi_sayisi, a_userid, a_durum FROM tbl_001_men_adisyonmas WHERE a_mid = 3")
            Assert.Equal(New Object() {"Pencere önü", "F12", "3", "1", "0"}, New Object() {mas.Rows(0)(1).ToString(), mas.Rows(0)(2).ToString(), mas.Rows(0)(3).ToString(), mas.Rows(0)(4).ToString(), mas.Rows(0)(5).ToString()})
            Assert.Equal("DOLU", o.Sorgu("SELECT a_durum FROM tbl_001_men_masa WHERE a_id = 3").Rows(0)(0))
            Assert.Equal(1, a.DTD.Rows.Count)

            a.DG0.CurrentCell = New DataGridCell(0, 0)
            ' Editing the selected row updates the same bill's note and guest count.
            a.Btn_Duzelt.PerformClick()
            a.Txt_Notu.Text = "Bahçe tarafı" : a.Txt_KisiSay.Text = "5"
            a.Button4.PerformClick()
            Assert.Equal("Kayıt Güncellendi", Mesajlar.Last())
            mas = o.Sorgu("SELECT a_not, a_kisi_sayisi FROM tbl_001_men_adisyonmas WHERE a_mid = 3")
            Assert.Equal("Bahçe tarafı", mas.Rows(0)(0))
            Assert.Equal("5", mas.Rows(0)(1).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub Masa_tasi_adisyonu_bos_masaya_tasir()
        Using o As New Ortam()
            o.Giris()
            PERSON_ID = KULLANICI_ID
            ' The command opens a bill on table 1 with the note Taşınacak, and the next statement
            ' attaches one line to it by its a_id.
            Assert.True(SQL_Kos_TXT("ADSEKLE M1=1 N1=Taşınacak F1= K1=2 U1=1"))
            o.Calistir("INSERT INTO tbl_001_men_adisyon (a_mid, a_sira, a_sid, a_mik, a_brf, a_tut, a_userid, a_master_id) SELECT 1, 1, 4, 2, 20, 40, 1, a_id FROM tbl_001_men_adisyonmas WHERE a_mid = 1")
            Dim t As New Masa_Tasi
            t.Show()
            ' There is one entry in the first list and three in the second. Choosing index 1 of
            ' the second moves both the bill and its line to table 3.
            Assert.Equal(1, t.ComboBox1.Items.Count)
            Assert.Equal(3, t.ComboBox2.Items.Count)
            t.ComboBox1.SelectedIndex = 0
            t.ComboBox3.SelectedIndex = 0
            t.ComboBox2.SelectedIndex = 1
            t.Button5.PerformClick()
            Assert.Equal("İşlem Tamamlandı", Mesajlar.Last())
            Assert.Equal("BOŞ", o.Sorgu("SELECT a_durum FROM tbl_001_men_masa WHERE a_id = 1").Rows(0)(0))
            Assert.Equal("DOLU", o.Sorgu("SELECT a_durum FROM tbl_001_men_masa WHERE a_id = 3").Rows(0)(0))
            Assert.Equal("3", o.Sorgu("SELECT a_mid FROM tbl_001_men_adisyonmas WHERE a_not = 'Taşınacak'").Rows(0)(0).ToString())
            Assert.Equal("3", o.Sorgu("SELECT a_mid FROM tbl_001_men_adisyon WHERE a_sid = 4").Rows(0)(0).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub Offline_siparis_gonderilir_adisyona_islenir()
        Using o As New Ortam()
            Dim g As Giris = o.Giris()
            o.VeriTabani()
            PERSON_ID = KULLANICI_ID
            Dim id As Long = o.Adisyon(2)
            ' A row of an interrupted send is still on the server, which keeps one row per device and number.
            o.Calistir("CREATE UNIQUE INDEX pda_sira ON tbl_001_men_pdasiparis (a_pda, a_sira)")
            o.Calistir("INSERT INTO tbl_001_men_pdasiparis (a_pda, a_sira, a_mid, a_sid, a_mik, a_brf, a_tut, a_yildiz, a_master_id) VALUES ('PDA1', 7, 1, 4, 1, 20, 20, '-', 0)")
            ' Local lines: one on table 3 and two on table 2, at 2 × 20 = 40 and 3 × 12.5 = 37.5,
            ' so table 2 shows 77.50.
            SQL_KOS("INSERT INTO tbl_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, a_tarih, a_saat, a_userid, a_not, a_master_id) VALUES (3, 1, 4, '-', 1, 1, 1, 20, 20, '12.15.26', '12.15.26 12:00', 1, '', 0)")
            SQL_KOS("INSERT INTO tbl_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, a_tarih, a_saat, a_userid, a_not, a_master_id) VALUES (2, 1, 4, '-', 2, 1, 2, 20, 40, '12.15.26', '12.15.26 12:00', 1, '', 0)")
            SQL_KOS("INSERT INTO tbl_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, a_tarih, a_saat, a_userid, a_not, a_master_id) VALUES (2, 2, 6, '-', 3, 1, 3, 12.5, 37.5, '12.15.26', '12.15.26 12:00', 1, '', 0)")
            Dim f As New AdisyonOFF
            f.Show()
            f.DG1.CurrentCell = New DataGridCell(Satir(f.DG1.DataSource, "a_adi", "Masa 2"), 0)
            f.Button8.PerformClick()
            Assert.Equal("77.50", f.Label3.Text)
            f.Button2.PerformClick()
            ' Sending table 2 removes its local lines, leaving only table 3's, and empties the
            ' device-order table. Both lines are written to the service under bill id, and table 2
            ' stays DOLU.
            Assert.Equal("Veriler Sisteme Gönderildi.", Mesajlar.Last())
            Assert.Equal(1, SQL_TABLO("SELECT a_mid FROM tbl_adisyon", "T").Rows.Count)
            Assert.Equal(0, o.Sorgu("SELECT a_pda FROM tbl_001_men_pdasiparis").Rows.Count)
            Dim satirlar As DataTable = o.Sorgu("SELECT a_sid, a_mik, a_tut, a_master_id FROM tbl_001_men_adisyon WHERE a_mid = 2 ORDER BY a_sid")
            Assert.Equal(2, satirlar.Rows.Count)
            ' Ordered by a_sid, row 0 is product 4 and row 1 is product 6 with 37.5.
            Assert.Equal(37.5, CDbl(satirlar.Rows(1)(2)))
            Assert.Equal(id.ToString(), satirlar.Rows(0)(3).ToString())
            Assert.Equal("DOLU", o.Sorgu("SELECT a_durum FROM tbl_001_men_masa WHERE a_id = 2").Rows(0)(0))

            ' A table with two open bills, the chooser left with Çıkış: nothing is sent, the local rows stay.
            o.Adisyon(3) : o.Adisyon(3)
            Mesajlar.Clear()
            f.DG1.CurrentCell = New DataGridCell(0, 0)
            f.Button8.PerformClick()
            ' Table 3 has two open bills, so the send asks which one. Btn_Cikis leaves the
            ' chooser, no message appears, and table 3's local line stays unsent.
            Ekranda(Of Adisyonlar)(Sub(a) a.Btn_Cikis.PerformClick())
            f.Button2.PerformClick()
            Assert.True(Bitti)
            Assert.Empty(Mesajlar)
            Assert.Equal(1, SQL_TABLO("SELECT a_mid FROM tbl_adisyon WHERE a_mid = 3", "T").Rows.Count)
            Assert.Equal(0, o.Sorgu("SELECT a_id FROM tbl_001_men_adisyon WHERE a_mid = 3").Rows.Count)
        End Using
    End Sub
End Class
