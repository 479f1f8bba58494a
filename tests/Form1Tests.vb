Imports System.IO
Imports PCExpress10EN

''' <summary>
''' Drives Form1 as a user would, by clicking its menu items, setting its controls and raising mouse
''' events, while a User object answers each modal file dialog or message box. Each test then checks
''' the form's controls, its private fields or the files written to disk.
''' </summary>
Public Class Form1Tests

    ' 40 × 60 stitches: two page columns and two page rows. Four quarters, each a shade off a thread:
    ' 3713 (242, 202, 199), 3705 (202, 33, 64), 310 (0, 0, 0) and 728 (208, 171, 42).
    Private Shared ReadOnly shades As Color() = {Color.FromArgb(241, 201, 198), Color.FromArgb(203, 34, 63), Color.FromArgb(2, 1, 0), Color.FromArgb(207, 172, 43)}
    ''' <summary>
    ''' Kept in the same order as shades, so index q names the thread that shade q should become.
    ''' </summary>
    Private Shared ReadOnly threads As Color() = {Color.FromArgb(242, 202, 199), Color.FromArgb(202, 33, 64), Color.FromArgb(0, 0, 0), Color.FromArgb(208, 171, 42)}

    ''' <summary>
    ''' Picks the shade for the quarter that holds (x, y). For example, (37, 55) gives 37 \ 20 + 2 *
    ''' (55 \ 30) = 1 + 2 = 3, the 728 shade. Only 40 × 60 pictures stay within the four indexes.
    ''' </summary>
    Private Shared Function Quarters(x As Integer, y As Integer) As Color
        Return shades((x \ 20) + 2 * (y \ 30))
    End Function

    ''' <summary>
    ''' The caller owns the returned form and disposes it through Using.
    ''' </summary>
    Private Shared Function Started() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Starts the program and opens the picture through its file dialog.</summary>
    Private Shared Function Opened(picture As String) As Form1
        Dim form = Started()
        ' The User must exist before the click, because PerformClick blocks inside the modal file
        ' dialog until User's timer types the picture's path and accepts. Disposing it afterwards
        ' stops that timer.
        Using user As New User(picture)
            form.AbrirToolStripMenuItem.PerformClick()
        End Using
        Return form
    End Function

    ''' <summary>
    ''' Gathers the distinct pixel colours of an image, so a test can count how many threads a chart
    ''' uses.
    ''' </summary>
    Private Shared Function Colours(image As Bitmap) As HashSet(Of Color)
        Dim seen As New HashSet(Of Color)
        For x = 0 To image.Width - 1
            For y = 0 To image.Height - 1
                seen.Add(image.GetPixel(x, y))
            Next
        Next
        Return seen
    End Function

    <Fact>
    Sub StartLoadsThe447ThreadPalette()
        Using form = Started()
            ' Reads private arrays by reflection; a thread's colour in dmc and its name in dmcn
            ' share the same index.
            Dim dmc As Color() = User.Field(form, "dmc")
            Dim dmcn As String() = User.Field(form, "dmcn")
            Assert.Equal(447, dmc.Length)
            Assert.Equal(Color.FromArgb(242, 202, 199), dmc(0))
            Assert.Equal("3713", dmcn(0))
            Assert.Equal(Color.FromArgb(0, 0, 0), dmc(446))
            Assert.Equal("310", dmcn(446))
        End Using
    End Sub

    <Fact>
    Sub OpenMatchesEachColourToTheNearestThread()
        Using form = Opened(User.Picture(40, 60, AddressOf Quarters))
            Dim chart = CType(form.PictureBox4.Image, Bitmap)
            For q = 0 To 3
                ' Samples the top-left stitch of each quarter: q = 3 reads (20 * 1, 30 * 1) = (20,
                ' 30).
                Assert.Equal(threads(q).ToArgb(), chart.GetPixel(20 * (q Mod 2), 30 * (q \ 2)).ToArgb())
            Next
            ' The colour count is set to the number of distinct threads that were matched, here
            ' four.
            Assert.Equal(4, CInt(form.ncol.Value))
            Assert.True(form.GuardarToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Sub OpenKeepsTheChartWhenThePictureIsOver500000Pixels()
        Using form = Opened(User.Picture(40, 60, AddressOf Quarters))
            Dim chart = form.PictureBox4.Image
            ' 1000 × 501 = 501000 pixels, just over the limit, while each shade is still a normal
            ' colour.
            Using user As New User(User.Picture(1000, 501, Function(x, y) shades(x Mod 2)))
                form.AbrirToolStripMenuItem.PerformClick()
                Assert.Equal({"The image size is too large"}, user.Messages)
            End Using
            ' Same reference, so the refused open left the earlier chart in place rather than
            ' redrawing it.
            Assert.Same(chart, form.PictureBox4.Image)
        End Using
    End Sub

    <Fact>
    Sub OpenLeavesClearPixelsUnstitchedAndLightensPartClearOnes()
        ' Left half clear; right half 3713 seen through alpha 200, which adds 255 - 200 to each channel.
        Dim picture = User.Picture(4, 2, Function(x, y) If(x < 2, Color.Transparent, Color.FromArgb(200, 187, 147, 144)))
        Using form As Form1 = Started(), user As New User(picture)
            form.AbrirToolStripMenuItem.PerformClick()
            Assert.Equal({"The image has transparency"}, user.Messages)
            Dim chart = CType(form.PictureBox4.Image, Bitmap)
            Assert.Equal(0, chart.GetPixel(0, 0).A)
            ' 187 + 55, 147 + 55 and 144 + 55 give (242, 202, 199), which is exactly 3713.
            Assert.Equal(threads(0).ToArgb(), chart.GetPixel(3, 1).ToArgb())
            Dim preview = CType(form.PictureBox9.Image, Bitmap)
            ' The preview has a 100-pixel margin and draws 10 pixels per stitch. So (105, 105)
            ' lies in clear stitch (0, 0) and shows white, and (135, 105) lies in stitch (3, 0).
            Assert.Equal(Color.White.ToArgb(), preview.GetPixel(100 + 5, 100 + 5).ToArgb())
            Assert.Equal(threads(0).ToArgb(), preview.GetPixel(100 + 35, 100 + 5).ToArgb())
        End Using
    End Sub

    <Fact>
    Sub CalculateCutsTheChartAndRedrawsThePreview()
        Using form = Opened(User.Picture(40, 60, AddressOf Quarters))
            ' Sorted by brightness the threads are 3713, 728, 3705, 310: three colours keep the
            ' first, the last and the one halfway, so 728 falls to its nearest, 3705.
            form.ncol.Value = 3
            form.CalcularToolStripMenuItem.PerformClick()
            Assert.Equal(3, CInt(form.ncol.Value))
            Dim preview = CType(form.PictureBox9.Image, Bitmap)
            ' 40 stitches × 10 pixels plus 200 of margin gives 600. 60 × 10 + 200 gives 800.
            Assert.Equal(New Size(40 * 10 + 200, 60 * 10 + 200), preview.Size)
            ' Stitch (20, 30) lies in the 728 quarter, which now shows 3705 (threads(1)). Stitch
            ' (0, 30) keeps 310 (threads(2)).
            Assert.Equal(threads(1).ToArgb(), preview.GetPixel(100 + 20 * 10 + 5, 100 + 30 * 10 + 5).ToArgb())
            Assert.Equal(threads(2).ToArgb(), preview.GetPixel(100 + 5, 100 + 30 * 10 + 5).ToArgb())
            Assert.Equal(3, Colours(CType(form.PictureBox4.Image, Bitmap)).Count)
        End Using
    End Sub

    <Fact>
    Sub LensShowsThePanelOnlyWhileTickedAndPressed()
        Using form = Opened(User.Picture(40, 60, AddressOf Quarters))
            ' A press while CheckBox1 is clear must leave the lens panel hidden.
            User.Mouse(form.PictureBox9, "OnMouseDown", 150, 120)
            Assert.False(form.Panel2.Visible)
            form.CheckBox1.Checked = True
            User.Mouse(form.PictureBox9, "OnMouseDown", 150, 120)
            Assert.True(form.Panel2.Visible)
            Assert.Same(form.PictureBox9.Image, form.PictureBox5.Image)
            ' The panel is centred on the press point.
            Assert.Equal(New Point(150 - form.Panel2.Width / 2, 120 - form.Panel2.Height / 2), form.Panel2.Location)
            User.Mouse(form.PictureBox9, "OnMouseUp", 150, 120)
            Assert.False(form.Panel2.Visible)
        End Using
    End Sub

    <Fact>
    Sub DraggingTheBackgroundOrMenuMovesTheWindow()
        Using form = Started()
            Dim start = form.Location
            ' The press at (10, 10) and the move to (30, 25) shift the window by (20, 15). The
            ' move after the release must not shift it.
            User.Mouse(form, "OnMouseDown", 10, 10)
            User.Mouse(form, "OnMouseMove", 30, 25)
            User.Mouse(form, "OnMouseUp", 30, 25)
            User.Mouse(form, "OnMouseMove", 60, 60)
            Assert.Equal(start + New Size(20, 15), form.Location)
            ' The menu strip drags too: a press at (10, 10) and a move to (15, 5) add (5, -5), for
            ' a total of (25, 10).
            User.Mouse(form.MenuStrip1, "OnMouseDown", 10, 10)
            User.Mouse(form.MenuStrip1, "OnMouseMove", 15, 5)
            Assert.Equal(start + New Size(25, 10), form.Location)
        End Using
    End Sub

    <Fact>
    Sub HelpAndLicenseShowTheirTexts()
        Using form = Started(), user As New User()
            form.AjudaToolStripMenuItem.PerformClick()
            form.LicençaToolStripMenuItem.PerformClick()
            ' The boxes' texts match the two hidden text boxes, in the order the items were
            ' clicked.
            Assert.Equal({form.TextBox1.Text, form.TextBox2.Text}, user.Messages)
            Assert.Contains("Calculate", user.Messages(0))
            Assert.Contains("Demo version", user.Messages(1))
        End Using
    End Sub

    <Fact>
    Sub SaveWritesEveryPageAndTheKeyUnlessCancelled()
        Dim picture = User.Picture(40, 60, AddressOf Quarters)
        ' The pages are written next to the picture, in its own new folder, so the "AH*" search
        ' sees only this test's files.
        Dim prefix = Path.Combine(Path.GetDirectoryName(picture), "AH")
        Using form = Opened(picture)
            ' The save dialog still takes the prefix. The two message boxes that follow are
            ' answered Cancel, and then nothing may be written.
            Using user As New User(prefix) With {.Answer = DialogResult.Cancel}
                form.GuardarToolStripMenuItem.PerformClick()
                Assert.Equal(2, user.Messages.Count)
            End Using
            Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(prefix), "AH*"))
            Using user As New User(prefix)
                form.GuardarToolStripMenuItem.PerformClick()
                Assert.Equal("Chart saved", user.Messages.Last())
            End Using
            ' Two page columns and two rows, then the key in the third column.
            Dim pages = {"AH_1_1.png", "AH_1_2.png", "AH_2_1.png", "AH_2_2.png", "AH_3_1.png"}
            ' Pages are named prefix_column_row.
            Assert.Equal(pages, Directory.GetFiles(Path.GetDirectoryName(prefix), "AH*").Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            ' The first cell of page (2, 2) is stitch (37, 55), in the 728 quarter.
            Using page As New Bitmap(prefix & "_2_2.png")
                ' The pages keep a 25-pixel margin, so (27, 27) is inside the first cell.
                ' Quarters(37, 55) is index 3, 728.
                Assert.Equal(threads(3).ToArgb(), page.GetPixel(25 + 2, 25 + 2).ToArgb())
            End Using
            ' The key's colour swatches, one a row: each thread once, then blank.
            Using key As New Bitmap(prefix & "_3_1.png")
                ' Reads the centre of the third 25-pixel column in key rows 1 to 5.
                Dim swatches = Enumerable.Range(1, 5).Select(Function(row) key.GetPixel(2 * 25 + 12, row * 25 + 12).ToArgb()).ToList()
                Assert.Equal(Color.White.ToArgb(), swatches(4))
                ' Both sides are sorted, so only the set of swatch colours is checked, not their
                ' order.
                Assert.Equal(threads.Select(Function(c) c.ToArgb()).OrderBy(Function(c) c), swatches.Take(4).OrderBy(Function(c) c))
            End Using
        End Using
    End Sub

    <Fact>
    Sub ExitClosesTheWindow()
        ' No Using here: Exit itself disposes the form, as the next assertion checks.
        Dim form = Started()
        form.SalirToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
        ' Exit also ends the next message loop that runs; a box answered here takes that end.
        Using user As New User()
            MsgBox("")
        End Using
    End Sub
End Class
