' The table picker, product selection and item cancelling, driven through the bill screens that open them.
Public Class AdisyonTests

    ' Picks the table named ad in the picker that the screen opens.
    Private Shared Sub MasaSec(ByVal ad As String)
        ' Queued, not run: the step waits until a Masa_Sec opens modally, so this call must come
        ' before the click that opens the picker. It selects the picker row whose a_adi is ad,
        ' where Satir throws if there is none, and confirms with Btn_Sec.
        Ekranda(Of Masa_Sec)(Sub(m)
                                 m.DG0.CurrentCell = New DataGridCell(Satir(m.DTD, "a_adi", ad), 1)
                                 m.Btn_Sec.PerformClick()
                             End Sub)
    End Sub

    ' Adds one product line in the product screen: the group path, the product, quantity, note and portion.
    Private Shared Sub UrunEkle(ByVal u As Urun_Sec, ByVal grup As String, ByVal urun As String, ByVal adet As String, Optional ByVal notu As String = "", Optional ByVal porsiyon As String = "1")
        ' An empty grup leaves the group grid alone, so the product is picked from the level DG2
        ' already shows.
        If grup <> "" Then
            u.DG1.CurrentCell = New DataGridCell(Satir(u.DG1.DataSource, "a_adi", grup), 1)
            u.Btn_GrupSec.PerformClick()
        End If
        u.DG2.CurrentCell = New DataGridCell(Satir(u.DG2.DataSource, "a_adi", urun), 1)
        u.Btn_UrunSec.PerformClick()
        u.Txt_Adet.Text = adet
        u.Txt_Porsiyon.Text = porsiyon
        u.Cmb_Not.Text = notu
        u.Btn_Ekle.PerformClick()
        ' Undoes the Btn_GrupSec above, so each call looks up its group from the level the screen
        ' started at; the İçecekler then Yemekler calls in the offline test rely on this.
        If grup <> "" Then u.Btn_UstGrup.PerformClick()
    End Sub

    Private Shared Function Online(ByVal o As Ortam, ByVal masa As String) As AdisyonON
        ' The pick is queued before the form opens, and ticking CheckBox1 is what brings up the
        ' picker that takes it.
        MasaSec(masa)
        Dim f As New AdisyonON
        f.Show()
        Tikla(f.CheckBox1)
        Return f
    End Function

    <Fact>
    Public Sub Offline_masa_secilir_urunler_kaydedilir_gridde_gorunur()
        Using o As New Ortam()
            o.Oturum()
            Dim f As New AdisyonOFF
            f.Show()
            f.Button7.PerformClick()
            ' The pick is queued before Button3, whose click puts the chosen table in Label5 and
            ' its id, 3, in Tag.
            MasaSec("Masa 3")
            f.Button3.PerformClick()
            Assert.Equal("Masa 3", f.Label5.Text)
            Assert.Equal(3L, CLng(f.Label5.Tag))

            Ekranda(Of Urun_Sec)(Sub(u)
                                     Assert.Equal("Kaydet", u.Button4.Text)
                                     ' The first entry has quantity 0 and the second an empty
                                     ' portion. Each is refused with a message and adds no line,
                                     ' as the two-row count and the two messages below confirm.
                                     ' Btn_Vazgec between them leaves the screen open for the next
                                     ' entries.
                                     UrunEkle(u, "İçecekler", "Ayran", "0")
                                     UrunEkle(u, "İçecekler", "Ayran", "2", porsiyon:="")
                                     u.Btn_Vazgec.PerformClick()
                                     UrunEkle(u, "İçecekler", "Ayran", "2", "Buzlu")
                                     UrunEkle(u, "Yemekler", "Adana Kebap", "3")
                                     u.Button4.PerformClick()
                                 End Sub)
            ' Button1 opens the product screen queued above; Bitti shows that the picker step and
            ' the product step were both used.
            f.Button1.PerformClick()
            Assert.True(Bitti)
            Assert.Equal({"Adet Girilmemiş.", "Porsiyon Girilmemiş."}, Mesajlar)
            Dim dt As DataTable = f.DG0.DataSource
            Assert.Equal(2, dt.Rows.Count)
            Dim kebap As Integer = Satir(dt, "a_adi", "Adana Kebap")
            ' Kebap is 3 × 170 = 510. The two Ayran add 40, so each is 20, and Label3 reads
            ' 550.00.
            Assert.Equal(170.0, NULD(dt, kebap, "a_brf"))
            Assert.Equal(510.0, NULD(dt, kebap, "a_tut"))
            Assert.Equal("Buzlu", NULA(dt, Satir(dt, "a_adi", "Ayran"), "a_not"))
            Assert.Equal("550.00", f.Label3.Text)
            ' Row 0 carries sequence number 2 and the logged-in user's id, and its date is stamped
            ' with the current year.
            Assert.Equal(New Object() {2L, KULLANICI_ID}, New Object() {NULN(dt, 0, "a_sira"), NULN(dt, 0, "a_userid")})
            Assert.Equal(Now.Year, CDate(dt.Rows(0)("a_tarih")).Year)
        End Using
    End Sub

    <Fact>
    Public Sub Urun_secimi_sabit_grup_seviyesinden_acilir()
        Using o As New Ortam()
            ' Set before Oturum, so the login's synchronisation and load see the fixed group
            ' levels; YuklemeSirasi is then 2.
            o.Calistir("UPDATE tbl_001_men_tanim SET a_sgrup1 = 'Yemekler', a_sgrup2 = 'Ana Yemekler' WHERE a_id = 1")
            o.Oturum()
            Assert.Equal(2, YuklemeSirasi)
            Dim u As New Urun_Sec
            u.Show()
            ' The screen opens under Yemekler / Ana Yemekler, with the subgroups in DG1 and that
            ' level's three products in DG2. Going up once still shows three products.
            Assert.Equal({"Kebaplar", "Pideler"}, CType(u.DG1.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("a_adi").ToString()))
            Assert.Equal({"Adana Kebap", "Kebap Menü", "Lahmacun"}, CType(u.DG2.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("a_adi").ToString()))
            u.Btn_UstGrup.PerformClick()
            Assert.Equal(3, CType(u.DG2.DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Online_adisyonsuz_masaya_kisi_sayisiyla_adisyon_acilir_satirlar_gelir()
        Using o As New Ortam()
            o.Oturum()
            Dim f As AdisyonON = Online(o, "Masa 4")
            Assert.Equal("Masa 4", f.Label5.Text)
            ' With no bill on the table, Button1 first shows Panel3 for the guest count. Button13
            ' then opens the bill with 3 guests, and the second Button1 opens the product screen
            ' with the send caption.
            f.Button1.PerformClick()
            Assert.True(f.Panel3.Visible)
            f.TextBox1.Text = "3"
            f.Button13.PerformClick()
            Ekranda(Of Urun_Sec)(Sub(u)
                                     Assert.Equal("Kaydet Ve Gönder", u.Button4.Text)
                                     UrunEkle(u, "Yemekler", "Adana Kebap", "2", "Acısız")
                                     u.Button4.PerformClick()
                                 End Sub)
            f.Button1.PerformClick()
            Assert.True(Bitti)
            ' Exactly one open bill (a_durum 0) is on table 4. It holds the guest count, and its
            ' id is what the form keeps in L_AdsNo.Tag.
            Dim mas As DataTable = o.Sorgu("SELECT a_id, a_kisi_sayisi FROM tbl_001_men_adisyonmas WHERE a_mid = 4 AND a_durum = 0")
            Assert.Equal(1, mas.Rows.Count)
            Assert.Equal("3", mas.Rows(0)(1).ToString())
            Assert.Equal(mas.Rows(0)(0).ToString(), f.L_AdsNo.Tag.ToString())

            Tikla(f.CheckBox1)
            Tikla(f.CheckBox1)
            Dim dt As DataTable = f.DG0.DataSource
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("Acısız", NULA(dt, 0, "a_not"))
            ' One line of 2 × 170 = 340.00, with its note kept.
            Assert.Equal("340.00", f.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Online_masa_secilir_acik_adisyonu_gosterilir_cikis_masa_secmez()
        Using o As New Ortam()
            o.Oturum()
            ' Two lines: product 4 at 4 × 20 = 80 and product 2 at 1 × 170 = 170, so Label3 reads
            ' 250.00. Adisyon writes the note Not 2.
            Dim id As Long = o.Adisyon(2, {4, 4, 20}, {2, 1, 170})
            Dim f As AdisyonON = Online(o, "Masa 2")
            Assert.Equal(2L, CLng(f.Label5.Tag))
            Assert.Equal(id, CLng(f.L_AdsNo.Tag))
            Assert.Equal("Not 2", f.L_AdsNo.Text)
            Assert.Equal(2, CType(f.DG0.DataSource, DataTable).Rows.Count)
            Assert.Equal("250.00", f.Label3.Text)

            ' Table 1 merged into table 2 shows table 2's bill.
            o.Calistir("UPDATE tbl_001_men_masa SET a_durum = 'BIRLESIK' WHERE a_id = 1")
            o.Calistir("INSERT INTO tbl_001_men_masbir (a_ymid, a_amid) VALUES (1, 2)")
            ' Picking the merged table gives the message and leaves the form on table 2's bill,
            ' with the same table id, bill id and two rows.
            MasaSec("Masa 1")
            f.Button3.PerformClick()
            Assert.Equal({"Seçilen Masa Birleştirilmiş"}, Mesajlar)
            Assert.Equal(New Object() {2L, id, 2}, New Object() {CLng(f.Label5.Tag), CLng(f.L_AdsNo.Tag), CType(f.DG0.DataSource, DataTable).Rows.Count})

            ' The next picker is queued before a new form is shown and lists table 2 as DOLU.
            ' Leaving it with Btn_Cikis leaves that form with an empty Label5 and Tag 0.
            Ekranda(Of Masa_Sec)(Sub(m)
                                     Assert.Equal("DOLU", NULA(m.DTD, 1, "a_durum"))
                                     m.Btn_Cikis.PerformClick()
                                 End Sub)
            Dim g As New AdisyonON
            g.Show()
            Assert.Equal("", g.Label5.Text)
            Assert.Equal(0, Val(g.Label5.Tag))

            ' After a table with a bill, Çıkış in the bill chooser of a table with two leaves no table and no bill.
            o.Adisyon(3) : o.Adisyon(3)
            MasaSec("Masa 3")
            Ekranda(Of Adisyonlar)(Sub(a) a.Btn_Cikis.PerformClick())
            f.Button3.PerformClick()
            Assert.True(Bitti)
            ' Bitti shows that both steps ran; the form then holds no table and no bill.
            Assert.Equal(New Object() {"", 0.0}, New Object() {f.Label5.Text, Val(f.L_AdsNo.Tag)})
        End Using
    End Sub

    <Fact>
    Public Sub Urun_sil_tamami_ve_bir_kismi_iptal_edilir_fazlasi_reddedilir()
        Using o As New Ortam()
            o.Oturum()
            ' The bill has Ayran at 4 × 20 = 80 and product 2 at 2 × 170 = 340, 420 in all.
            ' Button14 is shown for the user who may cancel items.
            o.Adisyon(1, {4, 4, 20}, {2, 2, 170})
            Dim f As AdisyonON = Online(o, "Masa 1")
            Assert.True(f.Button14.Visible)

            Dim dt As DataTable = f.DG0.DataSource
            f.DG0.CurrentCell = New DataGridCell(Satir(dt, "a_adi", "Ayran"), 5)
            ' The delete screen offers the line's whole quantity, 4. Nine is refused with the one
            ' message and the screen stays open; 1 is then taken out.
            Ekranda(Of Urun_sil)(Sub(s)
                                     Assert.Equal("4", s.TextBox1.Text)
                                     s.TextBox1.Text = "9"
                                     s.Btn_Sil.PerformClick()
                                     s.TextBox1.Text = "1"
                                     s.Btn_Sil.PerformClick()
                                 End Sub)
            f.Button14.PerformClick()
            Assert.Equal("Silinecek Miktar Satırdaki Miktardan Büyük Olamaz.", Mesajlar.Single())
            dt = f.DG0.DataSource
            Dim ayran As Integer = Satir(dt, "a_adi", "Ayran")
            ' Ayran is down to 3 in both quantity fields: 3 × 20 + 340 = 400.00.
            Assert.Equal({3.0, 3.0}, {NULD(dt, ayran, "a_mik"), NULD(dt, ayran, "a_adet")})
            Assert.Equal("400.00", f.Label3.Text)

            f.DG0.CurrentCell = New DataGridCell(Satir(dt, "a_adi", "Adana Kebap"), 5)
            ' Confirming the offered quantity removes the whole kebap line, leaving Ayran alone at
            ' 3 × 20 = 60.00.
            Ekranda(Of Urun_sil)(Sub(s) s.Btn_Sil.PerformClick())
            f.Button14.PerformClick()
            Assert.Equal(1, CType(f.DG0.DataSource, DataTable).Rows.Count)
            Assert.Equal("60.00", f.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Urun_sil_yetkisiz_kullaniciya_kapali()
        Using o As New Ortam()
            ' Logged in as IPTALSIZ, the item button is refused with a message, and the service
            ' still has its one line.
            o.Oturum(IPTALSIZ)
            o.Adisyon(1, {4, 4, 20})
            Dim f As AdisyonON = Online(o, "Masa 1")
            f.DG0.CurrentCell = New DataGridCell(0, 5)
            f.Button14.PerformClick()
            Assert.Equal("Ürün Silme Hakkınız Yok.", Mesajlar.Single())
            Assert.Equal(1, o.Sorgu("SELECT a_id FROM tbl_001_men_adisyon").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Online_adisyon_yazdirilir_kisi_sayisi_guncellenir_masa_dort_yoldan_kapanir()
        Using o As New Ortam()
            o.Oturum()
            Dim id As Long = o.Adisyon(1, {4, 2, 20})
            Dim f As AdisyonON = Online(o, "Masa 1")
            f.Button6.PerformClick()
            ' The print goes to a single file in the prints folder of the work folder; 40 is the
            ' line's 2 × 20.
            Assert.Equal("Adisyon Yazdırıldı.", Mesajlar.Last())
            Dim baski As String = File.ReadAllText(Directory.GetFiles(Path.Combine(o.Klasor, "prints")).Single())
            Assert.Contains("Ayran", baski)
            Assert.Contains("40", baski)

            f.Button5.PerformClick()
            f.TextBox1.Text = "6"
            ' Button5 brings back the guest-count entry, and Button13 writes 6 guests to the open
            ' bill in the service.
            f.Button13.PerformClick()
            Assert.Equal("6", o.Sorgu("SELECT a_kisi_sayisi FROM tbl_001_men_adisyonmas WHERE a_id = " & id).Rows(0)(0).ToString())

            ' Their panel opens only from the hidden Masayı Kapat button: the buttons are clicked directly.
            Dim dugmeler() As Button = {f.Button7, f.Button8, f.Button9, f.Button10}
            Dim odemeler() As String = {"NAKIT", "KREDI KARTI", "NAKIT", "KREDI KARTI"}
            For i As Integer = 0 To 3
                ' Each closing ends the bill, so from the second round on a fresh one-line bill is
                ' opened for the next button.
                If i > 0 Then id = o.Adisyon(1, {4, 1, 20})
                Tikla(dugmeler(i))
                Dim mas As DataTable = o.Sorgu("SELECT a_durum, a_odeme FROM tbl_001_men_adisyonmas WHERE a_id = " & id)
                ' Each button closes the bill (a_durum 1) with its own payment type and frees the
                ' table.
                Assert.Equal("1", mas.Rows(0)(0).ToString())
                Assert.Equal(odemeler(i), mas.Rows(0)(1).ToString())
                Assert.Equal("BOŞ", o.Sorgu("SELECT a_durum FROM tbl_001_men_masa WHERE a_id = 1").Rows(0)(0))
            Next
            ' Three print files in all, the one from Button6 included.
            Assert.Equal(3, Directory.GetFiles(Path.Combine(o.Klasor, "prints")).Length)
            Assert.DoesNotContain("Adisyon Kapatılamadı.", Mesajlar)
        End Using
    End Sub
End Class
