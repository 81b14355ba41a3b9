' An on-screen Turkish keyboard. Once the window handle exists, every key control's Click is
' routed to Bas. Bas turns the clicked control's Name into a character, applies it to the TextBox
' held in TXBOX, and then raises XTus_Bas with that value. Upper or lower case comes from the
' first letter of LinkLabel1's text, which LinkLabel1_Click flips between two captions, so case is
' read again on each key press rather than stored. The host must assign TXBOX before keys are
' pressed, and setting TUR to "1" limits typing to digits and the point.
Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Public Class Klavye
    ''' <summary>
    ''' Target box. Every read and write of it in Bas sits inside a Try, so while it is Nothing, key
    ''' presses change no text but XTus_Bas is still raised.
    ''' </summary>
    Public TXBOX As TextBox
    ''' <summary>
    ''' Input mode. Only the value "1" is tested; it limits inserted keys to 0 to 9 and ".". The
    ''' default "A", and any other value, lets every key through.
    ''' </summary>
    Public TUR As String = "A"
    ''' <summary>
    ''' Raised at the end of each Bas call with the clicked control and the key value. The value is
    ''' one character, "BS" for delete, "ENT" for enter, or an empty string when TUR filtered the
    ''' key out or its control name matched no case.
    ''' </summary>
    Public Event XTus_Bas(ByVal sender As Object, ByVal Tus As String)

    ''' <summary>
    ''' Shared Click handler for all key controls. It works in three steps: map the sender's Name to
    ''' IL, handle delete, then insert any other key at the caret. Each text step is guarded by its
    ''' own Try, so a failure in one does not stop the event at the end.
    ''' </summary>
    Sub Bas(ByVal sender As Object, ByVal e As EventArgs)
        Dim Harf As String = ""
        Dim K_B As String = ""
        Dim IL As String = ""
        Dim syd As String = ""
        Dim ilk As String = ""
        Dim son As String = ""
        Dim sst As Integer = 0
        Dim lng As Integer = 0

        Dim tus As LinkLabel
        ' K_B stays empty when the caption starts with neither letter. An empty K_B takes the
        ' lower-case branch of every case below, just as "K" does.
        If Mid(LinkLabel1.Text, 1, 1) = "B" Then
            K_B = "B"
        End If
        If Mid(LinkLabel1.Text, 1, 1) = "K" Then
            K_B = "K"
        End If
        ' sender must be a LinkLabel. This conversion lies outside the Try blocks, so any other
        ' sender type raises InvalidCastException to the caller.
        tus = sender
        Harf = tus.Name

        ' The control's Name, not its text, picks the character. A renamed key control matches no
        ' case and leaves IL empty, which then inserts nothing.
        Select Case Harf
            Case "B_Q"
                If K_B = "B" Then
                    IL = "Q"
                Else
                    IL = "q"
                End If

            Case "B_W"
                If K_B = "B" Then
                    IL = "W"
                Else
                    IL = "w"
                End If
            Case "B_E"
                If K_B = "B" Then
                    IL = "E"
                Else
                    IL = "e"
                End If
            Case "B_R"
                If K_B = "B" Then
                    IL = "R"
                Else
                    IL = "r"
                End If
            Case "B_T"
                If K_B = "B" Then
                    IL = "T"
                Else
                    IL = "t"
                End If
            Case "B_Y"
                If K_B = "B" Then
                    IL = "Y"
                Else
                    IL = "y"
                End If
            Case "B_U"
                If K_B = "B" Then
                    IL = "U"
                Else
                    IL = "u"
                End If
            ' Turkish casing: the lower case of this key is dotless "ı". The dotted pair "İ"/"i"
            ' comes from B_In further down.
            Case "B_I"
                If K_B = "B" Then
                    IL = "I"
                Else
                    IL = "ı"
                End If
            Case "B_O"
                If K_B = "B" Then
                    IL = "O"
                Else
                    IL = "o"
                End If
            Case "B_P"
                If K_B = "B" Then
                    IL = "P"
                Else
                    IL = "p"
                End If
            Case "B_A"
                If K_B = "B" Then
                    IL = "A"
                Else
                    IL = "a"
                End If
            Case "B_S"
                If K_B = "B" Then
                    IL = "S"
                Else
                    IL = "s"
                End If
            Case "B_D"
                If K_B = "B" Then
                    IL = "D"
                Else
                    IL = "d"
                End If
            Case "B_F"
                If K_B = "B" Then
                    IL = "F"
                Else
                    IL = "f"
                End If
            Case "B_G"
                If K_B = "B" Then
                    IL = "G"
                Else
                    IL = "g"
                End If
            Case "B_H"
                If K_B = "B" Then
                    IL = "H"
                Else
                    IL = "h"
                End If
            Case "B_J"
                If K_B = "B" Then
                    IL = "J"
                Else
                    IL = "j"
                End If
            Case "B_K"
                If K_B = "B" Then
                    IL = "K"
                Else
                    IL = "k"
                End If
            Case "B_L"
                If K_B = "B" Then
                    IL = "L"
                Else
                    IL = "l"
                End If
            Case "B_Sn"
                If K_B = "B" Then
                    IL = "Ş"
                Else
                    IL = "ş"
                End If
            Case "B_Z"
                If K_B = "B" Then
                    IL = "Z"
                Else
                    IL = "z"
                End If
            Case "B_X"
                If K_B = "B" Then
                    IL = "X"
                Else
                    IL = "x"
                End If
            Case "B_C"
                If K_B = "B" Then
                    IL = "C"
                Else
                    IL = "c"
                End If
            Case "B_V"
                If K_B = "B" Then
                    IL = "V"
                Else
                    IL = "v"
                End If
            Case "B_B"
                If K_B = "B" Then
                    IL = "B"
                Else
                    IL = "b"
                End If
            Case "B_N"
                If K_B = "B" Then
                    IL = "N"
                Else
                    IL = "n"
                End If
            Case "B_M"
                If K_B = "B" Then
                    IL = "M"
                Else
                    IL = "m"
                End If
            Case "B_On"
                If K_B = "B" Then
                    IL = "Ö"
                Else
                    IL = "ö"
                End If
            Case "B_Cn"
                If K_B = "B" Then
                    IL = "Ç"
                Else
                    IL = "ç"
                End If
            Case "B_Gn"
                If K_B = "B" Then
                    IL = "Ğ"
                Else
                    IL = "ğ"
                End If
            ' From here on, the sign and digit keys give the same value in both branches. Only the
            ' letter keys, including B_Un and B_In below, depend on K_B.
            Case "B_Arti"
                If K_B = "B" Then
                    IL = "+"
                Else
                    IL = "+"
                End If
            Case "B_Eksi"
                If K_B = "B" Then
                    IL = "-"
                Else
                    IL = "-"
                End If
            Case "B_Bol"
                If K_B = "B" Then
                    IL = "/"
                Else
                    IL = "/"
                End If
            Case "B_Carp"
                If K_B = "B" Then
                    IL = "*"
                Else
                    IL = "*"
                End If
            Case "B_nV"
                If K_B = "B" Then
                    IL = ";"
                Else
                    IL = ";"
                End If

            Case "B_nn"
                If K_B = "B" Then
                    IL = ":"
                Else
                    IL = ":"
                End If

            Case "B_nokta"
                If K_B = "B" Then
                    IL = "."
                Else
                    IL = "."
                End If

            Case "B_Virgul"
                If K_B = "B" Then
                    IL = ","
                Else
                    IL = ","
                End If

            Case "B_AD"
                If K_B = "B" Then
                    IL = "@"
                Else
                    IL = "@"
                End If
            Case "B_Un"
                If K_B = "B" Then
                    IL = "Ü"
                Else
                    IL = "ü"
                End If
            Case "B_1"
                If K_B = "B" Then
                    IL = "1"
                Else
                    IL = "1"
                End If
            Case "B_2"
                If K_B = "B" Then
                    IL = "2"
                Else
                    IL = "2"
                End If
            Case "B_3"
                If K_B = "B" Then
                    IL = "3"
                Else
                    IL = "3"
                End If
            Case "B_4"
                If K_B = "B" Then
                    IL = "4"
                Else
                    IL = "4"
                End If
            Case "B_5"
                If K_B = "B" Then
                    IL = "5"
                Else
                    IL = "5"
                End If
            Case "B_6"
                If K_B = "B" Then
                    IL = "6"
                Else
                    IL = "6"
                End If
            Case "B_7"
                If K_B = "B" Then
                    IL = "7"
                Else
                    IL = "7"
                End If
            Case "B_8"
                If K_B = "B" Then
                    IL = "8"
                Else
                    IL = "8"
                End If
            Case "B_9"
                If K_B = "B" Then
                    IL = "9"
                Else
                    IL = "9"
                End If
            Case "B_In"
                If K_B = "B" Then
                    IL = "İ"
                Else
                    IL = "i"
                End If
            Case "B_0"
                If K_B = "B" Then
                    IL = "0"
                Else
                    IL = "0"
                End If
            ' Delete and Enter map to the multi-character codes "BS" and "ENT". These can't clash
            ' with a single typed character and are tested by value below.
            Case "B_Sil"
                If K_B = "B" Then
                    IL = "BS"
                Else
                    IL = "BS"
                End If
            Case "B_Bos"
                If K_B = "B" Then
                    IL = " "
                Else
                    IL = " "
                End If
            Case "B_Enter"
                If K_B = "B" Then
                    IL = "ENT"
                Else
                    IL = "ENT"
                End If
        End Select

        Try
            ' Delete with a selection removes the selection; without one, it removes the character
            ' left of the caret. Mid is 1-based while SelectionStart is 0-based, hence the +1 and
            ' -1 offsets.
            If IL = "BS" Then
                sst = TXBOX.SelectionStart
                lng = TXBOX.SelectionLength
                If lng > 0 Then
                    ilk = Mid(TXBOX.Text, 1, sst)
                    syd = TXBOX.SelectedText
                    ' Example: "abcd" with sst 1 and lng 2 gives ilk "a" and son Mid("abcd", 4, 4)
                    ' = "d", so the box holds "ad" and the caret stays at 1.
                    son = Mid(TXBOX.Text, sst + lng + 1, Len(TXBOX.Text))
                    TXBOX.Text = ilk & son
                    TXBOX.SelectionStart = sst
                Else
                    ' Example: "abcd" with the caret at 2 gives ilk "a" and son "cd", so the text
                    ' becomes "acd" with the caret at 1. At caret 0, Mid gets length -1 and throws
                    ' ArgumentException; the empty Catch swallows it and the text is left
                    ' unchanged.
                    ilk = Mid(TXBOX.Text, 1, sst - 1)
                    syd = TXBOX.SelectedText
                    son = Mid(TXBOX.Text, sst + lng + 1, Len(TXBOX.Text))
                    TXBOX.Text = ilk & son
                    TXBOX.SelectionStart = sst - 1
                End If
            End If
            If IL = "ENT" Then

            End If
        Catch ex As Exception
        End Try

        ' Delete and Enter are kept out of insertion. Enter changes no text and reaches the host
        ' only through XTus_Bas.
        If Not IL = "BS" And Not IL = "ENT" Then
            Try
                ' With TUR "1", every other value becomes empty, letters, signs and space
                ' included. An empty IL then takes the insert branch below and writes back the
                ' same text.
                If TUR = "1" Then
                    Select Case IL
                        Case "0"
                        Case "1"
                        Case "2"
                        Case "3"
                        Case "4"
                        Case "5"
                        Case "6"
                        Case "7"
                        Case "8"
                        Case "9"
                        Case "."
                        Case Else
                            IL = ""
                    End Select
                End If

                sst = TXBOX.SelectionStart
                lng = TXBOX.SelectionLength

                ' A selection is replaced by the key. The caret lands one place past the selection
                ' start because IL holds one character. A key filtered out leaves the selection.
                If lng > 0 And IL <> "" Then
                    ' Example: "abcd" with sst 1, lng 2 and key "X" gives "a" + "X" + "d" = "aXd",
                    ' with the caret at 2.
                    ilk = Mid(TXBOX.Text, 1, sst)
                    syd = TXBOX.SelectedText
                    son = Mid(TXBOX.Text, sst + lng + 1, Len(TXBOX.Text))
                    syd = IL
                    TXBOX.Text = ilk & syd & son
                    TXBOX.SelectionStart = sst + 1
                Else
                    ' Insert at the caret. For "abcd" with the caret at 2 and key "X", "ab" + "X"
                    ' + "cd" gives "abXcd" and the caret moves to 3. A key filtered out to ""
                    ' leaves the caret where it was.
                    ilk = Mid(TXBOX.Text, 1, sst)
                    syd = TXBOX.SelectedText
                    son = Mid(TXBOX.Text, sst + 1, Len(TXBOX.Text))
                    syd = IL
                    TXBOX.Text = ilk & syd & son
                    TXBOX.SelectionStart = sst + Len(IL)
                End If
            Catch ex As Exception

            End Try
        End If

        ' Raised after the text change, so handlers see TXBOX already updated. It fires even when
        ' nothing was written or an exception was swallowed. A handler reacting to "ENT" is the
        ' only effect Enter has.
        RaiseEvent XTus_Bas(sender, IL)
    End Sub

    ''' <summary>
    ''' Flips between the two captions by their first letter, which is what Bas reads for case. A
    ''' caption starting with neither letter is left as it is.
    ''' </summary>
    Private Sub LinkLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        If Mid(LinkLabel1.Text, 1, 1) = "B" Then
            LinkLabel1.Text = "Küçük Klavye"
        Else
            If Mid(LinkLabel1.Text, 1, 1) = "K" Then
                LinkLabel1.Text = "Büyük Klavye"
            End If
        End If
    End Sub

    Private Sub Klavye_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub


    ''' <summary>
    ''' Keys are wired here, so they do nothing until the handle exists. Each key Name handled in
    ''' Bas needs its line here too. Each time this event fires, another Bas handler is added to
    ''' every key.
    ''' </summary>
    Private Sub Klavye_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        AddHandler B_Q.Click, AddressOf Bas
        AddHandler B_W.Click, AddressOf Bas
        AddHandler B_E.Click, AddressOf Bas
        AddHandler B_R.Click, AddressOf Bas
        AddHandler B_T.Click, AddressOf Bas
        AddHandler B_Y.Click, AddressOf Bas
        AddHandler B_U.Click, AddressOf Bas
        AddHandler B_I.Click, AddressOf Bas
        AddHandler B_O.Click, AddressOf Bas
        AddHandler B_P.Click, AddressOf Bas
        AddHandler B_A.Click, AddressOf Bas
        AddHandler B_S.Click, AddressOf Bas
        AddHandler B_D.Click, AddressOf Bas
        AddHandler B_F.Click, AddressOf Bas
        AddHandler B_G.Click, AddressOf Bas
        AddHandler B_H.Click, AddressOf Bas
        AddHandler B_J.Click, AddressOf Bas
        AddHandler B_K.Click, AddressOf Bas
        AddHandler B_L.Click, AddressOf Bas
        AddHandler B_Sn.Click, AddressOf Bas
        AddHandler B_Z.Click, AddressOf Bas
        AddHandler B_X.Click, AddressOf Bas
        AddHandler B_C.Click, AddressOf Bas
        AddHandler B_V.Click, AddressOf Bas
        AddHandler B_B.Click, AddressOf Bas
        AddHandler B_N.Click, AddressOf Bas
        AddHandler B_M.Click, AddressOf Bas
        AddHandler B_On.Click, AddressOf Bas
        AddHandler B_Cn.Click, AddressOf Bas
        AddHandler B_Gn.Click, AddressOf Bas
        AddHandler B_Arti.Click, AddressOf Bas
        AddHandler B_Eksi.Click, AddressOf Bas
        AddHandler B_Bol.Click, AddressOf Bas
        AddHandler B_Carp.Click, AddressOf Bas
        AddHandler B_nV.Click, AddressOf Bas
        AddHandler B_nn.Click, AddressOf Bas
        AddHandler B_nokta.Click, AddressOf Bas
        AddHandler B_Virgul.Click, AddressOf Bas
        AddHandler B_AD.Click, AddressOf Bas
        AddHandler B_Un.Click, AddressOf Bas
        AddHandler B_1.Click, AddressOf Bas
        AddHandler B_2.Click, AddressOf Bas
        AddHandler B_3.Click, AddressOf Bas
        AddHandler B_4.Click, AddressOf Bas
        AddHandler B_5.Click, AddressOf Bas
        AddHandler B_6.Click, AddressOf Bas
        AddHandler B_7.Click, AddressOf Bas
        AddHandler B_8.Click, AddressOf Bas
        AddHandler B_9.Click, AddressOf Bas
        AddHandler B_In.Click, AddressOf Bas
        AddHandler B_0.Click, AddressOf Bas
        AddHandler B_Sil.Click, AddressOf Bas
        AddHandler B_Bos.Click, AddressOf Bas
        AddHandler B_Enter.Click, AddressOf Bas

    End Sub

    ''' <summary>
    ''' Hides the keyboard without closing it, so TXBOX, TUR and the case caption keep their values
    ''' for the next time it is shown.
    ''' </summary>
    Private Sub LinkLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        Me.Visible = False
    End Sub
End Class
