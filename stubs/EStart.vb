' Stand-in for the program's first-launch app offer, an advertisement that is not rebuilt here.
' It shows a short notice and installs nothing. When it closes it writes the marker that ESTARTF
' compares into ESTART.ini in the current folder, so the next start goes straight to the board.
Public Class EStart
    Inherits Form

    Public Sub New()
        Dim bOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Text = "E START"
        Controls.Add(New Label With {.Text = "初回起動のお知らせ（代替表示：何もインストールしません）", .Dock = DockStyle.Fill})
        Controls.Add(bOK)
        AcceptButton = bOK
    End Sub

    Private Sub EStart_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim Number As Integer
        Number = FreeFile()
        ' ESTARTF keeps an ESTART.ini whose first field is not the marker open for Input while this
        ' dialog shows, and the run-time library refuses to open that file for Output as well: then
        ' the write is skipped and the file stays as it was.
        On Error Resume Next
        FileOpen(Number, "ESTART.ini", OpenMode.Output)
        WriteLine(Number, "E START アプリ")
        FileClose(Number)
    End Sub
End Class
