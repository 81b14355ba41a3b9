''' <summary>
''' Login form for the program. On load it copies settings from connect.ini into shared globals,
''' creating the file with default values if it cannot be read, and then builds the connection
''' string B_SQL from the database path. Button5 takes the code typed into TextBox1, looks it up in
''' tbl_user, and calls Ulusal_test to check that numbers and dates survive a round trip through the
''' database. Only after both pass does it set PERSON_ID and open Ana_Menu. The other links and
''' pictures open settings forms modally and show the login form again once they close.
''' </summary>
Public Class Giris

    ''' <summary>
    ''' Opens hak non-modally, so the login form stays usable while it is open.
    ''' </summary>
    Private Sub LinkLabel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel7.Click
        Dim frm As hak = New hak
        frm.Show()
    End Sub

    Private Sub Giris_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim SLINE As String = ""
        Dim DBSL As String = ""
        Dim CF As String = ""
        Dim SYS As Integer = 0
        Dim SYKOD As String
        Dim ATI As Integer = 0
        Dim AYOL As String = ""
        Dim TBL01 As New DataTable


        ' Default values, kept whenever the matching ini line is absent.
        PDA_AD = ""
        PDA_MAX = 0
        FRM = ""
        PER = ""
        TOSEL = 6
        TOCOM = 3

        If DEMO Then
            LinkLabel7.Text = "TalriNo Adisyon -DEMO-"
        End If


        Try
            'INIFILE
            Using RF As New System.IO.StreamReader("connect.ini")
                SLINE = RF.ReadLine
                ' In VB, comparing a string with Nothing treats Nothing as an empty string. A
                ' blank line therefore counts as missing and leaves the earlier value in place.
                ' Val returns 0 for non-numeric text.
                If SLINE <> Nothing Then
                    TOSEL = Val(Trim(SLINE)) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    TOCOM = Val(Trim(SLINE)) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    FL_YOL = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    WS_YOL = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    SQL_TUR = Trim(SLINE) : End If

                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    PDA_AD = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    FRM = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    PER = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    SBE = Trim(SLINE) : End If
                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    METRIK = Val(Trim(SLINE)) : End If

                SLINE = RF.ReadLine
                If SLINE <> Nothing Then
                    DB_YOL = Trim(SLINE) : End If

                RF.Close()
            End Using
            'INIFILE

        Catch ex As Exception
            'INIFILE
            Dim newFile As New System.IO.StreamWriter("connect.ini", False)
            newFile.WriteLine("6")
            newFile.WriteLine("3")
            newFile.WriteLine("\\host1.example\data\veri1\")
            newFile.WriteLine("http://192.168.2.205/Service.asmx")
            newFile.WriteLine("WEB")
            newFile.WriteLine("PDA1")
            newFile.WriteLine("tbl_001_")
            newFile.WriteLine("tbl_001_01_")
            newFile.WriteLine("1")
            newFile.WriteLine("1")
            newFile.WriteLine("\My Documents\resto.sdf")
            newFile.Close()

            TOSEL = 6
            TOCOM = 3
            FL_YOL = "\\host1.example\data\veri1\"
            WS_YOL = "http://192.168.2.205/Service.asmx"
            SQL_TUR = "WEB"
            PDA_AD = "PDA1"
            FRM = "tbl_001_"
            PER = "tbl_001_01_"
            SBE = "1"
            METRIK = 1
            DB_YOL = "\My Documents\resto.sdf"
            'INIFILE

        End Try
        ' A scale of 0 would move the logo to the origin, so it is forced to 1. For example, with
        ' METRIK 2 a Left of 20 becomes 40.
        If METRIK = 0 Then METRIK = 1

        PictureBox1.Left = PictureBox1.Left * METRIK
        PictureBox1.Top = PictureBox1.Top * METRIK

        Cursor.Current = System.Windows.Forms.Cursors.Default

        ' An empty path in the ini still gets a usable fallback here, because the catch block only
        ' runs when reading fails.
        If DB_YOL = "" Then
            DB_YOL = "\My Documents\resto.sdf"
        End If

        If FL_YOL = "" Then
            FL_YOL = "\\host2.example\data\veri1\"
        End If

        B_SQL = ""
        ' Connection string for the local .sdf database, opened in shared-read mode. It is built
        ' only after DB_YOL has its final value.
        B_SQL = "Persist Security Info = False; Data Source = '" + DB_YOL + "';"

        B_SQL += "Password = ''; File Mode = 'shared read'; "
        B_SQL += "Max Database Size = 256; Max Buffer Size = 1024"
        KeyPad1.TX = TextBox1

    End Sub

    Private Sub Giris_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Up Then
        End If
        If e.KeyCode = Windows.Forms.Keys.Down Then

        End If
        If e.KeyCode = Windows.Forms.Keys.Left Then

        End If
        If e.KeyCode = Windows.Forms.Keys.Right Then

        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then

        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus

    End Sub


    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Disposing the login form closes it.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Login handler. It reads the guest count setting first, then looks up the user by the typed
    ''' code.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim YAZ_HATA As Integer = 0
        Dim dbsql As String = ""
        Dim TBL01 As New DataTable

        'KİŞİ SAYISI
        dbsql = "SELECT a_alan, a_deger"
        dbsql += " FROM men_tanim"
        dbsql += " WHERE a_alan = 'a_kisisay'"
        TBL01 = SQL_TABLO(dbsql, "T")
        ' The value is read from the first row of the a_kisisay setting and converted to a number
        ' with Val.
        PRM_Kisi_Sayisi = Val(Trim(NULA(TBL01, 0, "a_deger")))
        'KİŞİ SAYISI 

        dbsql = "SELECT a_id, a_kod, a_adi, a_sifre"
        dbsql += " FROM tbl_user"
        ' Doubling single quotes keeps a typed apostrophe inside the SQL literal, so it is matched
        ' as part of the code.
        dbsql += " WHERE a_kod = '" + TextBox1.Text.Replace("'", "''") + "'"
        dbsql += " ORDER BY a_adi"
        TBL01 = SQL_TABLO(dbsql, "T")
        ' An unknown code clears the box and stops before the regional check or the menu.
        If TBL01.Rows.Count = 0 Then
            MsgBox("Hatalı Kullanıcı Kodu", MsgBoxStyle.OkOnly, "Uyarı")
            TextBox1.Text = ""
            Exit Sub
        End If

        ' A failed regional check stops the login but keeps the typed code.
        If Ulusal_test() = False Then Exit Sub

        TextBox1.Text = ""
        ' The user id is taken from the first matching row.
        PERSON_ID = NULN(TBL01, 0, "a_id")

        Dim frm As Ana_Menu = New Ana_Menu
        ' The menu opens modally, and the login form is shown again when it closes.
        frm.ShowDialog()
        Me.Show()
    End Sub


    ''' <summary>
    ''' Returns False when a test row cannot be read back after a number insert or a date insert.
    ''' Each failure shows its own message.
    ''' </summary>
    Function Ulusal_test() As Boolean
        Dim dbsql As String = ""
        Dim TBL01 As New DataTable
        Dim ftbl01 As String = ""
        Dim nk As Double = 0

        dbsql = ""
        ' The scratch table is created on every call, before it is emptied and written to.
        dbsql = "CREATE TABLE [tbl_test] ("
        dbsql += " [a_id]      [int] NOT NULL ,"
        dbsql += " [a_sayi]    [float] NULL ,"
        dbsql += " [a_tarih]   [datetime] NULL ,"
        dbsql += " CONSTRAINT [PK_tbl_test] PRIMARY KEY "
        dbsql += " ("
        dbsql += " [a_id]"
        dbsql += " )"
        dbsql += " )"
        SQL_KOS(dbsql, False)

        '--------------------KAYIT SİL------------------------
        dbsql = ""
        dbsql = "DELETE "
        dbsql += " FROM tbl_test"
        SQL_KOS(dbsql, False)

        ' The number is joined with &, which formats it using the current culture. If the decimal
        ' separator is a comma, the statement receives 3,14 as two values for a single column. The
        ' row is then not stored and the query below finds nothing.
        nk = 3.14
        dbsql = "INSERT INTO tbl_test (a_id, a_sayi, a_tarih)"
        dbsql += " VALUES  "
        dbsql += " ( "
        dbsql += " 1 ,"
        dbsql += " " & nk & " ,"
        dbsql += " '01.01.2011' "
        dbsql += " ) "
        SQL_KOS(dbsql, False)
        dbsql = ""
        dbsql = "SELECT a_id, a_sayi, a_tarih "
        dbsql += " FROM tbl_test"
        dbsql += " WHERE a_id = 1"
        TBL01 = SQL_TABLO(dbsql, "T")
        If TBL01.Rows.Count = 0 Then
            MessageBox.Show("Ulusal Ayarlarınızı Kontrol Ediniz. [3.14 Nokta Virgül 3,14]")
            Return False
        End If

        '--------------------KAYIT SİL------------------------
        dbsql = ""
        dbsql = "DELETE "
        dbsql += " FROM tbl_test"
        SQL_KOS(dbsql, False)

        dbsql = "INSERT INTO tbl_test (a_id, a_sayi, a_tarih)"
        dbsql += " VALUES  "
        dbsql += " ( "
        dbsql += " 1 ,"
        dbsql += " 1 ,"
        ' The date comes from the device's short date format and is converted by DateTr2en. The
        ' row is only stored if the database accepts the resulting text.
        dbsql += " '" + DateTr2en(Now.ToShortDateString()) + "' "
        dbsql += " ) "
        SQL_KOS(dbsql, False)
        dbsql = ""
        dbsql = "SELECT a_id, a_sayi, a_tarih "
        dbsql += " FROM tbl_test"
        dbsql += " WHERE a_id = 1"
        TBL01 = SQL_TABLO(dbsql, "T")
        If TBL01.Rows.Count = 0 Then
            MessageBox.Show("Ulusal Ayarlarınızı Kontrol Ediniz. [31.12.2011 Tarih]")
            Return False
        End If

        Return True

    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As sqldb = New sqldb
        frm.Show()
    End Sub

    Private Sub LinkLabel1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Dim frm As sqldb = New sqldb
        ' Opens sqldb modally and shows the login form again when it closes. PictureBox5 does the
        ' same.
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Dim frm As sqldb = New sqldb
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        ' Opens Bag_Ayar modally and shows the login form again when it closes. PictureBox4 does
        ' the same.
        Dim frm As Bag_Ayar = New Bag_Ayar
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Dim frm As Bag_Ayar = New Bag_Ayar
        frm.ShowDialog()
        Me.Show()
    End Sub
End Class
