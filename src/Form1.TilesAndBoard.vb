Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Selection logic for tile 18, repeated in each handler below. With nothing selected (99), a
    ''' click selects this tile and turns its text white. A second click on it deselects it and
    ''' restores black text. If the selected tile is 14, 17 or 22, the pair goes to SwapAndCheck with the
    ''' earlier tile first. Any other selection leaves the state as it is, so the click is ignored.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Select Case cIndex
            '２ターン目に押下
            Case 14
                ' The selection is cleared before SwapAndCheck, so the next click starts a fresh pick
                ' even if SwapAndCheck raises an error.
                cIndex = 99
                SwapAndCheck(Button14, Button18)
            '１手目（下のボタン）に押下
            Case 17
                cIndex = 99
                SwapAndCheck(Button17, Button18)
            '１手目
            Case 18
                cIndex = 99
                Button18.ForeColor = Color.Black
            '２手目（右のボタン）に押下
            Case 22
                cIndex = 99
                SwapAndCheck(Button22, Button18)
            '２ターン目完了
            Case 99
                cIndex = 18
                Button18.ForeColor = Color.White
            ' These empty cases act like any unlisted value: the click is ignored and the current
            ' selection stays.
            Case 15
            Case 16
        End Select

    End Sub

    ''' <summary>
    ''' Tile 19 pairs with a selected 15, 20 or 25.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Select Case cIndex
            '２ターン目に押下
            Case 15
                cIndex = 99
                SwapAndCheck(Button15, Button19)
            '１手目
            Case 19
                cIndex = 99
                Button19.ForeColor = Color.Black
            '２手目
            Case 20
                cIndex = 99
                SwapAndCheck(Button20, Button19)

            '３手目
            Case 25
                cIndex = 99
                SwapAndCheck(Button25, Button19)

            '２ターン目完了
            Case 99
                cIndex = 19
                Button19.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 20 pairs with a selected 16, 19 or 26.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Select Case cIndex
            '２ターン目に押下
            Case 16
                cIndex = 99
                SwapAndCheck(Button16, Button20)

            '１手目
            Case 19
                cIndex = 99
                SwapAndCheck(Button19, Button20)

            '２手目
            Case 20
                cIndex = 99
                Button20.ForeColor = Color.Black

            '３手目
            Case 26
                cIndex = 99
                SwapAndCheck(Button26, Button20)

            '２ターン目完了
            Case 99
                cIndex = 20
                Button20.ForeColor = Color.White
            Case 17, 18
        End Select

    End Sub

    ''' <summary>
    ''' Tile 21 pairs with a selected 17, 22 or 27.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Select Case cIndex
            '２ターン目に押下
            Case 17
                cIndex = 99
                SwapAndCheck(Button17, Button21)
            '１手目
            Case 21
                cIndex = 99
                Button21.ForeColor = Color.Black
            '２手目
            Case 22
                cIndex = 99
                SwapAndCheck(Button22, Button21)
            '３手目
            Case 27
                cIndex = 99
                SwapAndCheck(Button27, Button21)
            '２ターン目完了
            Case 99
                cIndex = 21
                Button21.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 22 pairs with a selected 18, 21, 23 or 28.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Select Case cIndex
            '２ターン目に押下
            Case 18
                cIndex = 99
                SwapAndCheck(Button18, Button22)
            '１手目
            Case 21
                cIndex = 99
                SwapAndCheck(Button21, Button22)
            '２手目
            Case 22
                cIndex = 99
                Button22.ForeColor = Color.Black
            '３手目
            Case 23
                cIndex = 99
                SwapAndCheck(Button23, Button22)
            '２ターン目完了,４手目
            Case 28
                cIndex = 99
                SwapAndCheck(Button28, Button22)
            Case 99
                cIndex = 22
                Button22.ForeColor = Color.White
            Case 19, 20
        End Select

    End Sub

    ''' <summary>
    ''' Tile 23 pairs with a selected 22, 24 or 29.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Select Case cIndex
            '２ターン目に押下
            Case 22
                cIndex = 99
                SwapAndCheck(Button22, Button23)
            '１手目
            Case 23
                cIndex = 99
                Button23.ForeColor = Color.Black
            '２手目
            Case 24
                cIndex = 99
                SwapAndCheck(Button24, Button23)

            '３手目
            Case 29
                cIndex = 99
                SwapAndCheck(Button29, Button23)

            '２ターン目完了
            Case 99
                cIndex = 23
                Button23.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 24 pairs with a selected 23, 25 or 30.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Select Case cIndex
            '２ターン目に押下
            Case 23
                cIndex = 99
                SwapAndCheck(Button23, Button24)
            '１手目
            Case 24
                cIndex = 99
                Button24.ForeColor = Color.Black
            '２手目
            Case 25
                cIndex = 99
                SwapAndCheck(Button25, Button24)
            '３手目
            Case 30
                cIndex = 99
                SwapAndCheck(Button30, Button24)
            '２ターン目完了
            Case 99
                cIndex = 24
                Button24.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 25 pairs with a selected 19, 24, 26 or 31.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Select Case cIndex
            '２ターン目に押下
            Case 19
                cIndex = 99
                SwapAndCheck(Button19, Button25)
            '１手目
            Case 24
                cIndex = 99
                SwapAndCheck(Button24, Button25)
            '２手目
            Case 25
                cIndex = 99
                Button25.ForeColor = Color.Black
            '３手目
            Case 26
                cIndex = 99
                SwapAndCheck(Button26, Button25)
            '２ターン目完了
            Case 31
                cIndex = 99
                SwapAndCheck(Button31, Button25)
            Case 99
                cIndex = 25
                Button25.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 26 pairs with a selected 20, 25 or 32.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Select Case cIndex
            '２ターン目に押下
            Case 20
                cIndex = 99
                SwapAndCheck(Button20, Button26)
            '１手目
            Case 25
                cIndex = 99
                SwapAndCheck(Button25, Button26)
            '２手目
            Case 26
                cIndex = 99
                Button26.ForeColor = Color.Black

            '２ターン目完了
            Case 32
                cIndex = 99
                SwapAndCheck(Button32, Button26)
            Case 99
                cIndex = 26
                Button26.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 27 pairs only with a selected 21 or 28.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Select Case cIndex
            '２ターン目に押下
            Case 21
                cIndex = 99
                SwapAndCheck(Button21, Button27)
            '１手目
            Case 27
                cIndex = 99
                Button27.ForeColor = Color.Black
            '２手目
            Case 28
                cIndex = 99
                SwapAndCheck(Button28, Button27)
            Case 99
                cIndex = 27
                Button27.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 28 pairs with a selected 22, 27 or 29.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Select Case cIndex
            '２ターン目に押下
            Case 22
                cIndex = 99
                SwapAndCheck(Button22, Button28)
            '１手目
            Case 27
                cIndex = 99
                SwapAndCheck(Button27, Button28)
            '２手目
            Case 28
                cIndex = 99
                Button28.ForeColor = Color.Black
            '３手目
            Case 29
                cIndex = 99
                SwapAndCheck(Button29, Button28)
            Case 99
                cIndex = 28
                Button28.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 29 pairs with a selected 23, 28 or 30.
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Select Case cIndex
            '２ターン目に押下
            Case 23
                cIndex = 99
                SwapAndCheck(Button23, Button29)
            '１手目
            Case 28
                cIndex = 99
                SwapAndCheck(Button28, Button29)
            '２手目
            Case 29
                cIndex = 99
                Button29.ForeColor = Color.Black
            '３手目
            Case 30
                cIndex = 99
                SwapAndCheck(Button30, Button29)
            Case 99
                cIndex = 29
                Button29.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 30 pairs with a selected 24, 29 or 31.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        Select Case cIndex
            '２ターン目に押下
            Case 24
                cIndex = 99
                SwapAndCheck(Button24, Button30)
            '１手目
            Case 29
                cIndex = 99
                SwapAndCheck(Button29, Button30)
            '２手目
            Case 30
                cIndex = 99
                Button30.ForeColor = Color.Black
            '３手目
            Case 31
                cIndex = 99
                SwapAndCheck(Button31, Button30)
            Case 99
                cIndex = 30
                Button30.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 31 pairs with a selected 25, 30 or 32.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Select Case cIndex
            '２ターン目に押下
            Case 25
                cIndex = 99
                SwapAndCheck(Button25, Button31)
            '１手目
            Case 30
                cIndex = 99
                SwapAndCheck(Button30, Button31)
            '２手目
            Case 31
                cIndex = 99
                Button31.ForeColor = Color.Black
            '３手目
            Case 32
                cIndex = 99
                SwapAndCheck(Button32, Button31)
            Case 99
                cIndex = 31
                Button31.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Tile 32 pairs only with a selected 26 or 31.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Select Case cIndex
            '２ターン目に押下
            Case 26
                cIndex = 99
                SwapAndCheck(Button26, Button32)
            '１手目
            Case 31
                cIndex = 99
                SwapAndCheck(Button31, Button32)
            '２手目
            Case 32
                cIndex = 99
                Button32.ForeColor = Color.Black
            Case 99
                cIndex = 32
                Button32.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Resets to the starting board: no selection (99), cPlayerMove 1, cMoves 0 and empty status text.
    ''' Each Tag names the same colour as that button's BackColor. The two lists below are kept in
    ''' step by hand and must match tile by tile.
    ''' </summary>
    Private Sub INI()
        cPlayerMove = 1
        cIndex = 99
        cMoves = 0
        '過去の結果初期化
        ToolStripStatusLabel1.Text = ""
        ' Eight tiles of each colour. Red is 1 to 4 and 7 to 10. Blue is 5, 6, 11, 12, 15, 16, 19
        ' and 20. Lime is 13, 14, 17, 18, 21, 22, 27 and 28. Yellow is 23 to 26 and 29 to 32.
        Button1.Tag = "Red"
        Button2.Tag = "Red"
        Button3.Tag = "Red"
        Button4.Tag = "Red"
        Button5.Tag = "Blue"
        Button6.Tag = "Blue"
        Button7.Tag = "Red"
        Button8.Tag = "Red"
        Button9.Tag = "Red"
        Button10.Tag = "Red"
        Button11.Tag = "Blue"
        Button12.Tag = "Blue"
        Button13.Tag = "Lime"
        Button14.Tag = "Lime"
        Button15.Tag = "Blue"
        Button16.Tag = "Blue"
        Button17.Tag = "Lime"
        Button18.Tag = "Lime"
        Button19.Tag = "Blue"
        Button20.Tag = "Blue"
        Button21.Tag = "Lime"
        Button22.Tag = "Lime"
        Button23.Tag = "Yellow"
        Button24.Tag = "Yellow"
        Button25.Tag = "Yellow"
        Button26.Tag = "Yellow"
        Button27.Tag = "Lime"
        Button28.Tag = "Lime"
        Button29.Tag = "Yellow"
        Button30.Tag = "Yellow"
        Button31.Tag = "Yellow"
        Button32.Tag = "Yellow"

        Button1.BackColor = Color.Red
        Button2.BackColor = Color.Red
        Button3.BackColor = Color.Red
        Button4.BackColor = Color.Red
        Button5.BackColor = Color.Blue
        Button6.BackColor = Color.Blue
        Button7.BackColor = Color.Red
        Button8.BackColor = Color.Red
        Button9.BackColor = Color.Red
        Button10.BackColor = Color.Red
        Button11.BackColor = Color.Blue
        Button12.BackColor = Color.Blue
        Button13.BackColor = Color.Lime
        Button14.BackColor = Color.Lime
        Button15.BackColor = Color.Blue
        Button16.BackColor = Color.Blue
        Button17.BackColor = Color.Lime
        Button18.BackColor = Color.Lime
        Button19.BackColor = Color.Blue
        Button20.BackColor = Color.Blue
        Button21.BackColor = Color.Lime
        Button22.BackColor = Color.Lime
        Button23.BackColor = Color.Yellow
        Button24.BackColor = Color.Yellow
        Button25.BackColor = Color.Yellow
        Button26.BackColor = Color.Yellow
        Button27.BackColor = Color.Lime
        Button28.BackColor = Color.Lime
        Button29.BackColor = Color.Yellow
        Button30.BackColor = Color.Yellow
        Button31.BackColor = Color.Yellow
        Button32.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Swaps the colours of the selected tile (bA) and the clicked neighbour (bB); each Tag keeps
    ''' the home colour of its place. Only a player's move (cPlayerMove 1) counts in cMoves and checks
    ''' whether every tile is back on its home colour.
    ''' </summary>
    Private Sub SwapAndCheck(bA As Button, bB As Button)
        Dim cColor As Color
        cColor = bA.BackColor
        bA.BackColor = bB.BackColor
        bB.BackColor = cColor
        bA.ForeColor = Color.Black
        If cPlayerMove = 1 Then
            cMoves = cMoves + 1
            For inx = 1 To 32
                If Controls("Button" & inx).BackColor.Name <> Controls("Button" & inx).Tag Then
                    Exit Sub
                End If
            Next
            ToolStripStatusLabel1.Text = "完成！！ " & cMoves & "手"
        End If
    End Sub

    ''' <summary>
    ''' Makes one random move. It picks a tile and a direction and derives iNeighbour. It then
    ''' calls iNeighbour's click handler with cIndex already set to the picked tile, so that handler
    ''' takes its pairing branch. sender and e are passed through unchanged.
    ''' </summary>
    Private Sub ShuffleOnce(sender As Object, e As EventArgs)
        Dim iDirection As Integer

        Dim iNeighbour As Integer
        iNeighbour = 99
        ' Held at 0 for the whole forced click and restored to 1 at the end.
        cPlayerMove = 0
        Dim iLoop As Integer = 1
        ' Retries until a tile and direction give a neighbour. The loop exits only after iNeighbour is
        ' assigned, so 99 never reaches the dispatch below.
        Do
            Randomize()
            ' Rnd is in [0,1), so Int(Rnd() * 4) gives 0 to 3 and the tile expression gives 1 to
            ' 32.
            iDirection = Int(Rnd() * 4)
            cIndex = Int(Rnd() * 32) + 1
            Select Case iDirection
                Case 0
                    Select Case cIndex
                        ' Direction 0 steps up one row: back 6, or back 4 where the row beside the
                        ' hole holds four tiles. Tiles 1 to 6 are excluded, so iNeighbour is at least 1.
                        ' For example, tile 29 gives iNeighbour 23, whose handler accepts 29.
                        Case 1, 2, 3, 4, 5, 6, 23, 24
                        Case 15 To 22
                            iNeighbour = cIndex - 4
                            iLoop = 0
                        Case Else
                            iNeighbour = cIndex - 6
                            iLoop = 0
                    End Select

                Case 1
                    Select Case cIndex
                        ' Direction 1 steps back 1. Excluding tile 1 keeps iNeighbour at 1 or more.
                        Case 1, 7, 13, 15, 17, 19, 21, 27
                        Case Else
                            iNeighbour = cIndex - 1
                            iLoop = 0
                    End Select
                Case 2
                    Select Case cIndex
                        ' Direction 2 steps down one row: forward 6, or forward 4 where the row
                        ' beside the hole holds four tiles. Excluding 27 to 32 keeps iNeighbour at 32 or
                        ' less; for example, 23 gives 29.
                        Case 9, 10, 27, 28, 29, 30, 31, 32
                        Case 11 To 18
                            iNeighbour = cIndex + 4
                            iLoop = 0
                        Case Else
                            iNeighbour = cIndex + 6
                            iLoop = 0
                    End Select
                Case 3
                    Select Case cIndex
                        ' Direction 3 steps forward 1. Excluding 32 keeps iNeighbour within 32.
                        Case 6, 12, 14, 16, 18, 20, 26, 32
                        Case Else
                            iNeighbour = cIndex + 1
                            iLoop = 0
                    End Select
            End Select
        Loop While iLoop <> 0
        ' iNeighbour is always 1 to 32 here, so exactly one case runs. The handler is the neighbour's and
        ' cIndex holds the picked tile, so the call acts like selecting the picked tile and then
        ' clicking its neighbour.
        Select Case iNeighbour
            Case 1
                Button1_Click(sender, e)
            Case 2
                Button2_Click(sender, e)
            Case 3
                Button3_Click(sender, e)
            Case 4
                Button4_Click(sender, e)
            Case 5
                Button5_Click(sender, e)
            Case 6
                Button6_Click(sender, e)
            Case 7
                Button7_Click(sender, e)
            Case 8
                Button8_Click(sender, e)
            Case 9
                Button9_Click(sender, e)
            Case 10
                Button10_Click(sender, e)
            Case 11
                Button11_Click(sender, e)
            Case 12
                Button12_Click(sender, e)
            Case 13
                Button13_Click(sender, e)
            Case 14
                Button14_Click(sender, e)
            Case 15
                Button15_Click(sender, e)
            Case 16
                Button16_Click(sender, e)
            Case 17
                Button17_Click(sender, e)
            Case 18
                Button18_Click(sender, e)
            Case 19
                Button19_Click(sender, e)
            Case 20
                Button20_Click(sender, e)
            Case 21
                Button21_Click(sender, e)
            Case 22
                Button22_Click(sender, e)
            Case 23
                Button23_Click(sender, e)
            Case 24
                Button24_Click(sender, e)
            Case 25
                Button25_Click(sender, e)
            Case 26
                Button26_Click(sender, e)
            Case 27
                Button27_Click(sender, e)
            Case 28
                Button28_Click(sender, e)
            Case 29
                Button29_Click(sender, e)
            Case 30
                Button30_Click(sender, e)
            Case 31
                Button31_Click(sender, e)
            Case 32
                Button32_Click(sender, e)

        End Select
        cPlayerMove = 1
    End Sub

End Class
