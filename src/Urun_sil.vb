Public Class Urun_sil
    ' Set by AdisyonON before ShowDialog: Label5.Tag the product id (a_sid), Label6.Tag the line's
    ' quantity, Label1.Tag its portion, Label10 the table id, Label11 the line's a_sira, L_AdsNo
    ' the bill id, TextBox1 the quantity to cancel.

    Private Sub Urun_sil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The keypad writes its digits into TextBox1.
        KeyPad1.TX = TextBox1
    End Sub

    Private Sub Btn_Sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sil.Click
        Dim Sorgu As String = ""
        Dim Kosul As String = ""
        If Trim(TextBox1.Text) = "" OrElse Val(TextBox1.Text) <= 0 Then
            MsgBox("Silinecek Miktarı Giriniz.", 0, "Uyarı") : Exit Sub
        End If
        If Val(TextBox1.Text) > Val(Label6.Tag) Then
            MsgBox("Silinecek Miktar Satırdaki Miktardan Büyük Olamaz.", 0, "Uyarı") : Exit Sub
        End If

        Kosul = " WHERE a_mid=" & Val(Label10.Text) & " AND a_sira=" & Val(Label11.Text)
        Kosul = Kosul & " AND a_master_id=" & Val(L_AdsNo.Text) & " AND a_sid=" & Val(Label5.Tag)
        If Val(TextBox1.Text) = Val(Label6.Tag) Then
            ' The whole quantity removes the line.
            Sorgu = "DELETE FROM " & FRM & "men_adisyon" & Kosul
        Else
            ' SET reads the old a_mik throughout, so a_tut and a_adet (count of portions) follow
            ' the lowered quantity.
            Sorgu = "UPDATE " & FRM & "men_adisyon SET"
            Sorgu = Sorgu & " a_adet = (a_mik - " & Val(TextBox1.Text) & ") / " & Val(Label1.Tag) & ","
            Sorgu = Sorgu & " a_mik = a_mik - " & Val(TextBox1.Text) & ","
            Sorgu = Sorgu & " a_tut = a_brf * (a_mik - " & Val(TextBox1.Text) & ")"
            Sorgu = Sorgu & Kosul
        End If
        If Not SQL_Kos_TXT(Sorgu) Then
            MsgBox("Ürün Silinemedi.", 0, "Hata") : Exit Sub
        End If
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Btn_Vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Vazgec.Click
        Me.Close() : Me.Dispose()
    End Sub
End Class
