''' <summary>
''' Shows the lines of the open bill for one selected table and lets the user add or delete items,
''' set the guest count, print the bill and close it by cash or card. On load the grid columns are
''' built and the table picker runs. The picker writes the table into Label5, Adisyon_Bul puts the
''' bill id into L_AdsNo.Tag and the guest count into Label2, and bul_adisyon reads the lines into
''' GTBL and the grid. These labels are the form's shared state, and most actions check Label5.Tag
''' or L_AdsNo.Tag for zero first. Actions that change data send SQL or command text through
''' SQL_Kos_TXT and then reload through Adisyon_Bul and bul_adisyon.
''' </summary>
Public Class AdisyonON
    ''' <summary>
    ''' Holds the last result read by bul_adisyon: first the table lookup, then the bill lines bound
    ''' to DG0. Button14 indexes it by the grid's current row number, so it must stay the grid's
    ''' DataSource for those row numbers to match.
    ''' </summary>
    Dim GTBL As New DataTable

#Region " FORM CONTROL <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<< "
#Region " FORM LOAD "
    Private Sub AdisyonON_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are added in the order the line query returns its fields, and METRIK scales
        ' every width; the id columns get a width of zero.
        Dim IZ As New IZGARA : IZ.Yeni("T")
        IZ.Kolon_Ekle("Masa Id", "a_mid", 0 * METRIK, "")
        IZ.Kolon_Ekle("Sıra Id", "a_sira", 0 * METRIK, "")
        IZ.Kolon_Ekle("Ürün Id", "a_sid", 0 * METRIK, "")
        IZ.Kolon_Ekle("Y", "a_yildiz", 0 * METRIK, "")
        IZ.Kolon_Ekle("Ü.Kod", "a_kod", 30 * METRIK, "")
        IZ.Kolon_Ekle("Ürün Adı", "a_adi", 100 * METRIK, "")
        IZ.Kolon_Ekle("Adet.", "a_adet", 40 * METRIK, "")
        IZ.Kolon_Ekle("Pors.", "a_porsiyon", 40 * METRIK, "")
        IZ.Kolon_Ekle("Mik.", "a_mik", 40 * METRIK, "")
        IZ.Kolon_Ekle("Fiyat", "a_brf", 50 * METRIK, "")
        IZ.Kolon_Ekle("Tutar", "a_tut", 60 * METRIK, "")
        IZ.Kolon_Ekle("Tarih", "a_tarih", 60 * METRIK, "")
        IZ.Kolon_Ekle("Saat", "a_saat", 0 * METRIK, "")
        IZ.Kolon_Ekle("Personel Id", "a_userid", 0 * METRIK, "")
        IZ.Kolon_Ekle("Personel Adı", "padi", 60 * METRIK, "")
        IZ.Kolon_Ekle("Notlar", "a_not", 200 * METRIK, "")
        IZ.Yukle(DG0)

        ' The on-screen keypad types into TextBox1, the guest-count box on Panel3.
        KeyPad1.TX = TextBox1
        ' The form opens straight into table selection, which also looks up the bill and loads its
        ' lines.
        Button3_Click(sender, e)
    End Sub
#End Region

    
#End Region

#Region " MASA "
    ''' <summary>
    ''' Reloads the current table and its bill lines. When online, it first re-reads the table row
    ''' so that a merged table is swapped for its target before the lines are queried by table id
    ''' and bill id.
    ''' </summary>
    Sub bul_adisyon()
        Cursor.Current = Cursors.WaitCursor
        Dim Sorgu As String = ""
        Dim sayac As Long = 0
        ' Only online mode touches the database here; offline, the table chosen earlier is kept as
        ' it is.
        If CheckBox1.Checked Then
            Sorgu = "SELECT M1.a_id, M1.a_kod, M1.a_adi, M1.a_durum, MB.a_amid, M2.a_adi AS ADI, M2.a_kod AS KOD, M1.a_kisisay "
            Sorgu = Sorgu & " FROM "
            Sorgu = Sorgu & " " & FRM & "men_masa AS M2 RIGHT OUTER JOIN"
            Sorgu = Sorgu & " " & FRM & "men_masbir AS MB ON M2.a_id = MB.a_amid RIGHT OUTER JOIN"
            Sorgu = Sorgu & " " & FRM & "men_masa AS M1 ON MB.a_ymid = M1.a_id"
            Sorgu = Sorgu & " WHERE M1.a_id=" & Val(Label5.Tag) & " AND M1.a_sube=" & Val(SBE) & ""
            GTBL = SQL_Tablo_TXT(Sorgu, "T")
            ' A merged table is redirected to the table it was merged into (a_amid). All later
            ' queries then use that table's id and name, and its open bill is looked up again.
            ' The right outer joins keep the M1 row even when no merge record exists.
            If NULA(GTBL, 0, "a_durum") = "BIRLESIK" Then
                Label5.Tag = NULN(GTBL, 0, "a_amid")
                Label5.Text = NULA(GTBL, 0, "ADI")
                MsgBox("Seçilen Masa Birleştirilmiş")
                Adisyon_Bul(1)
            Else
                Label5.Tag = NULN(GTBL, 0, "a_id")
                Label5.Text = NULA(GTBL, 0, "a_adi")
            End If
        End If
        ' With no table id set, the grid is hidden and the guest count is cleared before leaving.
        If Val(Label5.Tag) = 0 Then
            Cursor.Current = Cursors.Default
            Label2.Text = "" : DG0.Visible = False
            MsgBox("Seçilen Masa Hatalı", 0, "Uyarı") : Exit Sub
        End If
        If CheckBox1.Checked Then
            Sorgu = ""
            Sorgu = "SELECT "
            Sorgu = Sorgu & " M.a_mid,"
            Sorgu = Sorgu & " M.a_sira,"
            Sorgu = Sorgu & " M.a_sid, "
            Sorgu = Sorgu & " M.a_yildiz,"

            Sorgu = Sorgu & " " & FRM & "stok.a_kod,"
            Sorgu = Sorgu & " " & FRM & "stok.a_adi,"
            Sorgu = Sorgu & " M.a_adet,"
            Sorgu = Sorgu & " M.a_porsiyon,"
            Sorgu = Sorgu & " M.a_mik,"
            Sorgu = Sorgu & " M.a_brf,"
            Sorgu = Sorgu & " M.a_tut,"
            Sorgu = Sorgu & " M.a_tarih,"
            Sorgu = Sorgu & " M.a_saat,"
            Sorgu = Sorgu & " M.a_userid,"

            Sorgu = Sorgu & " M.a_not,"
            Sorgu = Sorgu & " tbl_user.a_adi AS padi"

            Sorgu = Sorgu & " FROM "
            Sorgu = Sorgu & " " & FRM & "men_adisyon As M INNER JOIN"

            Sorgu = Sorgu & " " & FRM & "stok ON M.a_sid = " & FRM & "stok.a_id INNER JOIN"
            Sorgu = Sorgu & " tbl_user ON M.a_userid = tbl_user.a_id"
            ' Lines are filtered by both table and bill id, so with no bill (L_AdsNo.Tag 0) only
            ' lines whose master id is 0 match.
            Sorgu = Sorgu & " WHERE(M.a_mid=" & Val(Label5.Tag) & ")"
            Sorgu = Sorgu & " AND (M.a_master_id=" & Val(L_AdsNo.Tag) & ")"
            ' Newest line first, by its sequence number.
            Sorgu = Sorgu & " ORDER BY M.a_sira DESC"


            GTBL = SQL_Tablo_TXT(Sorgu, "T")
            DG0.DataSource = GTBL

            Dim toplam As Double = 0
            ' Sums the line totals through NULD. Rows of 12.5 and 30 give 42.5, which the format
            ' mask shows as "42.50"; 1234.5 shows as "1,234.50".
            For sayac = 0 To GTBL.Rows.Count
                toplam = toplam + NULD(GTBL, sayac, "a_tut")
            Next
            Label3.Text = Format(toplam, "##,###.#0")
            ' The tag keeps the number of lines read.
            Label3.Tag = GTBL.Rows.Count
            DG0.Visible = True
        Else
            ' Offline shows no lines and a line count of zero.
            DG0.Visible = False
            Label3.Text = "OFFLINE"
            Label3.Tag = 0
        End If
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region " ADISYON EKLE BUTON "
    ''' <summary>
    ''' Opens the item-selection form for the current table's bill. When PRM_Kisi_Sayisi is 1 a
    ''' guest count is required first, so a zero count opens the count panel instead.
    ''' </summary>
    Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Sorgu As String = ""
        Dim DTR As New DataTable

        If Val(Label5.Tag) = 0 Then MsgBox("Masa Seçilmemiş.", 0, "Uyarı") : Exit Sub

        If PRM_Kisi_Sayisi = 1 AndAlso Val(Label2.Text) = 0 Then

            If Val(Label5.Tag) = 0 Then Exit Sub

            TextBox1.Text = Label2.Text
            Panel3.BringToFront()
            Panel3.Visible = True
            Panel3.Size = New Size(227 * METRIK, 203 * METRIK)
            Panel3.Location = New Point(4 * METRIK, 3 * METRIK)
            Exit Sub
        Else
            Sorgu = ""
            Sorgu = "SELECT a_durum"
            Sorgu = Sorgu & " FROM " & FRM & "men_adisyonmas"
            Sorgu = Sorgu & " WHERE a_id=" & Val(L_AdsNo.Tag)
            DTR = SQL_Tablo_TXT(Sorgu, "T")
            ' A nonzero a_durum means the bill is already closed. Unchecking CheckBox1 raises
            ' CheckStateChanged, which reloads the view offline, and the table's open bill is then
            ' looked up again.
            If NULN(DTR, 0, "a_durum") Then
                MessageBox.Show("Masa Kapatılmıştır", "Uyarı")
                CheckBox1.Checked = False
                Adisyon_Bul(1) : Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim FRM2 As New Urun_Sec
            FRM2.Button4.Text = "Kaydet Ve Gönder"
            FRM2.Button4.BackColor = Color.RoyalBlue
            FRM2.Button4.ForeColor = Color.White
            FRM2.Text = "Online Ürün Seçimi"
            ' The selected bill, guest count and table are handed to the item form; Label8 also
            ' receives the table.
            FRM2.L_AdsNo.Tag = L_AdsNo.Tag
            FRM2.L_KisiSay.Text = Val(Label2.Text)
            FRM2.L_AdsNo.Text = L_AdsNo.Text

            FRM2.Label5.Tag = Label5.Tag
            FRM2.Label5.Text = Label5.Text

            FRM2.Label8.Tag = Label5.Tag
            FRM2.Label8.Text = Label5.Text
            Cursor.Current = Cursors.Default
            FRM2.ShowDialog()
            ' When no bill was set before the dialog, the open bill is looked up again so the form
            ' tracks whichever open bill the table has afterwards.
            If Val(L_AdsNo.Tag) = 0 Then Adisyon_Bul(1)
            Show()
        End If

    End Sub
#End Region

#Region " YANİ ADİSYON BUL "
    ''' <summary>
    ''' Finds the open bills (a_durum 0) of the table in Label5.Tag. Tur 1 picks one without asking
    ''' unless there are several; Tur 2 shows the chooser whenever any exist and then reloads the
    ''' lines.
    ''' </summary>
    Private Sub Adisyon_Bul(ByVal Tur As Integer)
        Dim DTR As New DataTable
        Dim Sorgu As String = ""
        Sorgu = "SELECT     AdsMas.a_id, AdsMas.a_not, AdsMas.a_kisi_sayisi, tbl_user.a_adi"
        Sorgu = Sorgu & " FROM " & FRM & "men_adisyonmas AS AdsMas INNER JOIN"

        Sorgu = Sorgu & " tbl_user ON AdsMas.a_userid = tbl_user.a_id"
        Sorgu = Sorgu & " WHERE AdsMas.a_mid=" & Val(Label5.Tag) & " AND AdsMas.a_durum=0"

        DTR = SQL_Tablo_TXT(Sorgu, "T")
        Select Case Tur
            'tek adisyon bul aç
            Case 1
                ' With several open bills, Adisyonlar receives L_AdsNo and Label2 as objects and
                ' writes the choice into them. L_AdsNo.Tag is cleared first, so a dialog closed
                ' without a choice leaves 0 and the table selection is dropped.
                If DTR.Rows.Count > 1 Then
                    Dim S As New Adisyonlar
                    S.Panel3.Visible = False
                    S.L1 = L_AdsNo
                    S.L2 = Label2
                    S.Label1.Tag = Val(Label5.Tag)
                    S.DTD = DTR
                    L_AdsNo.Tag = ""
                    S.ShowDialog()
                    If Val(L_AdsNo.Tag) = 0 Then
                        Label5.Text = "" : Label5.Tag = ""
                        Show()
                        Exit Sub
                    End If
                Else
                    ' With zero or one open bill, row 0 is read directly for the bill note, id and
                    ' guest count.
                    L_AdsNo.Text = NULA(DTR, 0, "a_not")
                    L_AdsNo.Tag = NULD(DTR, 0, "a_id")
                    Label2.Text = NULN(DTR, 0, "a_kisi_sayisi")
                End If
            Case 2
                ' The row count is used as a condition, so any nonzero count counts as True.
                If DTR.Rows.Count Then
                    Dim S As New Adisyonlar
                    ' Unlike case 1, the chooser shows its Panel3, and the current bill id is not
                    ' cleared before it opens.
                    S.Panel3.Visible = True
                    S.L1 = L_AdsNo
                    S.L2 = Label2
                    S.Label1.Tag = Val(Label5.Tag)
                    S.DTD = DTR
                    S.ShowDialog()
                    If Val(L_AdsNo.Tag) = 0 Then
                        Label5.Text = "" : Label5.Tag = ""
                        Show()
                        Exit Sub
                    End If
                    ' Case 2 reloads the lines itself; case 1 leaves that to its callers.
                    bul_adisyon()
                End If
        End Select

        Show()
    End Sub
#End Region

    ''' <summary>
    ''' Selects the whole row of the current cell so the highlighted line is the one Button14 acts
    ''' on; any exception here is ignored.
    ''' </summary>
    Private Sub DG0_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG0.CurrentCellChanged
        Try
            DG0.Select(DG0.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try

    End Sub

#Region " BUTTON2 MASA KAPAT "
    ''' <summary>
    ''' Shows the close-payment panel, sized and placed with METRIK in the same way as Panel3.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Panel2.BringToFront()
        Panel2.Visible = True
        Panel2.Size = New Size(227 * METRIK, 203 * METRIK)
        Panel2.Location = New Point(4 * METRIK, 3 * METRIK)
    End Sub
#End Region

#Region " MASA SEÇ BUTON "
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Sorgu As String = ""
        Dim DTR As New DataTable

        Dim MS As New Masa_Sec
        MS.L1 = Label5 : MS.DRM = "ON"
        MS.ShowDialog()
        Adisyon_Bul(1)
        Me.Visible = True
        Me.BringToFront()
        Me.Show()
        If Label5.Text <> "" Then bul_adisyon()
    End Sub
#End Region

#Region " BUTTON4 ÇIK "
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close() : Me.Dispose()
    End Sub
#End Region


#Region " BUTTON6 PDA ADISYON"
    ''' <summary>
    ''' Requests printing of the bill by sending a text command with the table, PDA_AD, the staff id
    ''' and the bill id through SQL_Kos_TXT; a True return counts as success.
    ''' </summary>
    Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Val(Label5.Tag) = 0 Then
            MsgBox("Masa Seçilmemiş. Adisyon Yazdırılamaz.", 0, "Uyarı") : Exit Sub
        End If

        Dim Sorgu As String = ""
        Sorgu = "ADISYON MASA=" & Val(Label5.Tag) & " PDA=" & PDA_AD & " GARSON=" & PERSON_ID & " MASTER=" & Val(L_AdsNo.Tag)
        If Not SQL_Kos_TXT(Sorgu) = True Then
            MsgBox("Hata : Adisyon Bastırılamadı !!!", 0, "Hata")
        Else
            MsgBox("Adisyon Yazdırıldı.", 0, "Hata")
        End If
    End Sub

    ''' <summary>
    ''' Hides the payment panel without closing anything.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Panel2.Visible = False
    End Sub
#End Region

#Region " ADISYONLU NAKIT KAPAT "
    ''' <summary>
    ''' The four close buttons differ only in their command text. The two "ADISYONLU" ones (ANKAPAT,
    ''' AKKAPAT) also pass PDA_AD, and none of them passes the bill id, only the table. After each
    ''' command the view reloads whether or not it succeeded.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Panel2.Visible = False
        Dim Sorgu As String = ""
        Sorgu = "ANKAPAT PER=" & PERSON_ID & " MASA=" & Val(Label5.Tag) & " PDA=" & PDA_AD
        If Not SQL_Kos_TXT(Sorgu) Then
            MsgBox("Adisyon Kapatılamadı.", 0, "Hata")
        End If
        bul_adisyon()
    End Sub

#End Region


#Region " ADISYONLU KREDIKARTI KAPAT "
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Panel2.Visible = False
        Dim Sorgu As String = ""
        Sorgu = "AKKAPAT PER=" & PERSON_ID & " MASA=" & Val(Label5.Tag) & " PDA=" & PDA_AD
        If Not SQL_Kos_TXT(Sorgu) Then
            MsgBox("Adisyon Kapatılamadı.", 0, "Hata")
        End If
        bul_adisyon()
    End Sub

#End Region

#Region " NAKIT KAPAT "
    ''' <summary>
    ''' Sends NKAPAT, with no device name.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Panel2.Visible = False
        Dim Sorgu As String = ""
        Sorgu = "NKAPAT PER=" & PERSON_ID & " MASA=" & Val(Label5.Tag)
        If Not SQL_Kos_TXT(Sorgu) Then
            MsgBox("Adisyon Kapatılamadı.", 0, "Hata")
        End If
        bul_adisyon()
    End Sub
#End Region

#Region " KREDI KARTI KAPAT "
    ''' <summary>
    ''' Sends KKAPAT, with no device name.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Panel2.Visible = False
        Dim Sorgu As String = ""
        Sorgu = "KKAPAT PER=" & PERSON_ID & " MASA=" & Val(Label5.Tag)
        If Not SQL_Kos_TXT(Sorgu) Then
            MsgBox("Adisyon Kapatılamadı.", 0, "Hata")
        End If
        bul_adisyon()
    End Sub
#End Region

#Region " CHECKBOX1 ONLINE CHECKED_CHANGED "
    ''' <summary>
    ''' Toggling online mode reloads when a table is shown. The delete button is offered only
    ''' online, which is when GTBL holds bill lines.
    ''' </summary>
    Private Sub CheckBox1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckStateChanged
        If Label5.Text <> "" Then bul_adisyon()
        Button14.Visible = CheckBox1.Checked
    End Sub
#End Region

    Private Sub Label2_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#Region "BUTTON5 KIŞİ SAYISI"


    ''' <summary>
    ''' Opens the guest-count panel prefilled with the current count; it does nothing when no table
    ''' is set.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Val(Label5.Tag) = 0 Then Exit Sub
        TextBox1.Text = Label2.Text
        Panel3.BringToFront()
        Panel3.Visible = True
        Panel3.Size = New Size(227 * METRIK, 203 * METRIK)
        Panel3.Location = New Point(4 * METRIK, 3 * METRIK)

    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Panel3.Visible = False
    End Sub
    ''' <summary>
    ''' Saves the guest count. With no bill yet, the count lives only in Label2 until Button1 passes
    ''' it to the item form. Otherwise the bill row is updated first, and Label2 changes only on
    ''' success, leaving the panel open on failure. Val reads the leading number, so "4x" saves 4
    ''' and an empty box saves 0.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim Sorgu As String = ""

        If Val(L_AdsNo.Tag) = 0 Then
            Label2.Text = Val(TextBox1.Text)
            Panel3.Visible = False
            Exit Sub
        End If
        Sorgu = "" : Sorgu = "Update " & FRM & "men_adisyonmas"
        Sorgu = Sorgu & " SET "
        Sorgu = Sorgu & " a_kisi_sayisi = " & Val(TextBox1.Text) & " "
        Sorgu = Sorgu & " WHERE(a_mid = " & Val(Label5.Tag) & ") AND a_id =" & Val(L_AdsNo.Tag)
        If Not SQL_Kos_TXT(Sorgu) Then MsgBox("Kişi Sayısı Güncellenemedi.", 0, "Hata") : Exit Sub

        Label2.Text = Val(TextBox1.Text)
        Panel3.Visible = False
    End Sub
#End Region

#Region " ÜRÜN SİL "
    ''' <summary>
    ''' Deletes a line, but only after men_yetki_user shows the staff member's a_iptal as "Evet".
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim Sorgu As String = ""
        Dim ROW As Long = 0
        Dim DTR As New DataTable
        Sorgu = "SELECT a_userid, a_iptal, a_mikdegis"
        Sorgu = Sorgu & " FROM " & FRM & "men_yetki_user"
        Sorgu = Sorgu & " WHERE(a_userid = " & PERSON_ID & ")"
        DTR = SQL_Tablo_TXT(Sorgu, "T")
        If Not NULA(DTR, 0, "a_iptal") = "Evet" Then
            MsgBox("Ürün Silme Hakkınız Yok.", 0, "Uyarı") : Exit Sub
        End If

        If Val(Label5.Tag) = 0 Then MsgBox("Ürün Seçilmemiş.", 0, "Uyarı") : Exit Sub
        ' The grid row number indexes GTBL directly; a product id of 0 means there is no real
        ' line, so nothing opens.
        ROW = DG0.CurrentCell.RowNumber
        If NULN(GTBL, ROW, "a_sid") = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' Urun_sil gets the line's name, product id, quantity/price text, quantity, portion, table
        ' id, line sequence (a_sira) and bill id, which together identify the line.
        Dim US As New Urun_sil
        US.Label5.Text = NULA(GTBL, ROW, "a_adi")
        US.Label5.Tag = NULN(GTBL, ROW, "a_sid")
        US.Label6.Text = NULA(GTBL, ROW, "a_mik") & " / " & NULA(GTBL, ROW, "a_brf")
        US.Label6.Tag = NULD(GTBL, ROW, "a_mik")
        US.Label1.Tag = NULD(GTBL, ROW, "a_porsiyon")
        US.Label7.Text = NULA(GTBL, ROW, "a_adi")
        US.TextBox1.Text = NULD(GTBL, ROW, "a_mik")

        US.Label10.Text = Label5.Tag

        US.Label11.Text = NULN(GTBL, ROW, "a_sira")

        US.L_AdsNo.Text = Val(L_AdsNo.Tag)
        Cursor.Current = Cursors.Default
        US.ShowDialog()
        ' After the dialog the bill is looked up again and its lines are reloaded.
        Adisyon_Bul(1)
        bul_adisyon()
        Show()

    End Sub

#End Region

    Private Sub Panel1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.GotFocus



    End Sub

    ''' <summary>
    ''' Repeats the table-selection flow of Button3.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button3_Click(sender, e)
    End Sub
#Region " ADS NO CLICK BUL + ONLINE ADISYON "

    ''' <summary>
    ''' Clicking the bill number opens the bill chooser for the current table (Adisyon_Bul mode 2).
    ''' </summary>
    Private Sub L_AdsNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_AdsNo.Click
        If Val(Label5.Tag) = 0 Then Exit Sub
        Adisyon_Bul(2)
    End Sub
#End Region


End Class
