' Copies reference data from a source database into a local SQL Server Compact file, and lets the
' user rebuild or repair that file. senkron_db opens one SqlCeConnection from B_SQL and works
' through the data section by section. Each section reads rows with SQL_Tablo_TXT, clears the
' matching local table and reinserts the rows with parameterized commands, showing progress in
' Label2. olustur_db deletes the file at DB_YOL, creates an empty database and issues the CREATE
' TABLE statements whose columns, sizes and keys the sync inserts depend on, so those tables have
' to exist before a first sync. onar_db runs the engine's repair on the same file, and paired link
' labels and pictures on the form call these procedures or close the form.
Imports System.Data.SqlServerCe
Imports System.IO

''' <summary>
''' Form that drives the local database. CheckBox1 decides whether the user, stock, price and group
''' sections are limited to the branch in SBE, and Label2 shows row-by-row progress while syncing.
''' </summary>
Public Class sqldb
    ''' <summary>
    ''' Sections run in a fixed order, and each one is the same pattern: a source SELECT, a guard
    ''' that jumps to the section's end label when the result is empty, a DELETE of the whole local
    ''' table, then one INSERT per source row. An empty section does not stop later ones. Every
    ''' local statement sits in its own Try, so a failed DELETE or INSERT only beeps, or stays
    ''' silent in the price-list section, and processing continues with the next row.
    ''' </summary>
    Sub senkron_db()

        Dim sql As String = ""
        ' Reused by every section; each SQL_Tablo_TXT call replaces the previous section's rows,
        ' so a section only ever sees its own query result.
        Dim dt As New DataTable
        Dim i As Integer = 0

        ' A single local connection serves all DELETE and INSERT commands of the run and is closed
        ' only after the last section. Only the local statements are wrapped in Try, so an
        ' exception from Open or from SQL_Tablo_TXT leaves the method before that Close and before
        ' the cursor is reset.
        Dim sqlBaglantisi As New SqlCeConnection(B_SQL)
        Dim sqlKomutu As SqlCeCommand
        Dim etki As Integer
        sqlBaglantisi.Open()
        ' The wait cursor stays on for the whole run and is set back to Default just before the
        ' completion message.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'FİRMA BİLGİLERİ
        sql = ""
        ' The source men_tanim is read as columns, while the local men_tanim stores name/value
        ' pairs keyed by a_alan. The source column a_kisisay of row a_id = 1 therefore becomes the
        ' local row whose a_alan is the literal 'a_kisisay'.
        sql = "SELECT a_id, a_kisisay"
        sql += " FROM " & FRM & "men_tanim"
        sql += " WHERE(a_id = 1)"
        dt = SQL_Tablo_TXT(sql, "T")

        ' Like the other sections, an empty server result leaves the local men_tanim in place.
        ' Otherwise it is cleared and given one a_kisisay row from row 0 of the server result.
        If dt.Rows.Count = 0 Then GoTo sonfirma
        sql = "DELETE FROM men_tanim"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        sql = "INSERT INTO men_tanim (a_alan, a_deger) "
        sql += " VALUES "
        sql += " ("
        sql += " 'a_kisisay', "
        sql += " @a_deger "
        sql += " )"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            ' CStr turns the value from NULN into text because the local a_deger column is
            ' nvarchar(200); for example, a value of 4 is stored as "4".
            sqlKomutu.Parameters.AddWithValue("@a_deger", CStr(NULN(dt, 0, "a_kisisay")))
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
sonfirma:

        'KULLANICILAR
        sql = ""
        ' Users come from tbl_user joined to the branch-user link table, so a user with no branch
        ' link is not copied. When CheckBox1 is checked, only users linked to branch Val(SBE)
        ' remain.
        sql = "SELECT tbl_user.a_id, tbl_user.a_kod, tbl_user.a_adi, tbl_user.a_sifre"
        sql += " FROM "
        sql += " tbl_user INNER JOIN"
        sql += " " & FRM & "men_sube_user ON tbl_user.a_id = " & FRM & "men_sube_user.a_uid"
        If CheckBox1.Checked Then
            ' Val reads the leading number of SBE, so "3" gives 3 and the clause becomes a_sid =
            ' 3, while a non-numeric SBE gives 0. The number is concatenated into the text, not
            ' passed as a parameter.
            sql += " WHERE " & FRM & "men_sube_user.a_sid = " & Val(SBE) & ""
        End If
        ' Grouping on every selected column acts like DISTINCT. A user linked to branches 1 and 2
        ' would appear twice after the join but yields one row here, so the same a_id is not
        ' offered twice to the tbl_user primary key.
        sql += " GROUP BY tbl_user.a_id, tbl_user.a_kod, tbl_user.a_adi, tbl_user.a_sifre"
        dt = SQL_Tablo_TXT(sql, "T")
        ' Same skip pattern as the first section: the end-of-section label after the loop is the
        ' GoTo target.
        If dt.Rows.Count = 0 Then GoTo sonkullanici
        ' The delete runs only once rows are known to exist. If it fails, it beeps and the inserts
        ' still run, so any row whose a_id is still present fails its own insert.
        sql = "DELETE FROM tbl_user"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        ' One command per row; i runs from 0 to Rows.Count - 1, so 25 source rows give 25 inserts.
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_user (a_id, a_kod, a_adi, a_sifre) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_kod, "
            sql += " @a_adi, "
            sql += " @a_sifre "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_kod", NULA(dt, i, "a_kod"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                ' The local schema limits a_kod to nvarchar(10) and a_sifre to nvarchar(30). A
                ' longer value makes only that row's insert fail and beep, and the loop continues.
                sqlKomutu.Parameters.AddWithValue("@a_sifre", NULA(dt, i, "a_sifre"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            ' With 25 rows, the label reads "Kullanıcılar 1 / 25" after the first row and
            ' "Kullanıcılar 25 / 25" after the last. Refresh repaints it immediately, since the
            ' loop keeps the UI thread busy.
            Label2.Text = "Kullanıcılar " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonkullanici:


        'STOKLAR
        sql = ""
        ' Stock rows are active items (a_akpas = 'Aktif') of type MAMUL that are linked through
        ' men_urunmutfak to at least one kitchen. With CheckBox1 checked, only kitchens of branch
        ' Val(SBE) count.
        sql = "SELECT "
        sql += " S.a_id, "
        sql += " S.a_kod, "
        sql += " S.a_adi, "
        sql += " S.a_birim, "
        sql += " S.a_barkod, "
        sql += " S.a_okod, "
        sql += " S.a_sisk, "
        sql += " S.a_sakdvor, "
        sql += " S.a_sfiyat, "
        sql += " S.a_grup1, "
        sql += " S.a_grup2, "
        sql += " S.a_grup3, "
        sql += " S.a_grup4, "
        sql += " S.a_kalan "
        sql += " FROM "
        sql += " " & FRM & "stok AS S INNER JOIN"
        sql += " " & FRM & "men_urunmutfak ON S.a_id = " & FRM & "men_urunmutfak.a_sid INNER JOIN"
        sql += " " & FRM & "men_mutfak ON " & FRM & "men_urunmutfak.a_mid = " & FRM & "men_mutfak.a_id"
        sql += " WHERE "
        sql += " (S.a_akpas = 'Aktif') "
        If CheckBox1.Checked Then
            sql += " AND (" & FRM & "men_mutfak.a_sube = " & Val(SBE) & ") "
        End If
        sql += " AND (S.a_tur = 'MAMUL')"
        ' An item linked to three kitchens appears three times after the joins; grouping on all
        ' selected columns collapses those copies into one row for the a_id key of tbl_stok.
        sql += " GROUP BY S.a_id, S.a_kod, S.a_adi, S.a_birim, S.a_barkod, S.a_okod, S.a_sisk, S.a_sakdvor, S.a_sfiyat, S.a_grup1, S.a_grup2, S.a_grup3, S.a_grup4, S.a_kalan"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonstok
        sql = "DELETE FROM tbl_stok"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            ' The INSERT column list matches the tbl_stok definition in olustur_db. The last local
            ' column, a_miktar, is filled from the source a_kalan.
            sql = "INSERT INTO tbl_stok (a_id, a_kod, a_adi, a_birim, a_barkod, a_okod, a_sisk, a_sakdvor, a_sfiyat, a_grup1, a_grup2, a_grup3, a_grup4, a_miktar) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_kod, "
            sql += " @a_adi, "
            sql += " @a_birim, "
            sql += " @a_barkod, "
            sql += " @a_okod, "
            sql += "  @a_sisk , "
            sql += "  @a_sakdvor , "
            sql += "  @a_sfiyat , "
            sql += " @a_grup1, "
            sql += " @a_grup2, "
            sql += " @a_grup3, "
            sql += " @a_grup4, "
            sql += "  @a_miktar "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_kod", NULA(dt, i, "a_kod"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                sqlKomutu.Parameters.AddWithValue("@a_birim", NULA(dt, i, "a_birim"))
                sqlKomutu.Parameters.AddWithValue("@a_barkod", NULA(dt, i, "a_barkod"))
                sqlKomutu.Parameters.AddWithValue("@a_okod", NULA(dt, i, "a_okod"))
                ' The three float columns (a_sisk, a_sakdvor, a_sfiyat) are read with NULD, while
                ' the text columns use NULA and the ids use NULN.
                sqlKomutu.Parameters.AddWithValue("@a_sisk", NULD(dt, i, "a_sisk"))
                sqlKomutu.Parameters.AddWithValue("@a_sakdvor", NULD(dt, i, "a_sakdvor"))
                sqlKomutu.Parameters.AddWithValue("@a_sfiyat", NULD(dt, i, "a_sfiyat"))
                sqlKomutu.Parameters.AddWithValue("@a_grup1", NULA(dt, i, "a_grup1"))
                sqlKomutu.Parameters.AddWithValue("@a_grup2", NULA(dt, i, "a_grup2"))
                sqlKomutu.Parameters.AddWithValue("@a_grup3", NULA(dt, i, "a_grup3"))
                sqlKomutu.Parameters.AddWithValue("@a_grup4", NULA(dt, i, "a_grup4"))
                ' The source a_kalan is stored under the local name a_miktar, which is the column
                ' later code in the local database sees.
                sqlKomutu.Parameters.AddWithValue("@a_miktar", NULD(dt, i, "a_kalan"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Stoklar " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next

sonstok:

        'FİYAT LİSTE
        sql = "SELECT D.a_sid, D.a_sfiyat"
        sql += " FROM "
        sql += " " & FRM & "flistem AS M INNER JOIN"
        sql += " " & FRM & "flisted AS D ON M.a_id = D.a_fid"
        sql += " WHERE  (M.a_aktif = 'E')"
        If CheckBox1.Checked Then
            sql += " AND (M.a_subeid = " & Val(SBE) & ")"
        End If

        dt = SQL_Tablo_TXT(sql, "T")
        ' Unlike the stock section, this query is filtered by branch through the list header's
        ' a_subeid rather than through kitchens.
        If dt.Rows.Count = 0 Then GoTo sonfiyat
        sql = "DELETE FROM tbl_fliste"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_fliste (a_sid, a_sfiyat) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_sid, "
            sql += " @a_sfiyat "
            sql += " )"
            ' tbl_fliste is keyed on a_sid alone. For an item that appears in two active lists,
            ' the first row inserted is kept and the second insert fails. The Catch below is
            ' empty, so such failures give no beep.
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_sid", NULN(dt, i, "a_sid"))
                sqlKomutu.Parameters.AddWithValue("@a_sfiyat", NULD(dt, i, "a_sfiyat"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Label2.Text = "Fiyat Liste " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonfiyat:

        'GRUP1
        sql = ""
        ' Group-1 names come from stoktur, matched by name to the a_grup1 text of active MAMUL
        ' items that sit in a kitchen, optionally limited to the branch. Because the join is by
        ' name, a type whose name no item uses is not copied.
        sql = "SELECT  T.a_id, T.a_adi"
        sql += " FROM "
        sql += " " & FRM & "stoktur AS T INNER JOIN"
        sql += " " & FRM & "stok AS S ON T.a_adi = S.a_grup1 INNER JOIN"
        sql += " " & FRM & "men_urunmutfak ON S.a_id = " & FRM & "men_urunmutfak.a_sid INNER JOIN"
        sql += " " & FRM & "men_mutfak ON " & FRM & "men_urunmutfak.a_mid = " & FRM & "men_mutfak.a_id"
        ' This filter exists only for group 1. A row whose a_uyar is NULL is also excluded,
        ' because NULL <> 'Evet' is not true in SQL.
        sql += " WHERE (T.a_uyar <> 'Evet') "
        If CheckBox1.Checked Then
            sql += " AND (" & FRM & "men_mutfak.a_sube = " & Val(SBE) & ")"
        End If
        sql += " AND (S.a_akpas = 'Aktif') "
        sql += " AND (S.a_tur = 'MAMUL')"
        sql += " GROUP BY T.a_id, T.a_adi"
        ' HAVING drops types with an empty name after grouping. Grouping on T.a_id, T.a_adi yields
        ' one row per type however many items share it.
        sql += " HAVING (T.a_adi <> '') AND (COUNT(S.a_grup1) > 0)"
        ' The rows are inserted in name order; the local table is keyed on a_id, not on this
        ' order.
        sql += " ORDER BY T.a_adi"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo songrup1
        sql = "DELETE FROM tbl_grup1"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_grup1 (a_id, a_adi) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_adi "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Grup1 " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
songrup1:

        'GRUP2
        sql = ""
        ' Group 2 follows the group-1 pattern on stoktur1 and S.a_grup2, but without the a_uyar
        ' filter. It also carries the parent id a_gid alongside each type.
        sql = "SELECT  T.a_gid, T.a_id, T.a_adi"
        sql += " FROM "
        sql += " " & FRM & "stoktur1 AS T INNER JOIN"
        sql += " " & FRM & "stok AS S ON T.a_adi = S.a_grup2 INNER JOIN"
        sql += " " & FRM & "men_urunmutfak ON S.a_id = " & FRM & "men_urunmutfak.a_sid INNER JOIN"
        sql += " " & FRM & "men_mutfak ON " & FRM & "men_urunmutfak.a_mid = " & FRM & "men_mutfak.a_id"
        sql += " WHERE (S.a_akpas = 'Aktif') "
        If CheckBox1.Checked Then
            sql += " AND (" & FRM & "men_mutfak.a_sube = " & Val(SBE) & ")"
        End If
        sql += " AND (S.a_tur = 'MAMUL')"
        sql += " GROUP BY T.a_gid, T.a_id, T.a_adi"
        sql += " HAVING (T.a_adi <> '') AND (COUNT(S.a_grup2) > 0)"
        sql += " ORDER BY T.a_adi"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo songrup2
        sql = "DELETE FROM tbl_grup2"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            ' The source a_gid is stored as a_id1. Together with a_id, it forms the composite key
            ' of tbl_grup2, so the same a_id can be stored under different parents.
            sql = "INSERT INTO tbl_grup2 (a_id1, a_id, a_adi) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id1, "
            sql += " @a_id, "
            sql += " @a_adi "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id1", NULN(dt, i, "a_gid"))
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Grup2 " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next

songrup2:

        'GRUP3
        sql = ""
        ' Group 3 reads two parent ids, a_gid and a_gid1, from stoktur2 and matches names against
        ' S.a_grup3.
        sql = "SELECT  T.a_gid, T.a_gid1, T.a_id, T.a_adi"
        sql += " FROM "
        sql += " " & FRM & "stoktur2 AS T INNER JOIN"
        sql += " " & FRM & "stok AS S ON T.a_adi = S.a_grup3 INNER JOIN"
        sql += " " & FRM & "men_urunmutfak ON S.a_id = " & FRM & "men_urunmutfak.a_sid INNER JOIN"
        sql += " " & FRM & "men_mutfak ON " & FRM & "men_urunmutfak.a_mid = " & FRM & "men_mutfak.a_id"
        sql += " WHERE (S.a_akpas = 'Aktif') "
        If CheckBox1.Checked Then
            sql += " AND (" & FRM & "men_mutfak.a_sube = " & Val(SBE) & ")"
        End If
        sql += " AND (S.a_tur = 'MAMUL')"
        sql += " GROUP BY T.a_gid, T.a_gid1, T.a_id, T.a_adi"
        sql += " HAVING (T.a_adi <> '') AND (COUNT(S.a_grup3) > 0)"
        sql += " ORDER BY T.a_adi"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo songrup3
        sql = "DELETE FROM tbl_grup3"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_grup3 (a_id1, a_id2, a_id, a_adi) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id1, "
            sql += " @a_id2, "
            sql += " @a_id, "
            sql += " @a_adi "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                ' The parent ids map in order: a_gid goes to a_id1 and a_gid1 goes to a_id2. With
                ' a_id, they form the three-column key of tbl_grup3.
                sqlKomutu.Parameters.AddWithValue("@a_id1", NULN(dt, i, "a_gid"))
                sqlKomutu.Parameters.AddWithValue("@a_id2", NULN(dt, i, "a_gid1"))
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Grup3 " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
songrup3:

        'GRUP4
        sql = ""
        ' Group 4 carries three parent ids from stoktur3 and matches names against S.a_grup4.
        sql = "SELECT  T.a_gid, T.a_gid1, T.a_gid2, T.a_id, T.a_adi"
        sql += " FROM "
        sql += " " & FRM & "stoktur3 AS T INNER JOIN"
        sql += " " & FRM & "stok AS S ON T.a_adi = S.a_grup4 INNER JOIN"
        sql += " " & FRM & "men_urunmutfak ON S.a_id = " & FRM & "men_urunmutfak.a_sid INNER JOIN"
        sql += " " & FRM & "men_mutfak ON " & FRM & "men_urunmutfak.a_mid = " & FRM & "men_mutfak.a_id"
        sql += " WHERE (S.a_akpas = 'Aktif') "
        If CheckBox1.Checked Then
            sql += " AND (" & FRM & "men_mutfak.a_sube = " & Val(SBE) & ")"
        End If
        sql += " AND (S.a_tur = 'MAMUL')"
        sql += " GROUP BY T.a_gid, T.a_gid1, T.a_gid2, T.a_id, T.a_adi"
        sql += " HAVING (T.a_adi <> '') AND (COUNT(S.a_grup4) > 0)"
        sql += " ORDER BY T.a_adi"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo songrup4
        sql = "DELETE FROM tbl_grup4"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_grup4 (a_id1, a_id2, a_id3, a_id, a_adi) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id1, "
            sql += " @a_id2, "
            sql += " @a_id3, "
            sql += " @a_id, "
            sql += " @a_adi "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                ' The mapping is a_gid to a_id1, a_gid1 to a_id2 and a_gid2 to a_id3; these three
                ' and a_id form the key of tbl_grup4.
                sqlKomutu.Parameters.AddWithValue("@a_id1", NULN(dt, i, "a_gid"))
                sqlKomutu.Parameters.AddWithValue("@a_id2", NULN(dt, i, "a_gid1"))
                sqlKomutu.Parameters.AddWithValue("@a_id3", NULN(dt, i, "a_gid2"))
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Grup4 " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
songrup4:

        'MEKAN
        sql = ""
        ' Places are always limited to branch Val(SBE), whether or not CheckBox1 is checked, and
        ' are inserted in a_kod order.
        sql = "SELECT a_id, a_kod, a_adi,a_sira"
        sql += " FROM " & FRM & "men_masayer"
        sql += " WHERE a_sube = " & Val(SBE) & ""
        sql += " ORDER BY a_kod"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonmekan
        sql = "DELETE FROM tbl_mekan"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_mekan (a_id, a_kod, a_adi,a_sira) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_kod, "
            sql += " @a_adi ,"
            sql += " @a_sira "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_kod", NULA(dt, i, "a_kod"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                ' a_sira is read with NULN and goes into the int column a_sira of tbl_mekan.
                sqlKomutu.Parameters.AddWithValue("@a_sira", NULN(dt, i, "a_sira"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Mekanlar " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonmekan:

        'MASA
        sql = "SELECT " & FRM & "men_masa.a_id, " & FRM & "men_masa.a_kod, " & FRM & "men_masa.a_adi, " & FRM & "men_masa.a_yerid"
        sql += " FROM " & FRM & "men_masa INNER JOIN"
        sql += " " & FRM & "sube ON " & FRM & "men_masa.a_sube = " & FRM & "sube.a_id"
        sql += " WHERE (" & FRM & "sube.a_id = " & Val(SBE) & ")"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonmasa
        sql = "DELETE FROM tbl_masa"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_masa (a_id, a_kod, a_adi, a_mkid) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_kod, "
            sql += " @a_adi, "
            sql += " @a_mkid "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_kod", NULA(dt, i, "a_kod"))
                sqlKomutu.Parameters.AddWithValue("@a_adi", NULA(dt, i, "a_adi"))
                ' The source a_yerid is stored in the local column a_mkid. tbl_masa defines a_kod
                ' as NOT NULL nvarchar(30), so a longer code fails that row.
                sqlKomutu.Parameters.AddWithValue("@a_mkid", NULN(dt, i, "a_yerid"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Masalar " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonmasa:
        'ürünDetay
        sql = ""
        ' Product notes are copied for all rows, with no branch or item filter.
        sql = "SELECT a_sid, a_not"
        sql += " FROM " & FRM & "men_urundetay"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonurundetay
        sql = "DELETE FROM tbl_urundetay"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO tbl_urundetay (a_sid, a_not) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_sid, "
            sql += " @a_not "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_sid", NULN(dt, i, "a_sid"))
                ' tbl_urundetay is keyed on (a_sid, a_not) with a_not as nvarchar(50). A repeated
                ' pair or a note longer than 50 characters fails only that row.
                sqlKomutu.Parameters.AddWithValue("@a_not", NULA(dt, i, "a_not"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Ürün Detayları " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonurundetay:

        'SELECT MENU ANA
        sql = ""
        ' The three selectable-menu tables that follow are copied whole, with no branch filter.
        ' The local tables keep the source names without the FRM prefix.
        sql = "SELECT a_id "
        sql += " FROM " & FRM & "men_smenu"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonsecmenu
        sql = "DELETE FROM men_smenu"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO men_smenu (a_id ) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Seçmeli Menü Ana " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonsecmenu:

        'SELECT MENU GRUP
        sql = ""
        ' men_smenugrp is keyed locally on (a_id, a_gadi), so each source pair must be unique to
        ' be stored.
        sql = "SELECT a_id, a_gadi, a_mik "
        sql += " FROM " & FRM & "men_smenugrp"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonsecmenugrp
        sql = "DELETE FROM men_smenugrp"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO men_smenugrp (a_id, a_gadi, a_mik) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_gadi, "
            sql += " @a_mik "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_gadi", NULA(dt, i, "a_gadi"))
                sqlKomutu.Parameters.AddWithValue("@a_mik", NULD(dt, i, "a_mik"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Seçmeli Menü Grup " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonsecmenugrp:

        'SELECT MENU STOK
        sql = ""
        ' Menu stock rows are keyed locally on (a_id, a_gadi, a_sid). a_mik is read with NULD for
        ' the float column.
        sql = "SELECT a_id, a_gadi, a_sid, a_mik "
        sql += " FROM " & FRM & "men_smenugstok"
        dt = SQL_Tablo_TXT(sql, "T")
        If dt.Rows.Count = 0 Then GoTo sonsecmenustok
        sql = "DELETE FROM men_smenugstok"
        Try
            sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
            sqlKomutu.CommandTimeout = 0
            etki = sqlKomutu.ExecuteNonQuery()
        Catch ex As Exception
            Beep()
        End Try
        For i = 0 To dt.Rows.Count - 1
            sql = "INSERT INTO men_smenugstok (a_id, a_gadi, a_sid, a_mik) "
            sql += " VALUES "
            sql += " ("
            sql += " @a_id, "
            sql += " @a_gadi, "
            sql += " @a_sid, "
            sql += " @a_mik "
            sql += " )"
            Try
                sqlKomutu = New SqlCeCommand(sql, sqlBaglantisi)
                sqlKomutu.Parameters.AddWithValue("@a_id", NULN(dt, i, "a_id"))
                sqlKomutu.Parameters.AddWithValue("@a_gadi", NULA(dt, i, "a_gadi"))
                sqlKomutu.Parameters.AddWithValue("@a_sid", NULN(dt, i, "a_sid"))
                sqlKomutu.Parameters.AddWithValue("@a_mik", NULD(dt, i, "a_mik"))
                sqlKomutu.CommandTimeout = 0
                etki = sqlKomutu.ExecuteNonQuery()
            Catch ex As Exception
                Beep()
            End Try
            Label2.Text = "Seçmeli Menü Stok " & i + 1 & " / " & dt.Rows.Count
            Label2.Refresh()
        Next
sonsecmenustok:


        ' The connection is closed and disposed only after the last section, and the completion
        ' message is shown afterwards. It appears even when individual statements have beeped.
        sqlBaglantisi.Close()
        sqlBaglantisi.Dispose()

        System.Windows.Forms.Cursor.Current = Cursors.Default
        MsgBox("İşlem Tamamlandı")

    End Sub

    ''' <summary>
    ''' Asks for confirmation first; answering No leaves before the engine is created, so the file
    ''' is not touched.
    ''' </summary>
    Sub onar_db()

        Dim sql As String = ""

        Select Case MsgBox("SQL Server Üzerinde Onarım Uygulanacaktır.", MsgBoxStyle.YesNo, "Dikkat")
            Case MsgBoxResult.No
                Exit Sub
        End Select

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim Engine As SqlCeEngine = New SqlCeEngine(B_SQL)
        Try
            ' Passing Nothing as the connection string makes the engine repair the database named
            ' by its own B_SQL string. RecoverCorruptedRows asks the engine to keep rows it can
            ' recover.
            Engine.Repair(Nothing, RepairOption.RecoverCorruptedRows)
        Catch err As Exception
            ' On failure, the cursor is reset and the error text is shown instead of the
            ' completion message.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(err.Message)
            Exit Sub
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
        MsgBox("İşlem Tamamlandı")

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the file, creates an empty database and defines every
    ''' local table used by senkron_db. Answering No leaves before anything is deleted.
    ''' </summary>
    Sub olustur_db()

        Dim sql As String = ""

        Select Case MsgBox("SQL Server Üzerinde Varolan Tüm veriler silinecektir.", MsgBoxStyle.YesNo, "Dikkat")
            Case MsgBoxResult.No
                Exit Sub
        End Select
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            ' File.Delete does nothing when the file is missing. If the delete or the creation
            ' fails, the cursor is reset, the message is shown and the tables are not created.
            File.Delete(DB_YOL)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' SqlCeEngine.CreateDatabase fails if the file already exists, which is why the deletion
        ' above must succeed first. If it fails, the method stops before any table is defined.
        Dim Engine As SqlCeEngine = New SqlCeEngine(B_SQL)
        Try
            Engine.CreateDatabase()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try

        'Firma Bilgileri
        sql = "CREATE TABLE [men_tanim] ("
        sql += " [a_alan]   [nvarchar] (30) NOT NULL ,"
        sql += " [a_deger]  [nvarchar] (200) NULL ,"
        sql += " CONSTRAINT [PK_men_tanim] PRIMARY KEY  "
        sql += " ("
        sql += " [a_alan]"
        sql += " ) "
        sql += " ) "
        ' Each CREATE TABLE is issued separately through SQL_KOS, so one statement does not depend
        ' on another having been sent.
        SQL_KOS(sql, False)


        'Secimli Menu
        sql = "CREATE TABLE [men_smenu] ("
        sql += " [a_id]    [int] NOT NULL ,"
        sql += " CONSTRAINT [PK_men_smenu] PRIMARY KEY  "
        sql += " ("
        sql += " [a_id]"
        sql += " ) "
        sql += " ) "
        SQL_KOS(sql, False)

        ' The composite key (a_id, a_gadi) allows several named groups per menu id. The sync's
        ' inserts must respect it.
        sql = "CREATE TABLE [men_smenugrp] ("
        sql += " [a_id]     [int] NOT NULL ,"
        sql += " [a_gadi]   [nvarchar] (100) NOT NULL ,"
        sql += " [a_mik]    [float] NULL ,"
        sql += " CONSTRAINT [PK_men_smenugrp] PRIMARY KEY  "
        sql += " ("
        sql += " [a_id], "
        sql += " [a_gadi] "
        sql += " ) "
        sql += " ) "
        SQL_KOS(sql, False)

        sql = "CREATE TABLE [men_smenugstok] ("
        sql += " [a_id]     [int] NOT NULL ,"
        sql += " [a_gadi]   [nvarchar] (100) NOT NULL ,"
        sql += " [a_sid]    [int] NOT NULL ,"
        sql += " [a_mik]    [float] NULL ,"
        sql += " CONSTRAINT [PK_men_smenugstok] PRIMARY KEY "
        sql += " ("
        sql += " [a_id], "
        sql += " [a_gadi], "
        sql += " [a_sid] "
        sql += " ) "
        sql += " ) "
        SQL_KOS(sql, False)

        sql = ""
        ' Keyed on (a_mid, a_sira), so the same a_sira value may repeat under different a_mid
        ' values but not within one.
        sql = "CREATE TABLE [tbl_adisyon] ("
        sql += " [a_mid]       [int] NOT NULL ,"
        sql += " [a_sira]      [int] NOT NULL ,"
        sql += " [a_sid]       [int] NULL ,"
        sql += " [a_yildiz]    [nvarchar] (10) NULL ,"
        sql += " [a_adet]      [int] NULL ,"
        sql += " [a_porsiyon]  [float] NULL ,"
        sql += " [a_mik]       [float] NULL ,"
        sql += " [a_brf]       [float] NULL ,"
        sql += " [a_tut]       [float] NULL ,"
        sql += " [a_tarih]     [datetime] NULL ,"
        sql += " [a_saat]      [datetime] NULL ,"
        sql += " [a_userid]    [int] NULL ,"
        sql += " [a_not]       [nvarchar] (100) NULL ,"
        sql += " [a_master_id] [int] NULL ,"
        sql += " CONSTRAINT [PK_tbl_adisyon] PRIMARY KEY "
        sql += " ("
        sql += " [a_mid],"
        sql += " [a_sira]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        ' Column names, order and sizes match the senkron_db stock INSERT. a_kod is NOT NULL
        ' nvarchar(30), and a_id alone is the key.
        sql = "CREATE TABLE [tbl_stok] ("
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_kod]     [nvarchar] (30) NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " [a_birim]   [nvarchar] (10) NULL ,"
        sql += " [a_barkod]  [nvarchar] (30) NULL ,"
        sql += " [a_okod]    [nvarchar] (50) NULL ,"
        sql += " [a_sisk]    [float] NULL ,"
        sql += " [a_sakdvor] [float] NULL ,"
        sql += " [a_sfiyat]  [float] NULL ,"
        sql += " [a_grup1]   [nvarchar] (100) NULL ,"
        sql += " [a_grup2]   [nvarchar] (100) NULL ,"
        sql += " [a_grup3]   [nvarchar] (100) NULL ,"
        sql += " [a_grup4]   [nvarchar] (100) NULL ,"
        sql += " [a_miktar]  [float] NULL ,"
        sql += " CONSTRAINT [PK_tbl_stok] PRIMARY KEY "
        sql += " ("
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        ' a_kod is nvarchar(10) and a_sifre is NOT NULL nvarchar(30); these sizes bound what the
        ' user sync can store.
        sql = "CREATE TABLE [tbl_user] ("
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_kod]     [nvarchar] (10) NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " [a_sifre]   [nvarchar] (30) NOT NULL ,"
        sql += " CONSTRAINT [PK_tbl_user] PRIMARY KEY "
        sql += " ("
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = "DROP TABLE tbl_masa"
        SQL_KOS(sql, False)
        sql = ""
        ' a_mkid holds the source a_yerid during sync. a_kod is NOT NULL nvarchar(30).
        sql = "CREATE TABLE [tbl_masa] ("
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_mkid]    [int] NULL ,"
        sql += " [a_kod]     [nvarchar] (30) NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " CONSTRAINT [PK_tbl_masa] PRIMARY KEY "
        sql += " ("
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = "DROP TABLE tbl_mekan"
        SQL_KOS(sql, False)
        sql = ""
        sql = "CREATE TABLE [tbl_mekan] ("
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_kod]     [nvarchar] (30) NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " [a_sira]    [int] NULL ,"
        sql += " CONSTRAINT [PK_tbl_mekan] PRIMARY KEY "
        sql += " ("
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        ' Group-level tables grow one key column per level: group 1 is keyed on a_id, and each
        ' deeper level prepends its parent ids.
        sql = "CREATE TABLE [tbl_grup1] ("
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " CONSTRAINT [PK_grup1] PRIMARY KEY "
        sql += " ("
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        ' The key (a_id1, a_id) lets one a_id appear under several parent ids.
        sql = "CREATE TABLE [tbl_grup2] ("
        sql += " [a_id1]     [int] NOT NULL ,"
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " CONSTRAINT [PK_grup2] PRIMARY KEY "
        sql += " ("
        sql += " [a_id1],"
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        sql = "CREATE TABLE [tbl_grup3] ("
        sql += " [a_id1]     [int] NOT NULL ,"
        sql += " [a_id2]     [int] NOT NULL ,"
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " CONSTRAINT [PK_grup3] PRIMARY KEY "
        sql += " ("
        sql += " [a_id1],"
        sql += " [a_id2],"
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        sql = ""
        sql = "CREATE TABLE [tbl_grup4] ("
        sql += " [a_id1]     [int] NOT NULL ,"
        sql += " [a_id2]     [int] NOT NULL ,"
        sql += " [a_id3]     [int] NOT NULL ,"
        sql += " [a_id]      [int] NOT NULL ,"
        sql += " [a_adi]     [nvarchar] (100) NULL ,"
        sql += " CONSTRAINT [PK_grup4] PRIMARY KEY "
        sql += " ("
        sql += " [a_id1],"
        sql += " [a_id2],"
        sql += " [a_id3],"
        sql += " [a_id]"
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        ' Both columns are NOT NULL and together form the key, so one item can carry several
        ' different notes.
        sql = "CREATE TABLE [tbl_urundetay] ("
        sql += " [a_sid]    [int]   NOT NULL ,"
        sql += " [a_not]    [nvarchar] (50) NOT NULL ,"
        sql += " CONSTRAINT [PK_urundetay] PRIMARY KEY "
        sql += " ("
        sql += " [a_sid], "
        sql += " [a_not] "
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        ' Keyed on a_sid alone: one price per item id.
        sql = "CREATE TABLE [tbl_fliste] ("
        sql += " [a_sid]    [int]   NOT NULL ,"
        sql += " [a_sfiyat] [float] NULL ,"
        sql += " CONSTRAINT [PK_fliste] PRIMARY KEY "
        sql += " ("
        sql += " [a_sid] "
        sql += " )"
        sql += " )"
        SQL_KOS(sql, False)

        ' The cursor is reset after the last CREATE. Unlike the other two procedures, no
        ' completion message follows.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The link label and the picture beside it both start the rebuild, including its confirmation
    ''' prompt.
    ''' </summary>
    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        olustur_db()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        olustur_db()
    End Sub

    ''' <summary>
    ''' Both controls in this pair start the repair, with its own confirmation prompt.
    ''' </summary>
    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        onar_db()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        onar_db()
    End Sub

    ''' <summary>
    ''' Handles LinkClicked with an EventArgs parameter, which Visual Basic's relaxed delegate
    ''' conversion accepts. The form is closed and then disposed.
    ''' </summary>
    Private Sub LinkLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel4.LinkClicked
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both this picture and LinkLabel3 start the sync; there is no confirmation before local
    ''' tables are cleared.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        senkron_db()
    End Sub

    Private Sub LinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel3.Click
        senkron_db()
    End Sub

    ''' <summary>
    ''' Shows DB_YOL, the file path that olustur_db deletes and recreates.
    ''' </summary>
    Private Sub sqldb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = DB_YOL
    End Sub
End Class
