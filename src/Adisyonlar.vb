Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
''' <summary>
''' Lists the open orders for one table and lets the user pick one, add a new one or edit an
''' existing one. Bul_Getir fills the shared DTD table and binds it to DG0, and both the select and
''' edit handlers read the current grid row back from DTD. Panel2 holds the list and Panel1 holds
''' the edit fields. L_KKON.Text serves as the mode flag: "YENİ KAYIT" means insert and anything
''' else means update, with the record id kept in L_KKON.Tag. Btn_Sec returns the chosen order
''' through the public labels L1 and L2 before the form closes.
''' </summary>
Public Class Adisyonlar
    Public L1, L2 As New Label
    Public DTD As New DataTable
    Public CIK_TUR As String = "SEC"
    ''' <summary>
    ''' Hides the edit panel, shows the list and reloads it; Button4 calls this after a successful
    ''' save so the grid shows the change.
    ''' </summary>
    Private Sub Btn_Vazgec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Vazgec.Click
        Me.Panel1.Visible = False : Me.Panel2.Visible = True
        Bul_Getir()
    End Sub
    ''' <summary>
    ''' Selects orders with a_durum=0 for the table id in Label1.Tag, joined with the waiter name.
    ''' Val turns a tag of "7" into a_mid=7, and a missing or non-numeric tag into a_mid=0.
    ''' </summary>
    Private Sub Bul_Getir()
        Dim satirx As String = ""
        satirx = "SELECT     AdsMas.a_id, AdsMas.a_not, AdsMas.a_kisi_sayisi, AdsMas.a_fisno, tbl_user.a_adi"
        satirx = satirx & " FROM " & FRM & "men_adisyonmas AS AdsMas INNER JOIN"
        satirx = satirx & " tbl_user ON AdsMas.a_userid = tbl_user.a_id"
        satirx = satirx & " WHERE AdsMas.a_mid=" & Val(Me.Label1.Tag) & " AND AdsMas.a_durum=0"
        DTD = SQL_Tablo_TXT(satirx, "T")
        Me.DG0.DataSource = DTD
    End Sub
    ''' <summary>
    ''' Only defines the grid columns and binds DTD as it stands; its rows come from Bul_Getir.
    ''' </summary>
    Private Sub Adisyonlar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CTRL As New IZGARA
        CTRL.Yeni("T")
        CTRL.Kolon_Ekle("Masa No", "a_id", 25 * METRIK, "")
        CTRL.Kolon_Ekle("Adsiyon Notu", "a_not", 85 * METRIK, "")
        CTRL.Kolon_Ekle("Kişi Sayısı", "a_kisi_sayisi", 25 * METRIK, "")
        CTRL.Kolon_Ekle("Garson", "a_adi", 70 * METRIK, "")
        CTRL.Kolon_Ekle("FisNo", "a_fisno", 0 * METRIK, "")
        CTRL.Yukle(Me.DG0)
        Me.DG0.DataSource = DTD
    End Sub
    Private Sub Btn_Cikis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cikis.Click
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' When the current row's a_id reads as nonzero, L1 gets the note text and the id as its Tag,
    ''' and L2 gets the person count; otherwise the labels keep their old values. The form closes in
    ''' both cases.
    ''' </summary>
    Private Sub Btn_Sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sec.Click
        Dim ROW As Long = 0
        ROW = Me.DG0.CurrentCell.RowNumber
        If NULN(DTD, ROW, "a_id") <> 0 Then
            Me.L1.Text = NULA(DTD, ROW, "a_not")
            Me.L1.Tag = NULD(DTD, ROW, "a_id")
            Me.L2.Text = NULA(DTD, ROW, "a_kisi_sayisi")
        End If
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clears the fields and sets the insert-mode flag that Button4 checks.
    ''' </summary>
    Private Sub Btn_Ekle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Ekle.Click
        Me.Txt_FisNo.Text = ""
        Me.Txt_KisiSay.Text = "" : Me.Txt_Notu.Text = ""
        Me.L_KKON.Text = "YENİ KAYIT"
        Me.Panel2.Visible = False : Me.Panel1.Visible = True
        Me.Panel1.Size = New Size(237 * METRIK, 240 * METRIK)
        Me.Panel1.Location = New Point(0 * METRIK, 3 * METRIK)
        Me.Txt_Notu.Focus()
    End Sub
    ''' <summary>
    ''' Sends a text command rather than SQL. ADSEKLE carries the table id and the current user, and
    ''' ADSGUNCELLE carries the record id from L_KKON.Tag. If the command fails, the panel stays
    ''' open with its values.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim satirx As String = "" : Dim sonuc As Boolean = False
        sonuc = False
        If Me.L_KKON.Text = "YENİ KAYIT" Then
            satirx = "ADSEKLE M1=" & Me.Label1.Tag & " N1=" & Me.Txt_Notu.Text & " F1=" & Me.Txt_FisNo.Text & " K1=" & Me.Txt_KisiSay.Text & " U1=" & PERSON_ID
            sonuc = SQL_Kos_TXT(satirx)
            If sonuc = True Then
                MessageBox.Show("Kayıt Eklendi", "Bilgi") : Btn_Vazgec_Click(sender, e)
            Else
                MessageBox.Show("Kayıt Eklenemedi", "Uyarı")
            End If
        Else
            satirx = "ADSGUNCELLE A1=" & Me.L_KKON.Tag & " N1=" & Me.Txt_Notu.Text & " F1=" & Me.Txt_FisNo.Text & " K1=" & Me.Txt_KisiSay.Text
            sonuc = SQL_Kos_TXT(satirx)
            If sonuc = True Then
                MessageBox.Show("Kayıt Güncellendi", "Bilgi") : Btn_Vazgec_Click(sender, e)
            Else
                MessageBox.Show("Kayıt Güncellenemedi", "Uyarı")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected row into the edit fields, stores its id in L_KKON.Tag and switches to
    ''' update mode.
    ''' </summary>
    Private Sub Btn_Duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Duzelt.Click
        Dim ROW As Long = 0
        ROW = Me.DG0.CurrentCell.RowNumber
        If NULN(DTD, ROW, "a_id") <> 0 Then
            Me.Txt_Notu.Text = NULA(DTD, ROW, "a_not")
            Me.Txt_FisNo.Text = NULA(DTD, ROW, "a_fisno")
            Me.Txt_KisiSay.Text = NULA(DTD, ROW, "a_kisi_sayisi")
            Me.L_KKON.Text = "ESKİ KAYIT" : Me.L_KKON.Tag = NULD(DTD, ROW, "a_id")
            Me.Panel2.Visible = False : Me.Panel1.Visible = True
            Me.Panel1.Size = New Size(237 * METRIK, 240 * METRIK)
            Me.Panel1.Location = New Point(0 * METRIK, 3 * METRIK)
            Me.Txt_Notu.Focus()
        Else
            MessageBox.Show("Lütfen Kayıt Seçiniz", "Uyarı")
        End If
    End Sub
End Class
