''' <summary>
''' Main menu form whose picture boxes and link labels come in pairs, each pair opening the same
''' modal dialog (AdisyonON, AdisyonOFF, sqldb or Masa_Tasi) or closing the form, while PictureBox4
''' and LinkLabel5 pop up ContextMenu2. On load it shows the active data-source path and reads row
''' a_id = 1 of men_tanim into GRUP_YUK_DT, then sets YuklemeSirasi; both are declared outside this
''' class. Button1 reads tbl_user over its own connection and shows each a_adi in a message box.
''' </summary>
Public Class Ana_Menu

    ''' <summary>
    ''' Each handler pair does the same thing. ShowDialog blocks until the dialog closes, and only
    ''' then does Me.Show run to bring the menu back.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim frm As New AdisyonON
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        Dim frm As New AdisyonON
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim frm As New sqldb
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub LinkLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel4.Click
        Dim frm As New sqldb
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ' Close followed by Dispose ends this form, and the link label handler below does the
        ' same.
        Close() : Dispose()
    End Sub

    Private Sub LinkLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel6.LinkClicked
        Close() : Dispose()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Dim frm As New AdisyonOFF
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub LinkLabel1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Dim frm As New AdisyonOFF
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim frm As New Masa_Tasi
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub LinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel3.Click
        Dim frm As New Masa_Tasi
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ContextMenu2.Show(PictureBox4, New Point(1, 1))
    End Sub

    Private Sub LinkLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel5.Click
        ' The popup is anchored at point (1,1) inside PictureBox4 even when the label is clicked,
        ' so both entries open the menu in the same place.
        ContextMenu2.Show(PictureBox4, New Point(1, 1))
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim frm As New Masa_Tasi
        frm.ShowDialog()
        Me.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click

    End Sub

    Private Sub Ana_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the exact value "FILE" selects FL_YOL, and any other SQL_TUR value shows WS_YOL.
        If SQL_TUR = "FILE" Then Label2.Text = FL_YOL Else Label2.Text = WS_YOL

        Dim SqlSTR As String = ""
        SqlSTR = "SELECT a_id, a_sgrup1, a_sgrup2, a_sgrup3, a_sgrup4 "
        ' FRM is put in front of the table name, so the query reads whichever men_tanim table that
        ' prefix selects.
        SqlSTR = SqlSTR & " FROM " & FRM & "men_tanim "
        SqlSTR = SqlSTR & " WHERE a_id = 1"

        GRUP_YUK_DT = SQL_Tablo_TXT(SqlSTR, "T")

        ' YuklemeSirasi becomes the number of leading group columns that hold a real value. The
        ' checks stop at the first column that is blank after trimming or equals "Tümü". For
        ' example, a_sgrup1 = "X" and a_sgrup2 = "" gives 1. A blank a_sgrup1 gives 0 even when
        ' later columns are filled.
        If Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup1")) = "" Or Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup1")) = "Tümü" Then YuklemeSirasi = 0 : Exit Sub
        If Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup2")) = "" Or Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup2")) = "Tümü" Then YuklemeSirasi = 1 : Exit Sub
        If Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup3")) = "" Or Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup3")) = "Tümü" Then YuklemeSirasi = 2 : Exit Sub
        If Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup4")) = "" Or Trim(NULA(GRUP_YUK_DT, 0, "a_sgrup4")) = "Tümü" Then YuklemeSirasi = 3 : Exit Sub

        ' This line is reached only when all four columns passed, so the result is 4.
        YuklemeSirasi = 4


    End Sub

    Private Sub Label2_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.ParentChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim myDataSet As New DataSet
        Dim tbl_pagetur As DataTable
        ' This connection does not go through SQL_Tablo_TXT, so its target stays fixed and does
        ' not follow SQL_TUR.
        Dim cn As New System.Data.SqlClient.SqlConnection("Data Source=203.0.113.15;Initial Catalog=lannolix;Integrated Security=SSPI;User ID=OFIS\Kullanici;Password=YOUR_PASSWORD;")

        tbl_pagetur = New DataTable()
        Dim i As Integer = 0

        Try
            ' If the open fails, a message is shown and nothing is queried.
            cn.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        da = New System.Data.SqlClient.SqlDataAdapter("SELECT a_id, a_kod, a_adi FROM tbl_user", cn)
        Try

            ' In ADO.NET a CommandTimeout of 0 means the fill waits with no time limit.
            da.SelectCommand.CommandTimeout = 0
            da.Fill(myDataSet, "TABLO")
            myDataSet.Tables("TABLO").DefaultView.AllowDelete = True
            myDataSet.Tables("TABLO").DefaultView.AllowNew = True
            myDataSet.Tables("TABLO").DefaultView.AllowEdit = True
            tbl_pagetur = myDataSet.Tables("TABLO")
            ' The connection is closed here only on success. When the fill throws, the handler
            ' exits with cn still open.
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' One message box is shown per row, and an empty table shows none.
        For i = 0 To tbl_pagetur.Rows.Count - 1
            MsgBox(NULA(tbl_pagetur, i, "a_adi"))
        Next

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

End Class
