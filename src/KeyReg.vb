Imports System
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.File
Imports System.Int64

''' <summary>
''' On load, the form fills KOD1 and KOD2 with five random hex digits each. Button3 turns the two
''' codes into a number and accepts the entered ID only if, after its first three characters are
''' dropped, it starts with that number's digits. On a match it writes a marker file and closes the
''' form, while Button1 closes it without writing anything.
''' </summary>
Public Class KeyReg
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        InputPanel1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dispose()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ReqKod As String
        Dim wsator As StreamWriter
        Dim ToplamK1 As Long = 0
        Dim ToplamK2 As Long = 0
        Dim Anaht As String
        Dim MyPos As Long = 0
        Dim KID As String = ""


        Anaht = ""
        If (TextBox1.Text = "") Then
            MsgBox("Geçerli Kimlik Numarası hatalı", 0, "Hata")
            Exit Sub
        Else
            Try
                KID = TextBox1.Text
                ' Mid from position 4 drops the first three characters, so an ID of three
                ' characters or fewer becomes empty and is rejected below.
                KID = Mid(KID, 4, Len(KID))
            Catch ex As Exception
                MsgBox("Geçerli Kimlik Numarası hatalı", 0, "Hata")
                Exit Sub
            End Try
        End If

        If (KID = "") Then
            MsgBox("Geçerli Kimlik Numarası hatalı", 0, "Hata")
            Exit Sub
        End If

        ToplamK1 = 0
        ' Each character adds its code plus its position; for KOD1 "A3" that is 65+1 plus 51+2,
        ' giving 119, then (119+1)*4 = 480.
        For MyPos = 1 To KOD1.Text.Length
            ToplamK1 = ToplamK1 + Asc(Mid(KOD1.Text, MyPos, 1)) + MyPos
        Next
        ToplamK1 = ToplamK1 + 1
        ToplamK1 = ToplamK1 * 4
        ToplamK2 = 0
        ' Here the position is subtracted; for KOD2 "A3" that is 64+49 = 113, then (113+2)*3 =
        ' 345, so the expected prefix would be "825".
        For MyPos = 1 To KOD2.Text.Length
            ToplamK2 = ToplamK2 + Asc(Mid(KOD2.Text, MyPos, 1)) - MyPos
        Next
        ToplamK2 = ToplamK2 + 2
        ToplamK2 = ToplamK2 * 3

        ' Trim removes the leading space that Str puts before a non-negative number.
        Anaht = Trim(Str(ToplamK1 + ToplamK2))

        ' Only a prefix has to match, so trailing characters after the expected digits are
        ' accepted.
        If (Mid(KID, 1, Len(Anaht)) = Anaht) Then
            wsator = New StreamWriter("\windows\wlkan.dll", False)
            wsator.WriteLine("MZ HEX#=01")
            wsator.Close()
            MsgBox("Lisans Anahtarı Başarıyla Alındı.", 0, "Bilgi")
            Dispose()
        Else
            MsgBox("Geçerli Kimlik Numarası hatalı", 0, "Hata")
        End If
    End Sub

    Private Sub KeyReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Randomize()
        KOD1.Text = ""
        ' Int(Rnd*15) yields 0 to 14, so every digit is 0 through E and never F.
        KOD1.Text = Hex(Int(Rnd(15) * 15))
        KOD1.Text = KOD1.Text + Hex(Int(Rnd(15) * 15))
        KOD1.Text = KOD1.Text + Hex(Int(Rnd(15) * 15))
        KOD1.Text = KOD1.Text + Hex(Int(Rnd(15) * 15))
        KOD1.Text = KOD1.Text + Hex(Int(Rnd(15) * 15))
        KOD1.Tag = KOD1.Text
        KOD2.Text = ""
        KOD2.Text = Hex(Int(Rnd(15) * 15))
        KOD2.Text = KOD2.Text + Hex(Int(Rnd(15) * 15))
        KOD2.Text = KOD2.Text + Hex(Int(Rnd(15) * 15))
        KOD2.Text = KOD2.Text + Hex(Int(Rnd(15) * 15))
        KOD2.Text = KOD2.Text + Hex(Int(Rnd(15) * 15))
        KOD2.Tag = KOD2.Text
    End Sub
End Class
