' Handles the form's load and menu events: loading calls ESTARTF and then INI, and each shuffle
' item first shows the start status text, then resets cMoves, calls ShuffleOnce a fixed number of
' times and sets cIndex to 99.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ESTARTF()
        Call INI()
    End Sub
#Region "メニュー"
    Private Sub スタートToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles スタートToolStripMenuItem.Click
        ToolStripStatusLabel1.Text = "スタート！！"

    End Sub
    Private Sub 回混ぜるToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 回混ぜるToolStripMenuItem.Click
        スタートToolStripMenuItem_Click(sender, e)
        ' Zeroed before the loop, so each shuffle run starts from the same cMoves.
        cMoves = 0
        ' The bounds are inclusive, so 0 To 99 gives 100 calls; the sibling items use 199 and 299
        ' for 200 and 300 calls.
        For inx = 0 To 99
            Call ShuffleOnce(sender, e)
        Next
        cIndex = 99
    End Sub

    Private Sub 回混ぜるToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles 回混ぜるToolStripMenuItem1.Click
        スタートToolStripMenuItem_Click(sender, e)
        cMoves = 0
        For inx = 0 To 199
            Call ShuffleOnce(sender, e)
        Next
        ' Still 99 here, so cIndex does not follow the shuffle count.
        cIndex = 99

    End Sub

    Private Sub 回混ぜるToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles 回混ぜるToolStripMenuItem2.Click
        スタートToolStripMenuItem_Click(sender, e)
        cMoves = 0
        For inx = 0 To 299
            Call ShuffleOnce(sender, e)
        Next
        cIndex = 99

    End Sub
#End Region
End Class
