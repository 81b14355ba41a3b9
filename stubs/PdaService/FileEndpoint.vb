' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: the exchange-folder side. The client puts komut.txt there, one line: a 10-character
' key and the command. The service takes it (and deletes it), and writes the answer as
' sonuc.txt, UTF-8, the key first; it writes a temporary file and renames it, so the client never
' reads half an answer. A sonuc.txt still there is from an exchange the client gave up on (a
' timeout or a key it did not expect): the new answer replaces it.
Public Class FileEndpoint

    Private Const KeyLength As Integer = 10

    Private ReadOnly svc As Service
    Private ReadOnly commandFile As String
    Private ReadOnly answerFile As String
    Private ReadOnly tempFile As String
    Private pending As String
    Private lastSeen As String

    Public Sub New(ByVal service As Service, ByVal folder As String)
        svc = service
        Dim full As String = Path.GetFullPath(folder)
        Directory.CreateDirectory(full)
        commandFile = Path.Combine(full, "komut.txt")
        answerFile = Path.Combine(full, "sonuc.txt")
        tempFile = Path.Combine(full, "tmpsonuc.txt")
    End Sub

    ''' <summary>Polls the folder until the process is killed.</summary>
    Public Sub Run()
        Do
            Try
                Poll()
            Catch
            End Try
            Thread.Sleep(50)
        Loop
    End Sub

    Private Sub Poll()
        If pending Is Nothing Then
            If Not File.Exists(commandFile) Then
                lastSeen = Nothing
                Return
            End If
            Dim text As String = File.ReadAllText(commandFile, Encoding.UTF8)
            ' The client renames a finished file into place; a file written in place without a
            ' final line break is taken once it has stayed the same for one poll.
            If Not text.EndsWith(vbLf) AndAlso text <> lastSeen Then
                lastSeen = text
                Return
            End If
            lastSeen = Nothing
            File.Delete(commandFile)
            text = text.TrimEnd(ChrW(13), ChrW(10))
            Dim key As String = If(text.Length >= KeyLength, text.Substring(0, KeyLength), text)
            Dim command As String = If(text.Length > KeyLength, text.Substring(KeyLength), "")
            pending = svc.Handle(command).ForFile(key)
        End If

        If File.Exists(answerFile) Then File.Delete(answerFile)
        File.WriteAllText(tempFile, pending, New UTF8Encoding(False))
        File.Move(tempFile, answerFile)
        pending = Nothing
    End Sub

End Class
