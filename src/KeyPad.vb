''' <summary>
''' An on-screen numeric keypad whose buttons write into the text box referenced by TX, with one
''' button clearing it. Each click handler passes one fixed string to TX_Yaz, which either empties
''' the box or adds the string to the end of its text. TX starts as a new TextBox of its own, so to
''' edit another box, a caller assigns that box to TX first.
''' </summary>
Public Class KeyPad
    ''' <summary>
    ''' Public and reassignable, so each click edits whichever box TX points to at that moment.
    ''' </summary>
    Public TX As New System.Windows.Forms.TextBox
    Public Sub TX_Yaz(ByVal V As String)
        Try
            ' "c" is the clear code, so this method can never append a literal "c".
            If V = "c" Then
                TX.Text = ""
            Else
                ' Appends at the end whatever the caret position, e.g. text "12" plus "5" becomes
                ' "125".
                TX.Text = TX.Text & V
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Pc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pc.Click
        ' Sends the clear code rather than a character.
        TX_Yaz("c")
    End Sub
    Private Sub Pn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pn.Click
        ' Sends the decimal point.
        TX_Yaz(".")
    End Sub
    Private Sub P0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P0.Click
        TX_Yaz("0")
    End Sub
    Private Sub P1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P1.Click
        TX_Yaz("1")
    End Sub
    Private Sub P2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2.Click
        TX_Yaz("2")
    End Sub
    Private Sub P3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P3.Click
        TX_Yaz("3")
    End Sub
    Private Sub P4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P4.Click
        TX_Yaz("4")
    End Sub
    Private Sub P5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P5.Click
        TX_Yaz("5")
    End Sub
    Private Sub P6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P6.Click
        TX_Yaz("6")
    End Sub
    Private Sub P7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P7.Click
        TX_Yaz("7")
    End Sub
    Private Sub P8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P8.Click
        TX_Yaz("8")
    End Sub
    Private Sub P9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P9.Click
        TX_Yaz("9")
    End Sub
End Class
