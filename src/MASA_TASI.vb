' Moves an open bill from an occupied table to an empty one. Loading the form fills two lists: one
' of occupied source tables and one of empty target tables. Picking a source table lists its open
' bills in a third list. The move button reads the numeric ids back out of the fixed-width text of
' all three lists. It re-checks the bill and the target table against the database, then sends a
' single MTASI command and reloads the lists.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Public Class Masa_Tasi

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close() : Me.Dispose()
    End Sub
    Private Sub Masa_Tasi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SQL_Str As String = "", Dta As New DataTable, MasaNo As Integer = 0, MasaAdi As String = ""
        ' The wait cursor covers only the database load in Masa_Yukle.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Call Masa_Yukle()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds both table lists from scratch, so it can be called again after every move or
    ''' rejected attempt.
    ''' </summary>
    Private Sub Masa_Yukle()
        Dim dts As New DataTable
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        Dim SQL_Str As String = ""
        ' The left join keeps tables with no matching men_masbir row while exposing any a_amid
        ' that does match.
        SQL_Str = "SELECT " & FRM & "men_masa.a_id, " & FRM & "men_masa.a_kod, " & FRM & "men_masa.a_adi, " & FRM & "men_masa.a_durum, " & FRM & "men_masbir.a_amid"
        SQL_Str = SQL_Str & " FROM "
        SQL_Str = SQL_Str & " " & FRM & "men_masa LEFT OUTER JOIN"
        SQL_Str = SQL_Str & " " & FRM & "men_masbir ON " & FRM & "men_masa.a_id = " & FRM & "men_masbir.a_ymid"
        SQL_Str = SQL_Str & " ORDER BY " & FRM & "men_masa.a_kod"
        dts = SQL_Tablo_TXT(SQL_Str, "T")
        For a As Integer = 0 To dts.Rows.Count - 1
            Dim Str As String = ""
            ' Each item is laid out as code (width 5), a space, name (width 20), a space, then id.
            ' With code "M01", name "Bahce" and id 42, Mid from position 27 gives " 42   ", which
            ' trims to "42" and Val turns into 42.
            Str = Yasla(NULA(dts, a, "a_kod"), 5, "SOL") : Str = Str & " " & Yasla(NULA(dts, a, "a_adi"), 20, "SOL") : Str = Str & " " & Yasla(NULA(dts, a, "a_id"), 5, "SOL")
            ' Rows whose a_id equals the joined a_amid are excluded from both lists.
            If NULA(dts, a, "a_durum") = "DOLU" AndAlso NULN(dts, a, "a_id") <> NULN(dts, a, "a_amid") Then ComboBox1.Items.Add(Str)
            If NULA(dts, a, "a_durum") = "BOŞ" AndAlso NULN(dts, a, "a_id") <> NULN(dts, a, "a_amid") Then ComboBox2.Items.Add(Str)
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim SQL_Str As String = ""
        Dim dterten As New DataTable
        Dim MasaKaynak As Integer = 0
        Dim MasaHedef As Integer = 0
        Dim AdsNo As Integer = 0
        Dim masaGonder As String = ""
        Dim MasaAl As String = ""
        Dim bilgi As Boolean = False
        ' Val returns 0 when nothing is selected, which the zero checks below catch.
        MasaKaynak = Microsoft.VisualBasic.Val(Trim(Mid(ComboBox1.Text, 27, Len(ComboBox1.Text))))
        MasaHedef = Microsoft.VisualBasic.Val(Trim(Mid(ComboBox2.Text, 27, Len(ComboBox2.Text))))
        ' The bill id sits in the first 6 characters, matching the width used when ComboBox3 is
        ' filled.
        AdsNo = Microsoft.VisualBasic.Val(Trim(Mid(ComboBox3.Text, 1, 6)))

        SQL_Str = ""
        SQL_Str = "SELECT a_durum"
        SQL_Str = SQL_Str & " FROM " & FRM & "men_adisyonmas"
        SQL_Str = SQL_Str & " WHERE a_id=" & AdsNo
        dterten = SQL_Tablo_TXT(SQL_Str, "T")
        ' A bill whose status is 1 is refused, and the table lists are reloaded to show current
        ' data.
        If NULN(dterten, 0, "a_durum") = 1 Then Call Masa_Yukle() : MessageBox.Show("Seçilen Adisyon Uygun Değildir", "Uyarı") : Exit Sub

        SQL_Str = ""
        SQL_Str = "SELECT a_durum"
        SQL_Str = SQL_Str & " FROM " & FRM & "men_masa"
        SQL_Str = SQL_Str & " WHERE a_id=" & MasaHedef
        dterten = SQL_Tablo_TXT(SQL_Str, "T")
        ' The target is re-read, because another user may have occupied it since the list was
        ' filled.
        If NULA(dterten, 0, "a_durum") = "DOLU" Then Call Masa_Yukle() : ComboBox3.Items.Clear() : MessageBox.Show("Seçilen Masa Uygun Değildir", "Uyarı") : Exit Sub

        If MasaKaynak = 0 Then
            MsgBox("Dolu Masa Seçilmelidir.")
            ComboBox1.Focus()
            Exit Sub
        End If
        If AdsNo = 0 Then
            MsgBox("Adisyon Seçilmelidir.")
            ComboBox3.Focus()
            Exit Sub
        End If
        If MasaHedef = 0 Then
            MsgBox("Boş Masa Seçilmelidir.")
            ComboBox2.Focus()
            Exit Sub
        End If
        masaGonder = ComboBox1.Text
        MasaAl = ComboBox2.Text
        ' The move is sent as one MTASI command with source table, target table and bill id.
        ' SQL_Kos_TXT's Boolean result decides success.
        SQL_Str = "MTASI M1=" & MasaKaynak & " M2=" & MasaHedef & " A1=" & AdsNo
        bilgi = SQL_Kos_TXT(SQL_Str)
        If bilgi = True Then
            ComboBox1.Items.RemoveAt(ComboBox1.SelectedIndex)
            ComboBox2.Items.RemoveAt(ComboBox2.SelectedIndex)
            ComboBox3.Items.Clear()
            MsgBox("İşlem Tamamlandı")
            Call Masa_Yukle()
        Else
            MsgBox("Hata İşlem Tamamlanamadı")
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim dta As New DataTable, str As String = ""
        ' Each selection replaces the bill list, so it only ever holds bills of the current source
        ' table.
        ComboBox3.Items.Clear()
        Dim sqls As String = ""
        sqls = "SELECT     AdsMas.a_id, AdsMas.a_not, AdsMas.a_kisi_sayisi, AdsMas.a_fisno, tbl_user.a_adi"
        sqls = sqls & " FROM " & FRM & "men_adisyonmas AS AdsMas INNER JOIN"
        sqls = sqls & " tbl_user ON AdsMas.a_userid = tbl_user.a_id"
        sqls = sqls & " WHERE AdsMas.a_mid=" & Microsoft.VisualBasic.Val(Trim(Mid(ComboBox1.Text, 27, Len(ComboBox1.Text))))
        ' Only bills with status 0 are listed, which are the bills the move button accepts.
        sqls = sqls & " AND AdsMas.a_durum=0"
        dta = SQL_Tablo_TXT(sqls, "T")
        For x As Integer = 0 To dta.Rows.Count - 1
            str = ""
            str = Yasla(NULN(dta, x, "a_id"), 6, "SOL") : str = str & " " & Yasla(NULA(dta, x, "a_not"), 20, "SOL")
            ComboBox3.Items.Add(str)
        Next
    End Sub
End Class
