''' <summary>
''' Manages order lines saved locally in tbl_adisyon for restaurant tables and sends them on as
''' server orders. Two panels share one position: Panel3 lists every table that has saved lines
''' (BUL_OFF into DG1), and Panel2 shows the lines and total of the table whose id is kept in
''' Label5.Tag (BUL into DG0). The button handlers switch between the panels, pick a table, add
''' lines, or delete one line or a whole table. Button2 needs a table chosen first: it resolves the
''' open bill into L_AdsNo (Adisyon_Bul), copies DG0's rows into men_pdasiparis, stars them, then
''' deletes the local lines.
''' </summary>
Public Class AdisyonOFF

    Sub BUL_OFF()
        Dim SqlCumle As String = ""
        Dim T As New DataTable

        SqlCumle = ""
        ' The inner join to tbl_adisyon keeps only tables with at least one saved line, and the
        ' GROUP BY turns a table with many lines into a single row.
        SqlCumle = "SELECT tbl_masa.a_id, tbl_masa.a_kod, tbl_masa.a_adi"

        SqlCumle = SqlCumle & " FROM tbl_masa INNER JOIN"
        SqlCumle = SqlCumle & " tbl_adisyon ON tbl_masa.a_id = tbl_adisyon.a_mid"
        SqlCumle = SqlCumle & " GROUP BY tbl_masa.a_id, tbl_masa.a_kod, tbl_masa.a_adi"
        SqlCumle = SqlCumle & " ORDER BY tbl_masa.a_kod"

        T = SQL_TABLO(SqlCumle, "T")
        DG1.DataSource = T
    End Sub

    Private Sub AdisyonOFF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both panels sit at the same spot, so the handlers show one and hide the other; Panel3,
        ' the table list, ends visible so the form opens on that list.
        Panel2.Location = New Point(3, 3)
        Panel3.Location = New Point(3, 3)
        Panel3.Visible = False
        Panel3.Visible = True

        Dim SqlCumle As String = ""
        Dim T As New DataTable
        Dim Izgara As IZGARA

        'Ürün Izgarası
        Izgara = New IZGARA
        Izgara.Yeni("T")
        ' Zero-width columns keep their ids in the grid without showing them. Button5 reads a_mid
        ' and a_sira from positions 0 and 1, so these two columns must stay first.
        Izgara.Kolon_Ekle("Masa Id", "a_mid", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Sıra Id", "a_sira", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Ürün Id", "a_sid", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Y", "a_yildiz", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Ü.Kod", "a_kod", 30 * METRIK, "")
        Izgara.Kolon_Ekle("Ürün Adı", "a_adi", 100 * METRIK, "")
        Izgara.Kolon_Ekle("Adt.", "a_adet", 40 * METRIK, "")
        Izgara.Kolon_Ekle("Por.", "a_porsiyon", 40 * METRIK, "")
        Izgara.Kolon_Ekle("Mik.", "a_mik", 40 * METRIK, "")
        Izgara.Kolon_Ekle("Fiyat", "a_brf", 50 * METRIK, "")
        Izgara.Kolon_Ekle("Tutar", "a_tut", 60 * METRIK, "")
        Izgara.Kolon_Ekle("Tarih", "a_tarih", 60 * METRIK, "")
        Izgara.Kolon_Ekle("Saat", "a_saat", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Personel Id", "a_userid", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Personel Adı", "padi", 60 * METRIK, "")
        Izgara.Kolon_Ekle("Notlar", "a_not", 60 * METRIK, "")
        Izgara.Yukle(DG0)

        'Masalar Izgarası
        Izgara = New IZGARA
        Izgara.Yeni("T")
        ' Button8 and Button9 read the id, code and name from positions 0, 1 and 2 in this order.
        Izgara.Kolon_Ekle("Id", "a_id", 0 * METRIK, "")
        Izgara.Kolon_Ekle("Masa Kodu", "a_kod", 80 * METRIK, "")
        Izgara.Kolon_Ekle("Masa Adı", "a_adi", 100 * METRIK, "")
        Izgara.Yukle(DG1)


        ' Fills the table list at once, because Panel3 is the panel left visible.
        BUL_OFF()

    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InputPanel1.Enabled = True
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InputPanel1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Label5.Tag holds the chosen table id; an empty or zero tag means no table has been
        ' chosen yet.
        If Val(Label5.Tag) = 0 Then
            MsgBox("Masa Seçilmemiş.", , "Uyarı")
            Exit Sub
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        'ADISYON NO'LU FORM
        Dim MS2 As New Urun_Sec
        MS2.Button4.Text = "Kaydet"
        MS2.Button4.BackColor = Color.Red
        MS2.Button4.ForeColor = Color.Black
        MS2.Text = "Ofline Ürün Seçimi"
        ' The product dialog gets the table id and text on both Label5 and Label8.
        MS2.Label5.Tag = Label5.Tag
        MS2.Label5.Text = Label5.Text
        MS2.Label8.Tag = Label5.Tag
        MS2.Label8.Text = Label5.Text

        Cursor.Current = System.Windows.Forms.Cursors.Default
        MS2.ShowDialog()
        Me.Show()

        ' Reloads the table's lines and total after the dialog closes.
        BUL(Val(Label5.Tag))
    End Sub

    Private Sub DG0_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG0.CurrentCellChanged
        Try
            ' Selects the whole row under the current cell; any exception from this is ignored.
            DG0.Select(DG0.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim MS As New Masa_Sec
        ' The dialog gets Label5 itself, so the chosen table is read back from Label5's text and
        ' tag after the dialog closes.
        MS.L1 = Label5
        MS.DRM = "OFF"
        MS.ShowDialog()
        Me.Show()
        ' Reloads only when the label has text after the dialog closes.
        If Label5.Text <> "" Then BUL(Val(Label5.Tag))
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel2.Visible = False
        Panel3.Visible = True
        ' Refreshes the list so tables whose lines were sent or deleted drop out.
        BUL_OFF()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads a table's saved lines, newest first by a_sira, into DG0 and writes their total to
    ''' Label3.
    ''' </summary>
    Sub BUL(ByVal M_ID As Long)

        Dim DT As New DataTable
        Dim SqlCumle As String = ""

        Dim TOPLAM As Double
        Dim I As Integer = 0
        TOPLAM = 0

        SqlCumle = ""

        SqlCumle = "SELECT "
        SqlCumle = SqlCumle & " M.a_mid,"
        SqlCumle = SqlCumle & " M.a_sira,"
        SqlCumle = SqlCumle & " M.a_sid, "
        SqlCumle = SqlCumle & " M.a_yildiz,"
        SqlCumle = SqlCumle & " tbl_stok.a_kod,"
        SqlCumle = SqlCumle & " tbl_stok.a_adi,"
        SqlCumle = SqlCumle & " M.a_adet,"
        SqlCumle = SqlCumle & " M.a_porsiyon,"
        SqlCumle = SqlCumle & " M.a_mik,"
        SqlCumle = SqlCumle & " M.a_brf,"
        SqlCumle = SqlCumle & " M.a_tut,"
        SqlCumle = SqlCumle & " M.a_tarih,"
        SqlCumle = SqlCumle & " M.a_saat,"
        SqlCumle = SqlCumle & " M.a_userid,"
        SqlCumle = SqlCumle & " M.a_not,"
        SqlCumle = SqlCumle & " tbl_user.a_adi AS padi"

        SqlCumle = SqlCumle & " FROM tbl_adisyon As M INNER JOIN"
        SqlCumle = SqlCumle & " tbl_stok ON M.a_sid = tbl_stok.a_id INNER JOIN"
        ' Inner joins drop any line whose product or user id has no match, so such lines are
        ' neither shown nor counted in the total.
        SqlCumle = SqlCumle & " tbl_user ON M.a_userid = tbl_user.a_id"

        SqlCumle = SqlCumle & " WHERE(M.a_mid=" & M_ID & ")"
        SqlCumle = SqlCumle & " ORDER BY M.a_sira DESC"
        DT = SQL_TABLO(SqlCumle, "T")

        DG0.DataSource = DT

        TOPLAM = 0
        For I = 0 To DT.Rows.Count - 1
            ' The total adds a_tut over the loaded rows. For example, lines of 1000 and 234.5 show
            ' as "1,234.50" with the format below.
            TOPLAM = TOPLAM + NULD(DT, I, "a_tut")
        Next
        Label3.Text = Format(TOPLAM, "##,###.#0")

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim SqlCumle As String = ""
        Dim T As New DataTable

        Panel2.Visible = True
        Panel3.Visible = False

        ' Clearing the tag makes Val return 0, so the grid reloads for table id 0 and no table
        ' counts as chosen.
        Label5.Text = ""
        Label5.Tag = ""

        BUL(Val(Label5.Tag))
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim MID As Long = 0
        Dim MAD As String = ""
        Dim MKOD As String = ""

        Try
            ' MID comes from column 0 (id), and MKOD from column 2, which holds the table name in
            ' the grid layout set at load. An exception, such as when there is no current row,
            ' ends the handler without changing anything.
            MID = Val(DG1.Item(DG1.CurrentCell.RowNumber, 0))
            MAD = DG1.Item(DG1.CurrentCell.RowNumber, 1)
            MKOD = DG1.Item(DG1.CurrentCell.RowNumber, 2)
        Catch ex As Exception
            Exit Sub
        End Try

        ' Label5 shows the name and keeps the id in its tag, which every later query and check
        ' reads.
        Label5.Text = MKOD
        Label5.Tag = MID
        Panel2.Visible = True
        Panel3.Visible = False
        BUL(Val(Label5.Tag))
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim MID As Long = 0
        Dim MAD As String = ""
        Dim MKOD As String = ""
        Dim SqlCumle As String = ""

        Try
            MID = Val(DG1.Item(DG1.CurrentCell.RowNumber, 0))
            MAD = DG1.Item(DG1.CurrentCell.RowNumber, 1)
            MKOD = DG1.Item(DG1.CurrentCell.RowNumber, 2)
        Catch ex As Exception
            Exit Sub
        End Try

        If MsgBox("Seçilen kayıt silinsin mi ?", MsgBoxStyle.YesNo, "Uyarı") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Removes every saved line of the chosen table, so after the refresh the table no longer
        ' appears in the list.
        SqlCumle = "DELETE FROM tbl_adisyon WHERE a_mid = " & MID
        SQL_KOS(SqlCumle, False)
        BUL_OFF()

    End Sub

    Private Sub DG1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG1.CurrentCellChanged
        Try
            DG1.Select(DG1.CurrentCell.RowNumber)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim SqlCumle As String = ""
        Dim M_ID As Long = 0
        Dim SIRA As Long = 0
        M_ID = 0
        SIRA = 0


        If Val(Label5.Tag) = 0 Then
            MsgBox("Masa Seçilmemiş.", , "Uyarı")
            Exit Sub
        End If


        Try
            ' Row position 0 is a_mid and position 1 is a_sira; together they pick a single line.
            M_ID = Val(DG0.Item(DG0.CurrentCell.RowNumber, 0))
            SIRA = Val(DG0.Item(DG0.CurrentCell.RowNumber, 1))
        Catch ex As Exception
            Exit Sub
        End Try

        If MsgBox("Seçilen kayıt silinsin mi ?", MsgBoxStyle.YesNo, "Uyarı") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Deletes only the line with this table id and sequence number, then reloads that table's
        ' lines and total.
        SqlCumle = "DELETE FROM tbl_adisyon WHERE a_mid = " & M_ID & " and a_sira = " & SIRA & ""
        SQL_KOS(SqlCumle, False)

        BUL(Val(Label5.Tag))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim PDA_STR As String = ""

        Dim T As New DataTable
        Dim DV As Integer = 0

        Dim T1 As New DataTable
        Dim PDA_BOX(500) As String
        Dim PDA_ID As Long = 0

        If Val(Label5.Tag) = 0 Then
            MsgBox("Masa Seçilmemiş.", , "Uyarı")
            Exit Sub
        End If

        ' Adisyon_Bul may clear Label5 when several open bills exist and none is picked, so the
        ' table check below runs again.
        Adisyon_Bul()

        If Val(Label5.Tag) = 0 Then
            Exit Sub
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Sends the rows exactly as they are now loaded in DG0, the table last loaded by BUL.
        T1 = DG0.DataSource

        'En Son veriyi buluyoruz
        PDA_STR = "SELECT MAX(a_sira) AS EB"
        ' Sequence numbers for this device name start one above the current server maximum and
        ' rise by one per row. For example, a maximum of 7 and three rows gives 8, 9 and 10.
        PDA_STR = PDA_STR & " FROM " & FRM & "men_pdasiparis"
        PDA_STR = PDA_STR & " WHERE (a_pda = '" & Replace(PDA_AD, "'", "''") & "')"
        T = SQL_Tablo_TXT(PDA_STR, "T")
        ' PDA_MAX is not declared in this method, so the running sequence number is kept outside
        ' it.
        PDA_MAX = NULN(T, 0, "EB") + 1

        For DV = 0 To T1.Rows.Count - 1
            PDA_STR = ""
            ' Each row carries the table id, product, quantity, price and amount. It also gets an
            ' empty note, today's date, the same date with a fixed 12:00 time, the current user, a
            ' '-' star and the bill id from L_AdsNo.
            PDA_STR = "INSERT INTO " & FRM & "men_pdasiparis (a_pda, a_sira, a_mid, a_sid, a_mik, a_brf, "
            PDA_STR = PDA_STR & " a_tut, a_not, a_tarih, a_saat, a_userid, a_yildiz, a_master_id) "
            PDA_STR = PDA_STR & " VALUES "
            PDA_STR = PDA_STR & " ( "
            PDA_STR = PDA_STR & " '" & Replace(PDA_AD, "'", "''") & "', "
            PDA_STR = PDA_STR & " " & PDA_MAX & ", "
            PDA_STR = PDA_STR & " " & Val(Label5.Tag) & ", "
            PDA_STR = PDA_STR & " " & NULN(T1, DV, "a_sid") & ", "
            PDA_STR = PDA_STR & " " & NULD(T1, DV, "a_mik") & ", "
            PDA_STR = PDA_STR & " " & NULD(T1, DV, "a_brf") & ", "
            PDA_STR = PDA_STR & " " & NULD(T1, DV, "a_tut") & ", "
            PDA_STR = PDA_STR & " '', "
            PDA_STR = PDA_STR & " '" & DateTr2en(Now.ToShortDateString) & "', "
            PDA_STR = PDA_STR & " '" & DateTr2en(Now.ToShortDateString) & " 12:00', "
            PDA_STR = PDA_STR & " " & PERSON_ID & ", "
            PDA_STR = PDA_STR & " '-' ,"
            PDA_STR = PDA_STR & " " & Val(L_AdsNo.Tag) & " "
            PDA_STR = PDA_STR & " ) "

            ' If any insert fails, the handler stops. Rows already inserted stay on the server and
            ' the local lines stay too, because the delete below is never reached.
            If SQL_Kos_TXT(PDA_STR) = False Then
                MsgBox("Veriler Gönderilemiyor.", , "Hata")
                Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Each sent statement is kept at position DV + 1, so slot 0 is never used.
            PDA_BOX(DV + 1) = PDA_STR
            PDA_MAX = PDA_MAX + 1
        Next

        'GÖNDERDİKTEN SONRA * İŞARETLİYORUM
        PDA_STR = ""
        ' Sets the star to '*' on every row stored under this device name, not only the rows just
        ' inserted.
        PDA_STR = "UPDATE " & FRM & "men_pdasiparis"
        PDA_STR = PDA_STR & " SET "
        PDA_STR = PDA_STR & " a_yildiz = '*'"
        PDA_STR = PDA_STR & " WHERE a_pda = '" & Replace(PDA_AD, "'", "''") & "'"
        If SQL_Kos_TXT(PDA_STR) = False Then
            MsgBox("Veriler Gönderilemiyor.", , "Hata")
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        '***************
        ' OFF VERİLERİ SIL
        '***************
        PDA_STR = "DELETE FROM tbl_adisyon WHERE a_mid = " & Val(Label5.Tag)
        ' The local lines are deleted only after all inserts and the update have succeeded.
        SQL_KOS(PDA_STR, False)

        Cursor.Current = System.Windows.Forms.Cursors.Default
        MsgBox("Veriler Sisteme Gönderildi.", , "Bilgi")
        Panel2.Visible = False
        Panel3.Visible = True
        BUL_OFF()
    End Sub

    ''' <summary>
    ''' Finds the open bills, those with a_durum = 0, for the chosen table in men_adisyonmas and
    ''' writes the chosen bill's id into L_AdsNo.Tag for Button2.
    ''' </summary>
    Private Sub Adisyon_Bul()
        Dim T As New DataTable
        Dim STR As String = ""

        STR = "SELECT     AdsMas.a_id, AdsMas.a_not, AdsMas.a_kisi_sayisi, tbl_user.a_adi"
        STR = STR & " FROM " & FRM & "men_adisyonmas AS AdsMas INNER JOIN"
        STR = STR & " tbl_user ON AdsMas.a_userid = tbl_user.a_id"
        STR = STR & " WHERE AdsMas.a_mid=" & Val(Label5.Tag) & " AND AdsMas.a_durum=0"

        T = SQL_Tablo_TXT(STR, "T")

        ' With several open bills, the user picks one in a dialog that receives L_AdsNo. The tag
        ' is cleared first, so closing the dialog without a choice leaves 0; Label5 is then
        ' cleared, which makes Button2 stop.
        If T.Rows.Count > 1 Then
            'ADISYON NO'LU FORM
            Dim AD As New Adisyonlar
            AD.Panel3.Visible = False
            AD.L1 = L_AdsNo
            AD.Label1.Tag = Val(Label5.Tag)
            AD.DTD = T
            L_AdsNo.Tag = ""
            AD.ShowDialog()

            If Val(L_AdsNo.Tag) = 0 Then
                Label5.Text = ""
                Label5.Tag = ""
                Exit Sub
            End If

        ElseIf T.Rows.Count = 1 Then
            ' With exactly one open bill, its note and id are used directly.
            L_AdsNo.Text = NULA(T, 0, "a_not")
            L_AdsNo.Tag = NULD(T, 0, "a_id")
        Else
            ' With no open bill, the tag is emptied and Button2 sends a_master_id as Val of the
            ' empty tag, which is 0.
            L_AdsNo.Text = ""
            L_AdsNo.Tag = ""

        End If
    End Sub

    Private Sub L_AdsNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
