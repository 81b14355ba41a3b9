' Lets the user edit connection and device settings that persist in an eleven-line connect.ini in
' the working folder and also live in shared variables such as TOSEL, WS_YOL and DB_YOL. On load,
' each file line is read in a fixed order into its variable and its text box. On save, the boxes
' are written back in the same order and the variables are updated. The load, save and
' default-writing blocks must keep one line order, or values shift into the wrong setting.
Imports System.IO

Public Class Bag_Ayar
    ''' <summary>
    ''' Closes without writing the file, so edits made on the form are dropped.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Val gives 0 for empty or non-numeric text, so "abc" or "" becomes "1" before saving.
        If Val(TextBox9.Text) = 0 Then TextBox9.Text = "1"
        ' False truncates any existing connect.ini, so the whole file is rewritten from the eleven
        ' boxes.
        Dim writer As New StreamWriter("connect.ini", False)
        writer.WriteLine(TextBox1.Text) : writer.WriteLine(TextBox2.Text)
        writer.WriteLine(TextBox3.Text) : writer.WriteLine(TextBox4.Text)
        writer.WriteLine(CMB_SQL_CON.Text) : writer.WriteLine(TextBox5.Text)
        writer.WriteLine(TextBox6.Text) : writer.WriteLine(TextBox7.Text)
        ' The saved value is numeric, so "2x" is written as 2.
        writer.WriteLine(TextBox8.Text) : writer.WriteLine(Val(TextBox9.Text))
        writer.WriteLine(TextBox10.Text)
        writer.Close()
        ' The shared variables change only after the file is closed, so a write error leaves them
        ' as they were.
        TOSEL = Val(TextBox1.Text) : TOCOM = Val(TextBox2.Text)
        FL_YOL = TextBox3.Text : WS_YOL = TextBox4.Text : SQL_TUR = CMB_SQL_CON.Text
        PDA_AD = TextBox5.Text : FRM = TextBox6.Text : PER = TextBox7.Text : SBE = TextBox8.Text
        METRIK = Val(TextBox9.Text)
        DB_YOL = TextBox10.Text
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Bag_Ayar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oku As String = ""
        Try
            Using reader As New StreamReader("connect.ini")
                oku = reader.ReadLine
                ' In Visual Basic an empty string equals Nothing, so a blank line, like a missing
                ' line at the end of the file, leaves the variable and its box unchanged. The
                ' colon makes both assignments depend on the If.
                If oku <> Nothing Then TOSEL = Val(Trim(oku)) : TextBox1.Text = TOSEL
                oku = reader.ReadLine
                If oku <> Nothing Then TOCOM = Val(Trim(oku)) : TextBox2.Text = TOCOM
                oku = reader.ReadLine
                If oku <> Nothing Then FL_YOL = Trim(oku) : TextBox3.Text = FL_YOL
                oku = reader.ReadLine
                If oku <> Nothing Then WS_YOL = Trim(oku) : TextBox4.Text = WS_YOL
                oku = reader.ReadLine
                If oku <> Nothing Then SQL_TUR = Trim(oku) : CMB_SQL_CON.Text = SQL_TUR
                oku = reader.ReadLine
                If oku <> Nothing Then PDA_AD = Trim(oku) : TextBox5.Text = PDA_AD
                oku = reader.ReadLine
                If oku <> Nothing Then FRM = Trim(oku) : TextBox6.Text = FRM
                oku = reader.ReadLine
                If oku <> Nothing Then PER = Trim(oku) : TextBox7.Text = PER
                oku = reader.ReadLine
                If oku <> Nothing Then SBE = Trim(oku) : TextBox8.Text = SBE
                oku = reader.ReadLine
                If oku <> Nothing Then METRIK = Val(Trim(oku)) : TextBox9.Text = METRIK
                oku = reader.ReadLine
                If oku <> Nothing Then DB_YOL = Trim(oku) : TextBox10.Text = DB_YOL

                ' The Using block would close the reader anyway.
                reader.Close()
            End Using
        Catch ex As Exception
            ' Any failure while reading, such as a missing file, rewrites connect.ini with
            ' defaults in the same eleven-line order.
            Dim dosya As New StreamWriter("connect.ini", False)
            dosya.WriteLine("6")
            dosya.WriteLine("3")
            dosya.WriteLine("\\ena-pc\data\veri1\")
            dosya.WriteLine("http://192.168.2.205/Service.asmx")
            dosya.WriteLine("WEB")
            dosya.WriteLine("PDA1")
            dosya.WriteLine("tbl_001_")
            dosya.WriteLine("tbl_001_01_")
            dosya.WriteLine("1")
            dosya.WriteLine("1")
            dosya.WriteLine("\My Documents\resto.sdf")
            dosya.Close()
            ' Only the shared variables get the defaults here. The text boxes keep their designer
            ' values.
            TOSEL = 6
            TOCOM = 3
            FL_YOL = "\\ena-pc\data\veri1\"
            WS_YOL = "http://192.168.2.205/Service.asmx"
            SQL_TUR = "WEB"
            PDA_AD = "PDA1"
            FRM = "tbl_001_"
            PER = "tbl_001_01_"
            SBE = "1"
            METRIK = 1
            DB_YOL = "\My Documents\resto.sdf"

        End Try
    End Sub

    ''' <summary>
    ''' Resets the scrolled panel to its top position.
    ''' </summary>
    Private Sub Scrool1_XBasa_Al(ByVal sender As Object) Handles Scrool1.XBasa_Al
        Panel1.Top = 0
    End Sub

    Private Sub Scrool1_XYon_Degis(ByVal sender As Object, ByVal Yon As String) Handles Scrool1.XYon_Degis
        ' Each event moves the panel by 10 pixels. "DW" raises Top, "UP" lowers it, and any other
        ' value is ignored.
        If Yon = "DW" Then Panel1.Top = Panel1.Top + 10
        If Yon = "UP" Then Panel1.Top = Panel1.Top - 10
    End Sub
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' Shows Klavye1 and sets its TXBOX to this box. The handlers below repeat this for each
        ' edited box.
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox1
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox2
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox3
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox4
    End Sub

    Private Sub Panel2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.GotFocus

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sorgu As String
        Dim dt As DataTable

        sorgu = "" : dt = New DataTable
        ' The version check runs only when the connection type is "WEB" and the URL box is not
        ' blank.
        If CMB_SQL_CON.Text <> "WEB" Then MessageBox.Show("Sadece Web İçin") : Exit Sub
        If Trim(TextBox4.Text) = "" Then MessageBox.Show("Web Servis URL Boş Olamaz.") : Exit Sub
        ' This sets the shared URL and type from the form before the query, so they change even if
        ' the settings are never saved.
        WS_YOL = TextBox4.Text
        SQL_TUR = CMB_SQL_CON.Text
        sorgu = "@versiyon kac"
        dt = SQL_Tablo_WEB(sorgu, "T")
        ' Shows the value NULA returns for the first row's versiyon column of the returned table.
        MessageBox.Show("Web Servis Versiyonu : " & NULA(dt, 0, "versiyon"))
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox5
    End Sub

    Private Sub TextBox6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox6
    End Sub

    Private Sub TextBox7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox7
    End Sub

    Private Sub TextBox8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox8
    End Sub
    Private Sub TextBox9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox9
    End Sub

    Private Sub TextBox10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.GotFocus
        Klavye1.Visible = True : Klavye1.TXBOX = TextBox10
    End Sub
End Class
