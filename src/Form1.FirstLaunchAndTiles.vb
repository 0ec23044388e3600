' Form1 code that checks a settings file at start-up and runs a tile-swapping board made of
' Button1 to Button17. ESTARTF reads the first field of ESTART.ini. Unless that field holds the
' expected text, it shows the EStart dialog modally and reports "Install"; otherwise it reports
' "Not". The tile click handlers share one field, cIndex, as a two-click state machine: the first
' click stores the tile's number, and the second click either cancels it or, for a listed
' neighbour, hands both buttons to SwapAndCheck. The Case labels in each handler form that tile's
' adjacency list, so changing the board layout means editing these lists on both sides of every
' pair.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "Install" after showing the EStart dialog when the file's first field differs from
    ''' the marker text, and "Not" when it matches.
    ''' </summary>
    Private Function ESTARTF() As String
        Dim Number As Integer
        ' Number を取得
        Number = FreeFile()
        Dim FLINE As String
        ' Default result, kept only if no later assignment runs.
        ESTARTF = ""
        ' From here on, any runtime error jumps to L0, which closes the file and resumes at the
        ' statement after the one that failed.
        On Error GoTo L0
        ' ファイルをオープン
        FileOpen(Number, "ESTART.ini", OpenMode.Input)
        ' データ入力
        FLINE = ""
        ' Input reads one delimited field rather than a whole line, so a comma in the first line
        ' would split the text compared below.
        Input(Number, FLINE)
        ' A failed open or read leaves FLINE as the empty string set just above, so the comparison
        ' fails and the dialog branch runs.
        If FLINE <> "E START アプリ" Then
            Dim S As New EStart
            ' ShowDialog blocks until EStart closes, so the caller receives "Install" only after
            ' the dialog has finished.
            S.ShowDialog()
            ESTARTF = "Install"
        Else
            ESTARTF = "Not"
        End If

        ' ファイルクローズ
        FileClose(Number)
        ' Exit Function keeps the normal path from falling through into the error handler.
        Exit Function

L0:

        ' ファイルクローズ
        FileClose(Number)
        ' Resume Next continues after the failing statement instead of leaving the function, so
        ' the comparison and the return assignment still run.
        Resume Next
    End Function

    ''' <summary>
    ''' Every tile handler follows the same protocol. cIndex 99 means no tile is selected. Clicking
    ''' a free tile selects it and whitens its text. Clicking the selected tile again deselects it.
    ''' Clicking a listed neighbour clears the selection and calls SwapAndCheck with (selected, clicked).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Select Case cIndex
            Case 1
                ' cIndex is reset before SwapAndCheck runs in every branch, so each pair of clicks uses
                ' the selection only once.
                cIndex = 99
                Button1.ForeColor = Color.Black
            Case 2
                cIndex = 99
                ' Argument order is always (previously selected tile, tile just clicked); for
                ' example, cIndex = 2 followed by a click here calls SwapAndCheck(Button2, Button1).
                SwapAndCheck(Button2, Button1)
            Case 7
                cIndex = 99
                SwapAndCheck(Button7, Button1)
            ' Nothing is selected, so this click stores tile 1 as the selection; any cIndex value
            ' not listed in a Case leaves the state unchanged.
            Case 99
                cIndex = 1
                Button1.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 2's neighbours are 1, 3 and 8; a click while any other tile is selected is ignored and
    ''' that selection stays active.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Select Case cIndex
            Case 1
                cIndex = 99
                SwapAndCheck(Button1, Button2)
            Case 2
                cIndex = 99
                Button2.ForeColor = Color.Black
            Case 3
                cIndex = 99
                SwapAndCheck(Button3, Button2)
            Case 8
                cIndex = 99
                SwapAndCheck(Button8, Button2)
            Case 99
                cIndex = 2
                Button2.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Select Case cIndex
            Case 2
                cIndex = 99
                SwapAndCheck(Button2, Button3)
            Case 3
                cIndex = 99
                Button3.ForeColor = Color.Black
            Case 4
                cIndex = 99
                SwapAndCheck(Button4, Button3)
            Case 9
                cIndex = 99
                SwapAndCheck(Button9, Button3)
            Case 99
                cIndex = 3
                Button3.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tiles 2 to 5 follow one pattern: left, right and the tile six numbers higher.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case cIndex
            Case 3
                cIndex = 99
                SwapAndCheck(Button3, Button4)
            Case 4
                cIndex = 99
                Button4.ForeColor = Color.Black
            Case 5
                cIndex = 99
                SwapAndCheck(Button5, Button4)
            Case 10
                cIndex = 99
                SwapAndCheck(Button10, Button4)
            Case 99
                cIndex = 4
                Button4.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Select Case cIndex
            Case 4
                cIndex = 99
                SwapAndCheck(Button4, Button5)
            Case 5
                cIndex = 99
                Button5.ForeColor = Color.Black
            Case 6
                cIndex = 99
                SwapAndCheck(Button6, Button5)
            Case 11
                cIndex = 99
                SwapAndCheck(Button11, Button5)
            Case 99
                cIndex = 5
                Button5.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 6 has only 5 and 12 as neighbours, so a selection of 7 is ignored here even though its
    ''' number is adjacent.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Select Case cIndex
            Case 5
                cIndex = 99
                SwapAndCheck(Button5, Button6)
            Case 6
                cIndex = 99
                Button6.ForeColor = Color.Black
            Case 12
                cIndex = 99
                SwapAndCheck(Button12, Button6)
            Case 99
                cIndex = 6
                Button6.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 7 starts the second row, so its neighbours are 1 above, 8 to the right and 13 below; it
    ''' has no left neighbour.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Select Case cIndex
            Case 1
                cIndex = 99
                SwapAndCheck(Button1, Button7)
            Case 7
                cIndex = 99
                Button7.ForeColor = Color.Black
            Case 8
                cIndex = 99
                SwapAndCheck(Button8, Button7)
            Case 13
                cIndex = 99
                SwapAndCheck(Button13, Button7)
            Case 99
                cIndex = 7
                Button7.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Select Case cIndex
            Case 2
                cIndex = 99
                SwapAndCheck(Button2, Button8)
            Case 7
                cIndex = 99
                SwapAndCheck(Button7, Button8)
            Case 8
                cIndex = 99
                Button8.ForeColor = Color.Black
            Case 9
                cIndex = 99
                SwapAndCheck(Button9, Button8)
            Case 14
                cIndex = 99
                SwapAndCheck(Button14, Button8)
            Case 99
                cIndex = 8
                Button8.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 9 has no tile below it: its neighbours are only 3, 8 and 10.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Select Case cIndex
            Case 3
                cIndex = 99
                SwapAndCheck(Button3, Button9)
            Case 8
                cIndex = 99
                SwapAndCheck(Button8, Button9)
            Case 9
                cIndex = 99
                Button9.ForeColor = Color.Black
            Case 10
                cIndex = 99
                SwapAndCheck(Button10, Button9)
            Case 99
                cIndex = 9
                Button9.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 10 also has no tile below; its neighbours are 4, 9 and 11.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Select Case cIndex
            Case 4
                cIndex = 99
                SwapAndCheck(Button4, Button10)
            Case 9
                cIndex = 99
                SwapAndCheck(Button9, Button10)
            Case 10
                cIndex = 99
                Button10.ForeColor = Color.Black
            Case 11
                cIndex = 99
                SwapAndCheck(Button11, Button10)
            Case 99
                cIndex = 10
                Button10.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 11 links down to 15 rather than to 17, so the rows below the second are not numbered in
    ''' steps of six.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Select Case cIndex
            Case 5
                cIndex = 99
                SwapAndCheck(Button5, Button11)
            Case 10
                cIndex = 99
                SwapAndCheck(Button10, Button11)
            Case 11
                cIndex = 99
                Button11.ForeColor = Color.Black
            Case 12
                cIndex = 99
                SwapAndCheck(Button12, Button11)
            Case 15
                cIndex = 99
                SwapAndCheck(Button15, Button11)
            Case 99
                cIndex = 11
                Button11.ForeColor = Color.White
            ' Selections 13 or 14 match this Case and do nothing, which has the same effect as any
            ' unlisted value: the selection stays active.
            Case 13, 14

        End Select
    End Sub

    ''' <summary>
    ''' Tile 12 ends the second row; its neighbours are 6, 11 and 16.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Select Case cIndex
            Case 6
                cIndex = 99
                SwapAndCheck(Button6, Button12)
            Case 11
                cIndex = 99
                SwapAndCheck(Button11, Button12)
            Case 12
                cIndex = 99
                Button12.ForeColor = Color.Black
            Case 16
                cIndex = 99
                SwapAndCheck(Button16, Button12)
            Case 99
                cIndex = 12
                Button12.ForeColor = Color.White
        End Select
    End Sub


    ''' <summary>
    ''' Tile 13 sits under 7 and above 17, and its side neighbour is 14.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Select Case cIndex
            Case 7
                cIndex = 99
                SwapAndCheck(Button7, Button13)
            Case 13
                cIndex = 99
                Button13.ForeColor = Color.Black
            Case 14
                cIndex = 99
                SwapAndCheck(Button14, Button13)
            Case 17
                cIndex = 99
                SwapAndCheck(Button17, Button13)
            Case 99
                cIndex = 13
                Button13.ForeColor = Color.White
            ' Selections 15 and 16 are matched here with no action, so tile 13 never swaps with
            ' them.
            Case 15, 16

        End Select
    End Sub

    ''' <summary>
    ''' Tile 14 sits under 8 and above 18, and its side neighbour is 13.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Select Case cIndex
            Case 8
                cIndex = 99
                SwapAndCheck(Button8, Button14)
            Case 13
                cIndex = 99
                SwapAndCheck(Button13, Button14)
            Case 14
                cIndex = 99
                Button14.ForeColor = Color.Black
            Case 18
                cIndex = 99
                SwapAndCheck(Button18, Button14)
            Case 99
                cIndex = 14
                Button14.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Tile 15 sits under 11 and above 19, and its side neighbour is 16; 14 is not a neighbour.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Select Case cIndex
            Case 11
                cIndex = 99
                SwapAndCheck(Button11, Button15)
            Case 15
                cIndex = 99
                Button15.ForeColor = Color.Black
            Case 16
                cIndex = 99
                SwapAndCheck(Button16, Button15)
            Case 19
                cIndex = 99
                SwapAndCheck(Button19, Button15)
            Case 99
                cIndex = 15
                Button15.ForeColor = Color.White
            ' Selections 17 and 18 are matched here with no action, so the selection stays active.
            Case 17, 18

        End Select
    End Sub

    ''' <summary>
    ''' Tile 16 sits under 12 and above 20, and its side neighbour is 15.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Select Case cIndex
            Case 12
                cIndex = 99
                SwapAndCheck(Button12, Button16)
            Case 15
                cIndex = 99
                SwapAndCheck(Button15, Button16)
            Case 16
                cIndex = 99
                Button16.ForeColor = Color.Black
            Case 20
                cIndex = 99
                SwapAndCheck(Button20, Button16)
            Case 99
                cIndex = 16
                Button16.ForeColor = Color.White
            ' Selections 13 and 14 are matched here and ignored.
            Case 13, 14

        End Select
    End Sub

    ''' <summary>
    ''' Tile 17 sits under 13 and above 21, and its side neighbour is 18; for example, cIndex = 21
    ''' followed by a click here calls SwapAndCheck(Button21, Button17).
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Select Case cIndex
            Case 13
                cIndex = 99
                SwapAndCheck(Button13, Button17)
            Case 17
                cIndex = 99
                Button17.ForeColor = Color.Black
            Case 18
                cIndex = 99
                SwapAndCheck(Button18, Button17)
            Case 21
                cIndex = 99
                SwapAndCheck(Button21, Button17)
            Case 99
                cIndex = 17
                Button17.ForeColor = Color.White
            ' Selections 19 and 20 are matched here and ignored, so tile 17 does not swap with
            ' them.
            Case 19, 20

        End Select
    End Sub
End Class
