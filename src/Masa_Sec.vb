Public Class Masa_Sec
    ''' <summary>
    ''' The caller's label: Seç writes the table's name into its Text and the table's id into its Tag.
    ''' </summary>
    Public L1 As New Label
    ''' <summary>
    ''' "ON" lists the service's tables of this branch, "OFF" the local tbl_masa.
    ''' </summary>
    Public DRM As String = ""
    Public DTD As New DataTable

    Private Sub Masa_Sec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Sorgu As String = ""
        Dim CTRL As New IZGARA
        CTRL.Yeni("T")
        CTRL.Kolon_Ekle("Id", "a_id", 0 * METRIK, "")
        CTRL.Kolon_Ekle("Kod", "a_kod", 40 * METRIK, "")
        CTRL.Kolon_Ekle("Masa Adı", "a_adi", 90 * METRIK, "")
        If DRM = "ON" Then
            CTRL.Kolon_Ekle("Durum", "a_durum", 55 * METRIK, "")
            Sorgu = "SELECT a_id, a_kod, a_adi, a_durum"
            Sorgu = Sorgu & " FROM " & FRM & "men_masa"
            Sorgu = Sorgu & " WHERE a_sube=" & Val(SBE)
            Sorgu = Sorgu & " ORDER BY a_kod"
            DTD = SQL_Tablo_TXT(Sorgu, "T")
        Else
            ' sqldb's synchronisation fills tbl_masa with this branch's tables only.
            Sorgu = "SELECT a_id, a_kod, a_adi"
            Sorgu = Sorgu & " FROM tbl_masa"
            Sorgu = Sorgu & " ORDER BY a_kod"
            DTD = SQL_TABLO(Sorgu, "T")
        End If
        CTRL.Yukle(Me.DG0)
        Me.DG0.DataSource = DTD
    End Sub

    Private Sub Btn_Sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sec.Click
        Dim ROW As Long = 0
        ROW = Me.DG0.CurrentCell.RowNumber
        ' A row without an id leaves the caller's label as it was.
        If NULN(DTD, ROW, "a_id") <> 0 Then
            Me.L1.Text = NULA(DTD, ROW, "a_adi")
            Me.L1.Tag = NULN(DTD, ROW, "a_id")
        End If
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Btn_Cikis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cikis.Click
        Me.Close() : Me.Dispose()
    End Sub
End Class
