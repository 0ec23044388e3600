''' <summary>
''' Drives the real Form1 as the program does: Show runs Form1_Load, and the tiles and menu items
''' are clicked through PerformClick. Each test runs in its own temporary current folder, since
''' ESTARTF reads ESTART.ini from there.
''' </summary>
Public Class BoardTests
    Implements IDisposable

    Const Marker As String = "E START アプリ"
    Shared ReadOnly Home As String() = Split("Red Red Red Red Blue Blue Red Red Red Red Blue Blue Lime Lime Blue Blue Lime Lime Blue Blue Lime Lime Yellow Yellow Yellow Yellow Lime Lime Yellow Yellow Yellow Yellow")

    ReadOnly oldFolder As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Each test class instance makes its own random folder under the temp path, so one test's
    ''' ESTART.ini is never read by another.
    ''' </summary>
    ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    ReadOnly boards As New List(Of Form1)
    Dim dialogs As Integer

    Public Sub New()
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        boards.ForEach(Sub(b) b.Dispose())
        ' FileClose with no arguments closes every file opened through FileOpen, which lets the
        ' folder be deleted even after a test failed with the file still open.
        FileClose()
        Environment.CurrentDirectory = oldFolder
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>Shows a new Form1, closing with its OK button every EStart dialog it opens.</summary>
    Private Function ShowBoard() As Form1
        Dim board As New Form1
        boards.Add(board)
        ' The timer lives only while Show runs; each Tick clicks OK on any open EStart and counts
        ' it in dialogs, which the tests use to tell whether ESTARTF offered the dialog.
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        ' ToList copies OpenForms first, so the loop does not
                                        ' enumerate the collection while a dialog is closing.
                                        For Each dialog In Application.OpenForms.OfType(Of EStart)().ToList()
                                            dialogs += 1
                                            dialog.AcceptButton.PerformClick()
                                        Next
                                    End Sub
            closer.Start()
            board.Show()
        End Using
        Return board
    End Function

    Private Function StartedBoard(Optional firstField As String = Marker) As Form1
        ' Writing the marker as the first field stands for an earlier start; passing another
        ' string gives a file whose first field differs.
        FileOpen(1, "ESTART.ini", OpenMode.Output)
        WriteLine(1, firstField)
        FileClose(1)
        Return ShowBoard()
    End Function

    Private Shared Function Tile(board As Form1, number As Integer) As Button
        ' Tiles are found by their names Button1 to Button32.
        Return CType(board.Controls("Button" & number), Button)
    End Function

    Private Shared Sub Click(board As Form1, ParamArray numbers As Integer())
        For Each number In numbers
            Tile(board, number).PerformClick()
        Next
    End Sub

    Private Shared Function Colours(board As Form1) As String()
        ' BackColor.Name yields names such as "Red", in tile order, so the result compares
        ' directly with Home.
        Return Enumerable.Range(1, 32).Select(Function(n) Tile(board, n).BackColor.Name).ToArray()
    End Function

    Private Shared Function Status(board As Form1) As String
        Return CType(board.Controls("StatusStrip1"), StatusStrip).Items(0).Text
    End Function

    Private Shared Function StartMenu(board As Form1) As ToolStripMenuItem
        Return CType(CType(board.Controls("MenuStrip1"), MenuStrip).Items(0), ToolStripMenuItem)
    End Function

    <Fact>
    Public Sub StartShowsHomeBoardWithoutDialog()
        Dim board = StartedBoard()
        Assert.Equal(0, dialogs)
        Assert.Equal(Home, Colours(board))
        Assert.Equal("", Status(board))
    End Sub

    <Fact>
    Public Sub FirstStartShowsDialogOnceAndAgainForAnotherMarker()
        ' The fresh folder has no ESTART.ini, so the dialog shows; closing it writes the marker,
        ' so the second ShowBoard adds no dialog, and "other" brings it back.
        ShowBoard()
        Assert.Equal(1, dialogs)
        FileOpen(1, "ESTART.ini", OpenMode.Input)
        Dim firstField As String = ""
        Input(1, firstField)
        FileClose(1)
        Assert.Equal(Marker, firstField)
        ShowBoard()
        Assert.Equal(1, dialogs)
        StartedBoard("other")
        Assert.Equal(2, dialogs)
    End Sub

    <Fact>
    Public Sub SecondClickOnTileDeselectsIt()
        Dim board = StartedBoard()
        Click(board, 8)
        ' A selected tile has a white ForeColor and an unselected one black.
        Assert.Equal(Color.White, Tile(board, 8).ForeColor)
        Click(board, 8)
        Assert.Equal(Color.Black, Tile(board, 8).ForeColor)
    End Sub

    <Fact>
    Public Sub StartItemShowsStartInStatus()
        Dim board = StartedBoard()
        StartMenu(board).PerformClick()
        Assert.Equal("スタート！！", Status(board))
    End Sub

    <Fact>
    Public Sub EachShuffleMixesBoardAndClearsSelection()
        Dim board = StartedBoard()
        For Each item As ToolStripItem In StartMenu(board).DropDownItems
            item.PerformClick()
            Dim after = Colours(board)
            ' A shuffle only rearranges tiles: each of the four colours still fills 8 of the 32.
            Assert.All(Home.Distinct(), Sub(c) Assert.Equal(8, after.Count(Function(a) a = c)))
            Assert.NotEqual(Home, after)
            Assert.Equal("スタート！！", Status(board))
            Click(board, 1)
            Assert.Equal(Color.White, Tile(board, 1).ForeColor)
            ' The second click deselects tile 1, so the next shuffle starts with nothing selected.
            Click(board, 1)
        Next
        Dim topHalf = Colours(board).Take(16).OrderBy(Function(c) c)
        ' The home top half sorted holds 8 Red, 6 Blue and 2 Lime, so a differing multiset shows
        ' that colours crossed between the halves.
        Assert.NotEqual(Home.Take(16).OrderBy(Function(c) c), topHalf)
    End Sub

    <Fact>
    Public Sub NeighboursSwapAndOthersDoNot()
        Dim board = StartedBoard()
        ' Tiles 4 and 5 are neighbours, so Red and Blue trade places and the selection ends.
        Click(board, 4, 5)
        Assert.Equal(Color.Blue, Tile(board, 4).BackColor)
        Assert.Equal(Color.Red, Tile(board, 5).BackColor)
        Assert.Equal(Color.Black, Tile(board, 4).ForeColor)
        ' The two colours are compared by ARGB, since Color equality also compares how the colour
        ' was made.
        Assert.Equal(Color.Black.ToArgb(), Tile(board, 5).ForeColor.ToArgb())
        ' Tile 6 is not a neighbour of tile 4, so nothing swaps and tile 4 stays selected.
        Click(board, 4, 6)
        Assert.Equal(Color.Blue, Tile(board, 4).BackColor)
        Assert.Equal(Color.Blue, Tile(board, 6).BackColor)
        Assert.Equal(Color.White, Tile(board, 4).ForeColor)
    End Sub

    <Fact>
    Public Sub SolvedBoardReportsPlayerMoves()
        Dim board = StartedBoard()
        Click(board, 4, 5)
        Assert.Equal("", Status(board))
        ' Swapping 4 and 5 back restores Home, which is reported as solved after 2 moves.
        Click(board, 4, 5)
        Assert.Equal("完成！！ 2手", Status(board))
    End Sub
End Class
