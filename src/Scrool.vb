''' <summary>
''' Turns vertical mouse movement into direction events: every second consecutive downward move
''' raises XYon_Degis with "DW", every second upward move raises it with "UP"; Button1 clicks raise
''' XBasa_Al.
''' </summary>
Public Class Scrool

    Public X As Integer
    Public Y As Integer
    ''' <summary>
    ''' Up counts consecutive downward moves and Dw counts consecutive upward ones.
    ''' </summary>
    Private Up As Long = 0
    Private Dw As Long = 0

    Public Event XYon_Degis(ByVal sender As Object, ByVal Yon As String)
    Public Event XBasa_Al(ByVal sender As Object)


    Private Sub Scrool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    Private Sub Scrool_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Y < e.Y Then
            Up = Up + 1
            If Up >= 2 Then
                RaiseEvent XYon_Degis(sender, "DW")
                Up = 0
            End If
        Else
            Up = 0
        End If
        If Y > e.Y Then
            Dw = Dw + 1
            If Dw >= 2 Then
                RaiseEvent XYon_Degis(sender, "UP")
                Dw = 0
            End If
        Else
            Dw = 0
        End If
        ' Saved last so the next move compares against this one; an unchanged Y resets both
        ' counters.
        X = e.X
        Y = e.Y

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent XBasa_Al(sender)
    End Sub
End Class
