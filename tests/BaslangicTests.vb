' The program's start: licence prompt, login, local database, connection settings, about box.
Public Class BaslangicTests

    <Fact>
    Public Sub Lisanssiz_Hayir_demo_girisi_acar_Iptal_cikar()
        Using o As New Ortam(servisli:=False)
            Dim baslik As String = Nothing
            ' Steps are used in queue order. The licence prompt is answered No first, then the
            ' login screen that follows hands its title to baslik and is left with Button2.
            Cevap(DialogResult.No)
            Ekranda(Of Giris)(Sub(g)
                                  baslik = g.LinkLabel7.Text
                                  g.Button2.PerformClick()
                              End Sub)
            ' Main returns once the login closes. The demo title and the missing-key message both
            ' follow from the No answer.
            Module1.Main()
            Assert.EndsWith("-DEMO-", baslik)
            Assert.StartsWith("Lisans Anahtarı bulunamadı", Mesajlar(0))

            ' Cancel on the same prompt ends Main without a login screen; Bitti confirms that the
            ' answer was used.
            Cevap(DialogResult.Cancel)
            Module1.Main()
            Assert.True(Bitti)
            Assert.Empty(Application.OpenForms.OfType(Of Giris)())
        End Using
    End Sub

    <Fact>
    Public Sub KeyReg_bos_ve_yanlis_kimlik_reddedilir_lisans_yazilmaz()
        Using o As New Ortam(servisli:=False)
            Dim k As New KeyReg
            k.Show()
            ' The empty number and the malformed one get the same message. No licence file is
            ' written, so Lisans() stays False.
            k.TextBox1.Text = ""
            k.Button3.PerformClick()
            k.TextBox1.Text = "ABC0000000"
            k.Button3.PerformClick()
            Assert.Equal(New String() {"Geçerli Kimlik Numarası hatalı", "Geçerli Kimlik Numarası hatalı"}, Mesajlar.ToArray())
            Assert.False(File.Exists("\windows\wlkan.dll"))
            Assert.False(Lisans())
        End Using
    End Sub

    <Fact>
    Public Sub Veri_tabani_olustur_onar()
        Using o As New Ortam(servisli:=False)
            o.Giris()
            ' Creation only, with no synchronisation; the local database then holds 15 tables.
            o.VeriTabani(senkron:=False)
            Dim tablolar As DataTable = SQL_TABLO("SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name", "T")
            Assert.Equal(15, tablolar.Rows.Count)

            ' Hayır leaves the data in place.
            SQL_KOS("INSERT INTO tbl_user (a_id, a_kod, a_adi, a_sifre) VALUES (5, '55', 'Ayşe', 'x')")
            Dim v As New sqldb
            v.Show()
            ' LinkLabel1 answered No keeps the user row inserted above. LinkLabel2 answered Yes
            ' finishes with İşlem Tamamlandı, and the row is still there.
            Cevap(DialogResult.No)
            Tikla(v.LinkLabel1)
            Assert.Equal(1, SQL_TABLO("SELECT a_id FROM tbl_user", "T").Rows.Count)

            Cevap(DialogResult.Yes)
            Tikla(v.LinkLabel2)
            Assert.Equal("İşlem Tamamlandı", Mesajlar.Last())
            Assert.Equal(1, SQL_TABLO("SELECT a_id FROM tbl_user", "T").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Giris_bilinen_kod_ana_menuyu_acar_bilinmeyen_reddedilir()
        Using o As New Ortam()
            Dim g As Giris = o.Giris()
            o.VeriTabani()
            ' An unknown code is refused, and PERSON_ID keeps the 0 that Ortam set.
            g.TextBox1.Text = "zzz"
            g.Button5.PerformClick()
            Assert.Equal("Hatalı Kullanıcı Kodu", Mesajlar.Last())
            Assert.Equal(0L, PERSON_ID)

            Dim menu As Boolean = False
            ' Queued before the good code: the main menu that code opens is recorded, then closed
            ' at once through LinkLabel6.
            Ekranda(Of Ana_Menu)(Sub(m)
                                     menu = True
                                     Tikla(m.LinkLabel6)
                                 End Sub)
            g.TextBox1.Text = KULLANICI
            g.Button5.PerformClick()
            Assert.True(menu)
            Assert.Equal(KULLANICI_ID, PERSON_ID)
        End Using
    End Sub

    ' A decimal comma breaks the number in the test insert; a month/day/year short date gives a
    ' day where the database reads the month, which it refuses.
    <Theory>
    <InlineData("tr-TR", "[3.14 Nokta Virgül 3,14]")>
    <InlineData("en-US", "[31.12.2011 Tarih]")>
    Public Sub Giris_bolgesel_ayar_hatasinda_uyarir(ByVal kultur As String, ByVal uyari As String)
        Using o As New Ortam()
            Dim g As Giris = o.Giris()
            o.VeriTabani()
            ' The culture is changed only around the login and restored in Finally, so a failing
            ' login cannot leave later tests in tr-TR or en-US.
            Dim eski As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(kultur)
            Try
                Ekranda(Of Ana_Menu)(Sub(m) Tikla(m.LinkLabel6))
                g.TextBox1.Text = KULLANICI
                g.Button5.PerformClick()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = eski
            End Try
            Assert.Contains("Ulusal Ayarlarınızı Kontrol Ediniz. " & uyari, Mesajlar)
        End Using
    End Sub

    <Fact>
    Public Sub Baglanti_ayarlari_kaydedilir_giris_geri_okur()
        Using o As New Ortam(servisli:=False)
            Dim g As Giris = o.Giris()
            Ekranda(Of Bag_Ayar)(Sub(b)
                                     ' Button1 saves eleven fields in the order connect.ini keeps
                                     ' them; the empty TextBox9 is written as 1.
                                     b.TextBox1.Text = "9" : b.TextBox2.Text = "4" : b.TextBox3.Text = "/tmp/t/"
                                     b.TextBox4.Text = "http://127.0.0.1:1/S.asmx" : b.CMB_SQL_CON.Text = "FILE"
                                     b.TextBox5.Text = "PDA7" : b.TextBox6.Text = "tbl_002_" : b.TextBox7.Text = "tbl_002_01_"
                                     b.TextBox8.Text = "3" : b.TextBox9.Text = "" : b.TextBox10.Text = "yerel.sdf"
                                     b.Button1.PerformClick()
                                 End Sub)
            ' LinkLabel2 opens the settings screen, and Bitti confirms that the queued step ran.
            Tikla(g.LinkLabel2)
            Assert.True(Bitti)
            Assert.Equal(New String() {"9", "4", "/tmp/t/", "http://127.0.0.1:1/S.asmx", "FILE", "PDA7", "tbl_002_", "tbl_002_01_", "3", "1", "yerel.sdf"}, _
                         File.ReadAllLines("connect.ini"))
            ' Cleared so that the second Giris must read them back from the file. TOSEL, TOCOM and
            ' METRIK come back as integers, and the rest as strings.
            SQL_TUR = "" : FRM = "" : DB_YOL = ""
            o.Giris()
            Assert.Equal(New Object() {9, 4, "/tmp/t/", "http://127.0.0.1:1/S.asmx", "FILE", "PDA7", "tbl_002_", "tbl_002_01_", "3", 1, "yerel.sdf"}, _
                         New Object() {TOSEL, TOCOM, FL_YOL, WS_YOL, SQL_TUR, PDA_AD, FRM, PER, SBE, METRIK, DB_YOL})
        End Using
    End Sub

    <Fact>
    Public Sub Baslik_linki_hakkinda_kutusunu_acar_dugmesi_kapatir()
        Using o As New Ortam(servisli:=False)
            ' The about box shows the assembly title with a three-part version, and its button
            ' disposes it.
            Dim bilgi As New ApplicationServices.AssemblyInfo(GetType(hak).Assembly)
            Dim g As Giris = o.Giris()
            Tikla(g.LinkLabel7)
            Dim h As hak = Application.OpenForms.OfType(Of hak)().Single()
            Assert.Equal(bilgi.Title & " " & bilgi.Version.ToString(3), h.Label1.Text)
            h.Button1.PerformClick()
            Assert.True(h.IsDisposed)
        End Using
    End Sub
End Class
