' Test helpers: a work folder with its connect.ini, the PDA service stand-in on a free loopback port,
' and a Windows Forms timer, started on the test's thread, that ticks inside the program's modal loops:
' it answers message boxes and hands each form that opens to the step queued for it.
Imports System.Reflection

Public Module Ekran
    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly Adimlar As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents Saat As Timer
    Private Bekleyen As Form
    Private BeklemeBasi As DateTime

    Public Function MesajKutusu(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ' The next message box is answered with sonuc.
    Public Sub Cevap(ByVal sonuc As DialogResult)
        Adimlar.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))( _
            AddressOf MesajKutusu, Sub(f) f.DialogResult = sonuc))
    End Sub

    ' The next form of type T that opens is handed to adim.
    Public Sub Ekranda(Of T As Form)(ByVal adim As Action(Of T))
        Adimlar.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))( _
            Function(f) TypeOf f Is T, Sub(f) adim(DirectCast(f, T))))
    End Sub

    ' Raises a control's Click, and then a link's LinkClicked, as a tap does (links and pictures
    ' have no PerformClick).
    Public Sub Tikla(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        If TypeOf c Is LinkLabel Then GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(c, New Object() {New LinkLabelLinkClickedEventArgs(CType(c, LinkLabel).Links(0))})
    End Sub

    Public Sub Basla()
        Mesajlar.Clear()
        Adimlar.Clear()
        If Saat Is Nothing Then
            Saat = New Timer With {.Interval = 40}
            Saat.Start()
        End If
    End Sub

    Public ReadOnly Property Bitti As Boolean
        Get
            Return Adimlar.Count = 0
        End Get
    End Property

    Private Sub Saat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Saat.Tick
        If Application.OpenForms.Count = 0 Then Return
        Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If Not f.Visible OrElse Not f.Modal Then Return
        If Adimlar.Count > 0 AndAlso Adimlar.Peek().Key(f) Then
            Dim adim As Action(Of Form) = Adimlar.Dequeue().Value
            If MesajKutusu(f) Then Mesajlar.Add(MesajMetni(f))
            ' A timer does not tick again while its Tick runs: a screen that the step opens is
            ' driven by a timer of its own.
            Dim ic As New Timer With {.Interval = 40}
            AddHandler ic.Tick, AddressOf Saat_Tick
            ic.Start()
            Try
                adim(f)
            Finally
                ic.Dispose()
            End Try
        ElseIf MesajKutusu(f) Then
            Mesajlar.Add(MesajMetni(f))
            f.DialogResult = DialogResult.OK
        ElseIf f IsNot Bekleyen Then
            Bekleyen = f : BeklemeBasi = Now
        ElseIf (Now - BeklemeBasi).TotalSeconds > 20 Then
            ' A screen that no step was queued for: closed so that the run goes on and the test fails.
            Mesajlar.Add("KAPATILDI: " & f.GetType().Name)
            f.Close()
        End If
    End Sub

    ' The row of a grid's table whose field holds the value.
    Public Function Satir(ByVal dt As DataTable, ByVal alan As String, ByVal deger As String) As Integer
        For i As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(i)(alan).ToString() = deger Then Return i
        Next
        Throw New Exception(alan & " = " & deger & " yok")
    End Function

    Public Function MesajMetni(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function
End Module

' A work folder with connect.ini, and the PDA service stand-in on a free loopback port over its own database.
Public Class Ortam
    Implements IDisposable

    Public ReadOnly Klasor As String
    Public ReadOnly Takas As String
    Public ReadOnly ServisDb As String
    Public ReadOnly Url As String
    Private ReadOnly Servis As Process

    Public Sub New(Optional ByVal tur As String = "WEB", Optional ByVal servisli As Boolean = True)
        Klasor = Path.Combine(Path.GetTempPath(), "tordevia-" & Guid.NewGuid().ToString("N"))
        Takas = Path.Combine(Klasor, "takas") & "/"
        Directory.CreateDirectory(Takas)
        Directory.SetCurrentDirectory(Klasor)
        PERSON_ID = 0
        ServisDb = Path.Combine(Klasor, "servis.db")
        Dim dinle As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        dinle.Start()
        Url = "http://127.0.0.1:" & CType(dinle.LocalEndpoint, Net.IPEndPoint).Port & "/Service.asmx"
        dinle.Stop()
        File.WriteAllLines("connect.ini", New String() {"6", "3", Takas, Url, tur, "PDA1", "tbl_001_", "tbl_001_01_", "1", "1", "resto.sdf"})
        If servisli Then
            Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(Ortam).Assembly.Location), "PdaService.exe")
            Dim bilgi As New ProcessStartInfo("mono", """" & exe & """ """ & ServisDb & """ " & Url & " """ & Takas & """")
            bilgi.UseShellExecute = False
            bilgi.RedirectStandardOutput = True
            Servis = Process.Start(bilgi)
            Dim satir As String = Servis.StandardOutput.ReadLine()
            If satir Is Nothing OrElse Not satir.StartsWith("ready") Then Throw New Exception("servis başlamadı: " & satir)
        End If
        Basla()
    End Sub

    ' The login screen, loaded as the program opens it: its Load reads connect.ini into the settings.
    Public Function Giris() As Giris
        Dim g As New Giris
        g.Show()
        Return g
    End Function

    ' Veri Aktarımları as a first run does it: create the local database, then synchronise it.
    Public Sub VeriTabani(Optional ByVal senkron As Boolean = True)
        Dim v As New sqldb
        v.Show()
        Cevap(DialogResult.Yes)
        Tikla(v.LinkLabel1)
        If senkron Then Tikla(v.LinkLabel3)
        v.Dispose()
    End Sub

    ' The first run as a user does it: login screen, local database created and synchronised, then
    ' the login itself (its Ana_Menu closed at once); it sets PERSON_ID and the guest-count setting.
    Public Function Oturum(Optional ByVal kod As String = KULLANICI) As Giris
        Dim g As Giris = Giris()
        VeriTabani()
        Ekranda(Of Ana_Menu)(Sub(m) Tikla(m.LinkLabel6))
        g.TextBox1.Text = kod
        g.Button5.PerformClick()
        Mesajlar.Clear()
        Return g
    End Function

    ' An open bill of the service on table masa, with lines (a_sid, a_mik, a_brf), written as the
    ' restaurant's back office holds it. Returns the bill's id.
    Public Function Adisyon(ByVal masa As Integer, ByVal ParamArray satirlar()() As Double) As Long
        Calistir("INSERT INTO tbl_001_men_adisyonmas (a_mid, a_durum, a_kisi_sayisi, a_not, a_fisno, a_userid) VALUES (" & masa & ", 0, 2, 'Not " & masa & "', '', 1)")
        Calistir("UPDATE tbl_001_men_masa SET a_durum = 'DOLU' WHERE a_id = " & masa)
        Dim id As Long = CLng(Sorgu("SELECT MAX(a_id) FROM tbl_001_men_adisyonmas").Rows(0)(0))
        For i As Integer = 0 To satirlar.Length - 1
            Dim s() As Double = satirlar(i)
            Calistir(String.Format(Globalization.CultureInfo.InvariantCulture, _
                "INSERT INTO tbl_001_men_adisyon (a_mid, a_sira, a_sid, a_yildiz, a_adet, a_porsiyon, a_mik, a_brf, a_tut, a_userid, a_not, a_master_id) VALUES ({0}, (SELECT IFNULL(MAX(a_sira), 0) + 1 FROM tbl_001_men_adisyon WHERE a_mid = {0}), {2}, '*', {3}, 1, {3}, {4}, {5}, 1, '', {6})", _
                masa, 0, s(0), s(1), s(2), s(1) * s(2), id))
        Next
        Return id
    End Function

    ' The service database, read directly.
    Public Function Sorgu(ByVal sql As String) As DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & ServisDb)
            c.Open()
            Dim dt As New DataTable
            Using a As New Mono.Data.Sqlite.SqliteDataAdapter(sql, c)
                a.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Public Sub Calistir(ByVal sql As String)
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & ServisDb)
            c.Open()
            Using k As New Mono.Data.Sqlite.SqliteCommand(sql, c)
                k.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        If Servis IsNot Nothing AndAlso Not Servis.HasExited Then Servis.Kill() : Servis.WaitForExit()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Try
            Directory.Delete(Klasor, True)
        Catch ex As Exception
        End Try
    End Sub
End Class

Public Module Ornek
    ' Users of the service stand-in's sample data: 101 may cancel items, 102 may not.
    Public Const KULLANICI As String = "101"
    Public Const KULLANICI_ID As Long = 1
    Public Const IPTALSIZ As String = "102"
End Module
