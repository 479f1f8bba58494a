''' <summary>
''' Turns a picture into a cross-stitch chart. Opening an image flattens nearly opaque pixels onto
''' white, marks pixels with alpha 192 or less as transparent, and snaps every other pixel to a near
''' entry of the 447-colour dmc table, keeping the result in imageninicial. patron then cuts those
''' colours down to at most n and writes imagenpatron. bordado renders imagenpatron as a textured
''' stitch preview, and guarda with guardar1 splits it into 37 × 55 stitch pages plus a key page.
''' The calls must run in the order load, patron, bordado, because each one reads the shared arrays
''' and picture boxes that the step before it fills.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Working picture, indexed (x, y): after loading it holds only colours taken from dmc (alpha
    ''' 255) or the transparent marker ARGB (0, 0, 0, 1).
    ''' </summary>
    Dim imageninicial(,) As Color
    ''' <summary>
    ''' Starts as an empty array (length 0) and is cleared back to it on each load; patron sizes and
    ''' fills it with the reduced chart, and bordado and guardar1 read it.
    ''' </summary>
    Dim imagenpatron(-1, -1) As Color
    ''' <summary>
    ''' dmc and dmcn are parallel, index-aligned tables of 447 entries, so the name of colour dmc(k)
    ''' is dmcn(k); lookups by exact RGB rely on this alignment.
    ''' </summary>
    Dim dmc(446) As Color
    Dim dmcn(446) As String
    ''' <summary>
    ''' Set during loading when any pixel has alpha 192 or less.
    ''' </summary>
    Dim transparencia As Boolean = False
    Dim moviendo As Boolean = False  ' True while the form is being dragged
    ''' <summary>
    ''' xx and yy hold the mouse position at the moment a drag starts, in the coordinates of the
    ''' control that was pressed.
    ''' </summary>
    Dim xx As Single
    Dim yy As Single

    ''' <summary>
    ''' Builds the colour tables from four list boxes whose items at the same index give red, green,
    ''' blue and name; each list must hold at least 447 numeric items, or the implicit conversion of
    ''' Items(i) fails.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer

        For i = 0 To 446
            dmc(i) = Color.FromArgb(listadmcr.Items(i), listadmcg.Items(i), listadmcb.Items(i))
            dmcn(i) = listadmcn.Items(i)
        Next i

        PictureBox2.Image = My.Resources.Conejo80

        BackgroundImage = My.Resources.Fondo3

        MenuStrip1.BackgroundImage = My.Resources.Fondo2

        PictureBox9.BackgroundImage = My.Resources.tela4

    End Sub

    ''' <summary>
    ''' Loads an image and reduces it to dmc colours in two passes: first each distinct colour picks
    ''' its nearest dmc entry to build a palette, then each pixel takes its nearest palette colour.
    ''' The result feeds patron and bordado.
    ''' </summary>
    Private Sub AbrirToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AbrirToolStripMenuItem.Click
        Dim j, i As Integer, nf As String, pix As Color, aclarado As Integer, kk As Integer, lc As Integer, ff As String
        Dim lenscol(446) As Color, lensref(446) As String, nlens As Integer, ima1 As Bitmap, dmccol As Integer
        Dim cua1(446) As Integer, colimg() As Object, color1() As Color, pix1 As Color
        Dim C1, C2, D1 As Integer

        Abrir.FileName = ""         ' To clear the default name
        Abrir.Filter = "Image files|*.BMP; *.GIF; *.EXIF; *.JPG; *.PNG; *.TIFF"
        If (Abrir.ShowDialog = DialogResult.OK) Then

            Cursor = Cursors.WaitCursor
            nf = Abrir.FileName
            ff = Dir(nf)
            Refresh()

            ima1 = New Bitmap(nf)

            ' Pixel-count limits: for example, 800 × 700 = 560000 is refused and 500 × 500 =
            ' 250000 only draws a warning.
            If ima1.Width * ima1.Height > 500000 Then
                Cursor = Cursors.Arrow
                MsgBox("The image size is too large", MsgBoxStyle.Critical)
                ima1.Dispose()
                Exit Sub
            ElseIf ima1.Width * ima1.Height > 200000 Then
                MsgBox("The image size can make the program go slow", MsgBoxStyle.Exclamation)
            End If

            ' The untouched original is shown while the conversion runs.
            PictureBox3.Image = ima1

            transparencia = False
            ReDim imagenpatron(-1, -1)

            ReDim imageninicial(ima1.Width - 1, ima1.Height - 1)

            For i = 0 To ima1.Width - 1
                For j = 0 To ima1.Height - 1
                    pix = ima1.GetPixel(i, j)
                    ' For the kept pixels (alpha above 192), aclarado = 255 − A is at most 62 and
                    ' is added to each channel, clamped at 255, which lightens the pixel toward
                    ' white. For example, A = 200 and R = 100 give aclarado = 55 and R = 155.
                    aclarado = (255 - pix.A)
                    If aclarado < 0 Then aclarado = 0
                    If pix.A > 192 Then
                        Dim MC1 As Integer
                        If (aclarado + pix.R) > 255 Then MC1 = 255 Else MC1 = aclarado + pix.R
                        Dim MC2 As Integer
                        If (aclarado + pix.G) > 255 Then MC2 = 255 Else MC2 = aclarado + pix.G
                        Dim MC3 As Integer
                        If (aclarado + pix.B) > 255 Then MC3 = 255 Else MC3 = aclarado + pix.B
                        pix = Color.FromArgb(255, MC1, MC2, MC3)
                    Else            ' Transparent pixel
                        transparencia = True
                        ' Every pixel that is not kept becomes the single marker (0, 0, 0, 1), so
                        ' all transparent areas count as one distinct colour in the Distinct calls
                        ' later.
                        pix = Color.FromArgb(0, 0, 0, 1)
                    End If
                    imageninicial(i, j) = pix
                Next j
            Next i

            ' Colours are boxed as Object so that Distinct can compare whole Color values; colimg
            ' holds each distinct pixel colour once.
            colimg = imageninicial.Cast(Of Object).Distinct().ToArray()

            ' The warning does not stop loading, which goes on with the single colour.
            If colimg.Count < 2 Then
                Cursor = Cursors.Arrow
                MsgBox("¡The image has only one color! ... The program will fail")
            End If

            ReDim lenscol(446), lensref(446), cua1(446)
            ReDim color1(colimg.Count - 1)

            ' A separate copy is made to write into, so PictureBox3 keeps showing the original
            ' until it is replaced below.
            ima1 = New Bitmap(PictureBox3.Image)

            ' dmccol is 447, the length of the dmc table.
            dmccol = dmc.Length
            nlens = 0

            For j = 0 To colimg.Count - 1
                color1(j) = DirectCast(colimg(j), Color)
            Next j

            For lc = 0 To color1.Count - 1
                If color1(lc).A <> 0 Then      ' only the colors that are not transparent

                    ' for each color of the image we look for the closer one of the DMC colors 
                    For kk = 0 To dmccol - 1
                        ' we calculate a distance to the DMC color "kk"
                        '   the displacement on the RGB axes
                        cua1(kk) = Math.Abs(Int(color1(lc).R) - dmc(kk).R) + Math.Abs(Int(color1(lc).G) - dmc(kk).G) +
                                   Math.Abs(Int(color1(lc).B) - dmc(kk).B)
                    Next kk


                    ' once the nearest color is chosen
                    kk = Array.IndexOf(cua1, cua1.Min)                      ' Which is closest
                    ' The check is by thread name, so two image colours that snap to the same dmc
                    ' entry add it to the palette only once; nlens counts the entries in use.
                    If Not lensref.Contains(dmcn(kk)) Then                          ' if it is already not taken.
                        ' FromArgb with three arguments gives alpha 255, which matches the entries
                        ' of dmc.
                        lenscol(nlens) = Color.FromArgb(dmc(kk).R, dmc(kk).G, dmc(kk).B)        ' We guard it in the tab of the taken colors
                        lensref(nlens) = dmcn(kk)
                        nlens += 1
                    End If
                End If
            Next lc

            ' To establish which is the closest color and assign it to the pixel in the palette (colors already taken)
            cua1 = (From nx In cua1 Let cua = 10000 Select cua).ToArray

            ' for all the picture pixels
            For C1 = 0 To PictureBox3.Image.Width - 1
                ' cua1 was just refilled with 10000. An RGB distance here is at most 3 × 255 =
                ' 765, so the slots at or past nlens can never win the Min below.
                For D1 = 0 To PictureBox3.Image.Height - 1
                    ' Array.IndexOf returns the first index that holds the minimum, so when two
                    ' palette colours are equally close the one added earlier wins.
                    If imageninicial(C1, D1).A <> 0 Then     ' If it is not transparent
                        ' taking into account the closest color has been already chosen, we need only to calculate the displacement to the RGB axes
                        ' from the real color of the picture a each one of the colors saved previously in the palette of used colors
                        For C2 = 0 To nlens - 1

                            ' Manhattan distance in RGB: for example, (100, 50, 0) against (90,
                            ' 60, 5) gives 10 + 10 + 5 = 25.
                            cua1(C2) = Math.Abs(Int(imageninicial(C1, D1).R) - lenscol(C2).R) + Math.Abs(Int(imageninicial(C1, D1).G) - lenscol(C2).G) +
                                       Math.Abs(Int(imageninicial(C1, D1).B) - lenscol(C2).B)
                        Next C2
                        ' we establish which is the closest color*****************************
                        C2 = Array.IndexOf(cua1, cua1.Min)              ' that exists in the picture *******************
                        ' assigning to the pixel of the image that closest color//////////
                        pix1 = Color.FromArgb(lenscol(C2).R, lenscol(C2).G, lenscol(C2).B)
                        ima1.SetPixel(C1, D1, pix1)
                        ' Writing the palette colour back into imageninicial matters because
                        ' patron later looks up thread names with Array.IndexOf(dmc, …) on exact
                        ' RGB values; this succeeds only for colours taken from dmc.
                        imageninicial(C1, D1) = pix1
                    Else
                        ' Transparent pixels keep the (0, 0, 0, 1) marker in both the bitmap and
                        ' the array.
                        pix1 = imageninicial(C1, D1)
                        ima1.SetPixel(C1, D1, pix1)
                        imageninicial(C1, D1) = pix1
                    End If
                Next D1
            Next C1

            PictureBox1.Image = ima1       ' The image prepared with the DMC palette with no threads order  


            ' A blank bitmap of the same size stands in for PictureBox2 and PictureBox4 until
            ' patron puts the chart there.
            PictureBox2.Image = New Bitmap(ima1.Width, ima1.Height)
            PictureBox4.Image = PictureBox2.Image
            PictureBox3.Image = ima1   ' The filtered image prepared for its saving

            If transparencia Then MsgBox("The image has transparency")

            ' patron must run before bordado, which reads imagenpatron and PictureBox4.Image.
            ncol.Value = ncol.Maximum
            ' When ncol.Maximum is at least the number of distinct colours, patron takes its
            ' keep-all branch and every colour stays.
            patron(ncol.Maximum)
            bordado()

            GuardarToolStripMenuItem.Enabled = True
            CalcularToolStripMenuItem.Enabled = True
            ncol.Enabled = True
            Label3.Enabled = True
            CheckBox1.Enabled = True
            PictureBox9.BackgroundImage = Nothing
            CheckBox1.Checked = False
            PictureBox9.Cursor = Cursors.Arrow

        End If

    End Sub

    ''' <summary>
    ''' Reduces imageninicial to at most n colours and maps each pixel to one of them, writing the
    ''' chart into imagenpatron, PictureBox2 and PictureBox4, and then sets up the page scrollbars.
    ''' n is an Object (ncol.Value is passed in), so the arithmetic on it is late-bound.
    ''' </summary>
    Sub patron(ByVal n As Object)
        Dim msk(n - 1) As Integer, msr(n - 1) As Integer, msg(n - 1) As Integer, msb(n - 1) As Integer, msnam(n - 1) As String, Image2 As Bitmap, Image3 As Bitmap
        Dim dmccolre(446) As Integer
        Dim lc, zz, nlens As Integer, j As Integer, obtdis() As Integer, coedit1() As Object
        Dim colimg() As Object, H3, H4 As Integer

        ' Image2 receives the chart; Image3 is used only for its width and height.
        Image2 = New Bitmap(PictureBox3.Image)
        Image3 = New Bitmap(PictureBox3.Image)

        PictureBox2.Enabled = True

        Cursor = Cursors.WaitCursor

        colimg = imageninicial.Cast(Of Object).Distinct().ToArray()

        ' It returns the number of colors available *******************
        nlens = colimg.Count

        If n >= nlens Then          'The number of palette is given, so < # threads
            ' Keep-all branch: the n slots get the distinct colours in order. Slots from nlens to
            ' n − 1 stay (0, 0, 0, 0), but each pixel finds its own colour at distance 0 in a
            ' lower slot, and the first minimum wins, so the unused slots are never chosen.
            For j = 0 To nlens - 1
                msk(j) = colimg(j).A
                msr(j) = colimg(j).R
                msg(j) = colimg(j).G
                msb(j) = colimg(j).B

                If colimg(j).A <> 0 Then
                    ' The name lookup succeeds here because the loader left only exact dmc RGB
                    ' values among the opaque colours.
                    msnam(j) = dmcn(Array.IndexOf(dmc, Color.FromArgb(colimg(j).R, colimg(j).G, colimg(j).B)))
                Else
                    msnam(j) = "Transp"
                End If
            Next j
        Else ' n < number of colors ******************************************

            ' Sorts colours by A + R + G + B, brightest first. The cast to Short makes the sum
            ' Short rather than Byte, since it can reach 4 × 255 = 1020. An opaque colour sums to
            ' at least 255 and the transparent marker to 1, so the marker sorts last when present.
            coedit1 = (From a In colimg Order By CType(Color.FromArgb(a.ToArgb).A, Short) + (Color.FromArgb(a.ToArgb).R) + (Color.FromArgb(a.ToArgb).G) + (Color.FromArgb(a.ToArgb).B) Descending).ToArray()

            ' Slot 0 always takes the brightest colour.
            msk(0) = coedit1(0).A
            msr(0) = coedit1(0).R
            msg(0) = coedit1(0).G
            msb(0) = coedit1(0).B
            If coedit1(0).A <> 0 Then
                msnam(0) = dmcn(Array.IndexOf(dmc, Color.FromArgb(coedit1(0).R, coedit1(0).G, coedit1(0).B)))

            Else
                msnam(0) = "Transp"
            End If

            ' The last slot takes the lowest sum, which is the transparent marker whenever the
            ' image has transparency, so transparency is kept even after reduction.
            msk(n - 1) = coedit1(colimg.Count - 1).A

            msr(n - 1) = coedit1(colimg.Count - 1).R
            msg(n - 1) = coedit1(colimg.Count - 1).G
            msb(n - 1) = coedit1(colimg.Count - 1).B
            If coedit1(colimg.Count - 1).A <> 0 Then
                msnam(n - 1) = dmcn(Array.IndexOf(dmc, Color.FromArgb(coedit1(colimg.Count - 1).R, coedit1(colimg.Count - 1).G, coedit1(colimg.Count - 1).B)))
            Else
                msnam(n - 1) = "Transp"
            End If

            ' Inner slots take evenly spaced ranks; "/" divides as Double and the index is
            ' rounded. For example, with 10 colours and n = 4, j = 1 gives 3.33 → 3 and j = 2
            ' gives 6.67 → 7, so the ranks used are 0, 3, 7 and 9.
            For j = 1 To n - 2
                msk(j) = coedit1(j * colimg.Count / (n - 1)).A
                msr(j) = coedit1(j * colimg.Count / (n - 1)).R
                msg(j) = coedit1(j * colimg.Count / (n - 1)).G
                msb(j) = coedit1(j * colimg.Count / (n - 1)).B

                If coedit1(j * (colimg.Count) / (n - 1)).A <> 0 Then
                    msnam(n - 1) = dmcn(Array.IndexOf(dmc, Color.FromArgb(coedit1(j * colimg.Count / (n - 1)).R, coedit1(j * colimg.Count / (n - 1)).G, coedit1(j * colimg.Count / (n - 1)).B)))
                Else
                    msnam(n - 1) = "Transp"
                End If
            Next j
        End If
        ' We establish the number of threads to be used.

        obtdis = (From nx In dmccolre Let cua = 10000 Select cua).ToArray


        ' One chart entry per pixel of the loaded image.
        ReDim imagenpatron(Image3.Width - 1, Image3.Height - 1)

        ' Let's establish the nearest color of the threads used with every one of the pixels of the image

        For zz = 0 To Image3.Width - 1
            For j = 0 To Image3.Height - 1
                For lc = 0 To n - 1
                    ' The distance includes alpha, so an opaque pixel is at least 255 away from
                    ' the transparent marker, and transparent pixels map to the marker's slot.
                    obtdis(lc) = Math.Abs(imageninicial(zz, j).A - msk(lc)) + Math.Abs(imageninicial(zz, j).R - msr(lc)) + Math.Abs(imageninicial(zz, j).G - msg(lc)) + Math.Abs(imageninicial(zz, j).B - msb(lc))
                Next lc
                ' On ties the lowest slot wins, which for a tie between two reduced colours means
                ' the brighter one.
                lc = Array.IndexOf(obtdis, obtdis.Min)
                imagenpatron(zz, j) = Color.FromArgb(msk(lc), msr(lc), msg(lc), msb(lc))
                Image2.SetPixel(zz, j, imagenpatron(zz, j))
            Next j
        Next zz

        PictureBox2.Image = Image2
        PictureBox4.Image = Image2

        ' The number of colours actually used, which can be fewer than n, is written back into
        ' ncol below.
        colimg = imagenpatron.Cast(Of Object).Distinct().ToArray()

        ' setting the values of the scrollbars values
        If PictureBox2.Image.Width Mod 37 = 0 Then H3 = 0 Else H3 = 1
        If PictureBox2.Image.Height Mod 55 = 0 Then H4 = 0 Else H4 = 1
        trac.Maximum = Int(PictureBox2.Image.Width / 37) + H3 + 1

        tracv.Maximum = -1

        ' Vertical pages are counted as negative values from −1 down to −rows. A height of 120
        ' gives Int(2.18) + 1 = 3 rows, so Minimum is −3.
        tracv.Minimum = -(Int(PictureBox2.Image.Height / 55) + H4)

        trac.Value = 1
        tracv.Value = -1

        ncol.Value = colimg.Count

        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Asks for a file prefix and saves every page through guardar1, column by column. It pauses
    ''' with an OK/Cancel prompt before every tenth page, and Cancel stops saving at once.
    ''' </summary>
    Private Sub guarda()
        Dim contag As Integer, ll As Integer, i As Integer, j As Integer

        ll = 0
        guardar.CheckPathExists = True
        guardar.FileName = "AH"
        guardar.OverwritePrompt = True
        guardar.Title = "Save all pages. Enter a prefix for all files"
        If guardar.ShowDialog = DialogResult.OK Then

            MsgBox("Will save the pages 10 by 10", MsgBoxStyle.Information)

            ' contag starts from the picture page count (columns other than the key, times rows)
            ' plus 2. The "Left" figure shown below counts down by rows × (i − 1) + j.
            contag = (trac.Maximum - 1) * (0 - tracv.Minimum) + 2

            For i = 1 To trac.Maximum
                For j = 1 To (0 - tracv.Minimum)
                    If ll Mod 10 = 0 Then
                        Cursor = Cursors.Arrow
                        If MsgBox("Press to save. Left " & contag + 2 + (tracv.Minimum * (i - 1) - j), MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                            Cursor = Cursors.Arrow : Exit Sub
                        End If
                        Cursor = Cursors.WaitCursor
                    End If

                    ' guardar.FileName now holds the full path chosen as the prefix; guardar1
                    ' appends _i_j.png to it.
                    guardar1(i, j, guardar.FileName)
                    Refresh()
                    ll = ll + 1

                    ' In the key column only page (trac.Maximum, 1) is written, after which the
                    ' method returns.
                    If i = trac.Maximum Then
                        Cursor = Cursors.Arrow
                        MsgBox("Chart saved")
                        Exit Sub
                    End If
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Saves page (i, j) as nombre_i_j.png: 37 × 55 stitches of imagenpatron, each a 25-pixel cell
    ''' in its thread's colour with the thread's symbol from ImageList1 and the grid of dib. Column
    ''' trac.Maximum, one past the picture, is the key: each thread with its symbol, colour and DMC
    ''' number. Every page carries the DEMO mark of Label1.
    ''' </summary>
    Private Sub guardar1(ByVal i As Integer, ByVal j As Integer, ByVal nombre As String)
        Dim pagina As Bitmap, gr As Graphics, collens() As Color, pix As Color, pincel As New SolidBrush(Color.White)
        Dim t As Integer, s As Integer, tt As Integer, ss As Integer, k As Integer, anc As Integer, alt As Integer

        ' The chart's threads in one fixed order: thread k has the symbol image 2k.
        collens = (From c In imagenpatron.Cast(Of Color)() Where c.A <> 0).Distinct().ToArray()

        ' The page is 39 × 57 cells of 25 px, which gives 37 × 55 stitch cells with one blank cell
        ' on every side; cell (t, s) starts at pixel (t × 25, s × 25).
        pagina = New Bitmap(39 * 25, 57 * 25)
        gr = Graphics.FromImage(pagina)
        gr.Clear(Color.White)

        If i = trac.Maximum Then
            ' The key, 55 threads a column
            For k = 0 To collens.Count - 1
                ' Each key entry takes three cells (symbol, colour, name), and key columns start
                ' every 12 cells. For example, thread 60 goes to t = 13, s = 6.
                t = 1 + (k \ 55) * 12
                s = 1 + k Mod 55
                ' ImageList1 must hold at least 2 × the thread count images, because only the even
                ' indices are used as symbols.
                gr.DrawImage(ImageList1.Images(2 * k), t * 25 + 4, s * 25 + 4)
                pincel.Color = collens(k)
                gr.FillRectangle(pincel, (t + 1) * 25, s * 25, 25, 25)
                ' The label is the dmcn name of the entry whose RGB matches exactly, which works
                ' because the chart holds only dmc colours.
                gr.DrawString(dmcn(Array.IndexOf(dmc, Color.FromArgb(collens(k).R, collens(k).G, collens(k).B))), Font, Brushes.Black, (t + 2) * 25, s * 25 + 6)
            Next k
        Else
            ' Stitches of this page inside the picture; the cells past its edge stay blank.
            anc = Math.Min(37, imagenpatron.GetLength(0) - (i - 1) * 37)
            ' On the last page column or row only the remaining stitches are drawn. For example, a
            ' width of 100 leaves 100 − 74 = 26 columns on page 3.
            alt = Math.Min(55, imagenpatron.GetLength(1) - (j - 1) * 55)
            For t = 1 To anc
                For s = 1 To alt
                    tt = (i - 1) * 37 + t - 1
                    ss = (j - 1) * 55 + s - 1
                    pix = imagenpatron(tt, ss)
                    If pix.A <> 0 Then
                        pincel.Color = pix
                        gr.FillRectangle(pincel, t * 25, s * 25, 25, 25)
                        ' Transparent stitches get no fill and no symbol. The symbol index comes
                        ' from collens, which is built the same way for every page, so a thread
                        ' has the same symbol on every page.
                        gr.DrawImage(ImageList1.Images(2 * Array.IndexOf(collens, pix)), t * 25 + 4, s * 25 + 4)
                    End If
                    ' dib receives the stitch indices tt and ss so that it can thicken every tenth
                    ' grid line across the whole chart, not just within a page.
                    dib(tt, ss, t, s, gr, Pens.White)
                Next s
            Next t
            ' dib draws the top and left edges, so the last column and row are closed here.
            gr.DrawLine(Pens.Black, (anc + 1) * 25, 25, (anc + 1) * 25, (alt + 1) * 25)
            gr.DrawLine(Pens.Black, 25, (alt + 1) * 25, (anc + 1) * 25, (alt + 1) * 25)
        End If

        ' The Label1 text is drawn one third of the way down every page, in the label's own font
        ' and colour.
        pincel.Color = Label1.ForeColor
        gr.DrawString(Label1.Text, Label1.Font, pincel, 0, pagina.Height / 3)
        pincel.Dispose()
        gr.Dispose()
        pagina.Save(nombre & "_" & i & "_" & j & ".png", Imaging.ImageFormat.Png)
        pagina.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the top and left edges of cell (t, s) as dashes: black runs at offsets 0–3, 8–11 and
    ''' 16–19, with pen c filling 4–7, 12–15 and 20–24. When the stitch column tt or row ss is a
    ''' multiple of 10, the same dashes are also drawn one and two pixels before the edge, making a
    ''' line three pixels thick.
    ''' </summary>
    Private Sub dib(ByVal tt As Integer, ByVal ss As Integer, ByVal t As Integer, ByVal s As Integer, ByVal p As Graphics, ByVal c As Pen)

        If tt Mod 10 = 0 Then
            p.DrawLine(Pens.Black, t * 25 - 2, s * 25, t * 25 - 2, s * 25 + 3)
            p.DrawLine(Pens.Black, t * 25 - 2, s * 25 + 8, t * 25 - 2, s * 25 + 11)
            p.DrawLine(Pens.Black, t * 25 - 2, s * 25 + 16, t * 25 - 2, s * 25 + 19)

            p.DrawLine(c, t * 25 - 2, s * 25 + 4, t * 25 - 2, s * 25 + 7)
            p.DrawLine(c, t * 25 - 2, s * 25 + 12, t * 25 - 2, s * 25 + 15)
            p.DrawLine(c, t * 25 - 2, s * 25 + 20, t * 25 - 2, s * 25 + 24)

            p.DrawLine(Pens.Black, t * 25 - 1, s * 25, t * 25 - 1, s * 25 + 3)
            p.DrawLine(Pens.Black, t * 25 - 1, s * 25 + 8, t * 25 - 1, s * 25 + 11)
            p.DrawLine(Pens.Black, t * 25 - 1, s * 25 + 16, t * 25 - 1, s * 25 + 19)

            p.DrawLine(c, t * 25 - 1, s * 25 + 4, t * 25 - 1, s * 25 + 7)
            p.DrawLine(c, t * 25 - 1, s * 25 + 12, t * 25 - 1, s * 25 + 15)
            p.DrawLine(c, t * 25 - 1, s * 25 + 20, t * 25 - 1, s * 25 + 24)

        End If

        If ss Mod 10 = 0 Then
            p.DrawLine(Pens.Black, t * 25, s * 25 - 2, t * 25 + 3, s * 25 - 2)
            p.DrawLine(Pens.Black, t * 25 + 8, s * 25 - 2, t * 25 + 11, s * 25 - 2)
            p.DrawLine(Pens.Black, t * 25 + 16, s * 25 - 2, t * 25 + 19, s * 25 - 2)

            p.DrawLine(c, t * 25 + 4, s * 25 - 2, t * 25 + 7, s * 25 - 2)
            p.DrawLine(c, t * 25 + 12, s * 25 - 2, t * 25 + 15, s * 25 - 2)
            p.DrawLine(c, t * 25 + 20, s * 25 - 2, t * 25 + 24, s * 25 - 2)

            p.DrawLine(Pens.Black, t * 25, s * 25 - 1, t * 25 + 3, s * 25 - 1)
            p.DrawLine(Pens.Black, t * 25 + 8, s * 25 - 1, t * 25 + 11, s * 25 - 1)
            p.DrawLine(Pens.Black, t * 25 + 16, s * 25 - 1, t * 25 + 19, s * 25 - 1)

            p.DrawLine(c, t * 25 + 4, s * 25 - 1, t * 25 + 7, s * 25 - 1)
            p.DrawLine(c, t * 25 + 12, s * 25 - 1, t * 25 + 15, s * 25 - 1)
            p.DrawLine(c, t * 25 + 20, s * 25 - 1, t * 25 + 24, s * 25 - 1)

        End If

        p.DrawLine(Pens.Black, t * 25, s * 25, t * 25, s * 25 + 3)
        p.DrawLine(Pens.Black, t * 25, s * 25 + 8, t * 25, s * 25 + 11)
        p.DrawLine(Pens.Black, t * 25, s * 25 + 16, t * 25, s * 25 + 19)

        p.DrawLine(c, t * 25, s * 25 + 4, t * 25, s * 25 + 7)
        p.DrawLine(c, t * 25, s * 25 + 12, t * 25, s * 25 + 15)
        p.DrawLine(c, t * 25, s * 25 + 20, t * 25, s * 25 + 24)

        p.DrawLine(Pens.Black, t * 25, s * 25, t * 25 + 3, s * 25)
        p.DrawLine(Pens.Black, t * 25 + 8, s * 25, t * 25 + 11, s * 25)
        p.DrawLine(Pens.Black, t * 25 + 16, s * 25, t * 25 + 19, s * 25)

        p.DrawLine(c, t * 25 + 4, s * 25, t * 25 + 7, s * 25)
        p.DrawLine(c, t * 25 + 12, s * 25, t * 25 + 15, s * 25)
        p.DrawLine(c, t * 25 + 20, s * 25, t * 25 + 24, s * 25)

    End Sub

    ''' <summary>
    ''' Renders the chart as a stitch preview in PictureBox9: one recoloured 10 × 10 tile per chart
    ''' colour, laid over a background tiled from PictureBox17, with 100 px of margin on each side.
    ''' </summary>
    Private Sub bordado()
        Dim j, i As Integer, pix As Color, ROJ As Integer, VER As Integer, AZU As Integer, deta As Bitmap, bord, ima12 As Bitmap
        Dim bordrojo() As Bitmap, gr As Graphics, te As Integer = 10, collens() As Color
        Dim lc As Integer, q As Integer, p As Integer, s As Integer, u As Integer
        Dim objlens() As Object

        PictureBox9.Enabled = True
        Cursor = Cursors.WaitCursor

        ' This colour list includes the transparent marker, unlike guardar1's, so tile indices
        ' here do not match symbol indices there.
        objlens = imagenpatron.Cast(Of Object).Distinct().ToArray

        ReDim collens(objlens.Count - 1)

        ' The distinct colors are extracted

        For lc = 0 To objlens.Count - 1
            collens(lc) = DirectCast(objlens(lc), Color)
        Next lc

        ' PictureBox7's image is the stitch template; it must be at least te × te (10 × 10)
        ' pixels.
        deta = New Bitmap(PictureBox7.Image)

        ' Maximum number of colors*******************
        ReDim bordrojo(collens.Count - 1)

        For i = 0 To collens.Count - 1    ' For every color I generate an image
            ' Each tile starts as a copy of the template, so template pixels that are not fully
            ' opaque keep their original values.
            bordrojo(i) = New Bitmap(PictureBox7.Image)
        Next

        ' The letter is put in every color with a value of A=255
        For lc = 0 To collens.Count - 1
            For j = 0 To te - 1
                For i = 0 To te - 1     ' the lens size is assigned
                    ' Paint the letter***********
                    pix = deta.GetPixel(j, i)
                    If pix.A = 255 Then
                        ' The template is shifted so that a channel value of 165 lands exactly on
                        ' the thread's value, then clamped to 0–255. For example, with a thread R
                        ' of 200, template values of 165, 200 and 100 give 200, 235 and 135.
                        ROJ = (Int(pix.R) - 165) + Int(collens(lc).R)
                        VER = (Int(pix.G) - 165) + Int(collens(lc).G)
                        AZU = (Int(pix.B) - 165) + Int(collens(lc).B)
                        If ROJ < 0 Then ROJ = 0
                        If ROJ > 255 Then ROJ = 255
                        If VER < 0 Then VER = 0
                        If VER > 255 Then VER = 255
                        If AZU < 0 Then AZU = 0
                        If AZU > 255 Then AZU = 255
                        bordrojo(lc).SetPixel(j, i, Color.FromArgb(ROJ, VER, AZU))
                    End If
                Next i
            Next j
        Next lc

        ' Background preparation
        ima12 = New Bitmap(PictureBox4.Image.Width * te + 200, (PictureBox4.Image.Height) * te + 200)
        ' The canvas is W × 10 + 200 by H × 10 + 200 px. The background image is stamped every 20
        ' px starting at −1, and the loop bounds of about W / 2 + 10 steps cover that width.
        bord = New Bitmap(PictureBox17.Image)

        PictureBox9.Image = ima12
        ' ima12 now refers to a copy of the chart that is used for reading pixels; the canvas is
        ' reached only through PictureBox9.Image, which gr draws on.
        ima12 = New Bitmap(PictureBox4.Image)
        gr = Graphics.FromImage(PictureBox9.Image)


        For p = 0 To CInt((PictureBox4.Image.Width - 1) / 2) + 10
            For s = 0 To CInt((PictureBox4.Image.Height - 1) / 2) + 10
                gr.DrawImage(bord, p * 20 - 1, s * 20 - 1)
            Next s
        Next p

        For q = 0 To PictureBox4.Image.Width - 1
            For u = 0 To PictureBox4.Image.Height - 1
                ' Pixels with alpha 64 or less, which includes the transparent marker, get no
                ' tile, so the background shows through.
                If ima12.GetPixel(q, u).A > 64 Then
                    ' The chart pixel at (q, u) becomes a tile at (q × 10 + 100, u × 10 + 100).
                    ' The tile is found by exact colour match in collens.
                    gr.DrawImage(bordrojo(Array.IndexOf(collens, ima12.GetPixel(q, u))), q * te + 100, u * te + 100)
                End If
            Next u
        Next q
        gr.Dispose()

        Cursor = Cursors.Arrow
    End Sub

    Private Sub GuardarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuardarToolStripMenuItem.Click
        guarda()
    End Sub

    Private Sub CalcularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalcularToolStripMenuItem.Click
        ' The same patron-then-bordado order as loading, with the colour count the user chose.
        patron(ncol.Value)
        bordado()

    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then PictureBox9.Cursor = Cursors.Hand Else PictureBox9.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Magnifier: Panel2 is centred on the cursor, and PictureBox5 shows the same image at a larger
    ''' size, shifted so that the point under the cursor sits at the panel centre. escala is the
    ''' size ratio of PictureBox5 to PictureBox9 along the height for tall images or the width for
    ''' wide ones.
    ''' </summary>
    Private Sub PictureBox9_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox9.MouseDown
        Dim escala As Single
        If CheckBox1.Checked = False Then Exit Sub
        PictureBox5.Image = PictureBox9.Image
        Panel2.Location = New Point(e.X - Panel2.Width / 2, e.Y - Panel2.Height / 2)
        If PictureBox9.Image.Height > PictureBox9.Image.Width Then
            escala = PictureBox5.Height / PictureBox9.Height
            ' For a tall image the horizontal term also subtracts half of (PictureBox9.Width −
            ' Image.Width / escala) from the cursor offset before scaling; the wide case applies
            ' the same shift vertically.
            PictureBox5.Location = New Point(((-e.X + (PictureBox9.Width - (PictureBox9.Image.Width / escala)) / 2) * escala) + Panel2.Width / 2, (-e.Y * escala) + Panel2.Height / 2)
        Else
            escala = PictureBox5.Width / PictureBox9.Width
            PictureBox5.Location = New Point(((-e.X) * escala) + Panel2.Width / 2, ((-e.Y + (PictureBox9.Height - (PictureBox9.Image.Height / escala)) / 2) * escala) + Panel2.Height / 2)
        End If
        Panel2.Visible = True
    End Sub

    Private Sub PictureBox9_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox9.MouseMove
        Dim escala As Single
        If CheckBox1.Checked = False Then Exit Sub
        Panel2.Location = New Point(e.X - Panel2.Width / 2, e.Y - Panel2.Height / 2)
        If PictureBox9.Image.Height > PictureBox9.Image.Width Then
            escala = PictureBox5.Height / PictureBox9.Height
            PictureBox5.Location = New Point(((-e.X + (PictureBox9.Width - (PictureBox9.Image.Width / escala)) / 2) * escala) + Panel2.Width / 2, (-e.Y * escala) + Panel2.Height / 2)
        Else
            escala = PictureBox5.Width / PictureBox9.Width
            PictureBox5.Location = New Point(((-e.X) * escala) + Panel2.Width / 2, ((-e.Y + (PictureBox9.Height - (PictureBox9.Image.Height / escala)) / 2) * escala) + Panel2.Height / 2)
        End If
        ' Both boxes are refreshed on each move so that the panel and the enlarged image are
        ' redrawn together.
        PictureBox9.Refresh()
        PictureBox5.Refresh()

    End Sub

    Private Sub PictureBox9_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox9.MouseUp
        If CheckBox1.Checked = False Then Exit Sub
        ' Releasing the mouse hides the magnifier and drops its reference to the image.
        PictureBox5.Image = Nothing
        Panel2.Visible = False
    End Sub

    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        moviendo = True
        xx = e.X
        yy = e.Y
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If moviendo Then
            ' e is relative to the form, which moves with the drag, so e − (xx, yy) is the
            ' pointer's movement since the last event, and the form follows it.
            Location = New Point(Location.X - xx + e.X, Location.Y - yy + e.Y)
        End If
    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        moviendo = False
    End Sub

    ''' <summary>
    ''' The menu strip starts a drag the same way and shares moviendo, xx and yy with the form
    ''' handlers, so a drag works from either surface.
    ''' </summary>
    Private Sub MenuStrip1_MouseDown(sender As Object, e As MouseEventArgs) Handles MenuStrip1.MouseDown
        moviendo = True
        xx = e.X
        yy = e.Y
    End Sub

    Private Sub MenuStrip1_MouseMove(sender As Object, e As MouseEventArgs) Handles MenuStrip1.MouseMove
        If moviendo Then
            Location = New Point(Location.X - xx + e.X, Location.Y - yy + e.Y)
        End If
    End Sub

    Private Sub MenuStrip1_MouseUp(sender As Object, e As MouseEventArgs) Handles MenuStrip1.MouseUp
        moviendo = False
    End Sub

    Private Sub AjudaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjudaToolStripMenuItem.Click
        MsgBox(TextBox1.Text)
    End Sub

    Private Sub LicençaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicençaToolStripMenuItem.Click
        MsgBox(TextBox2.Text)
    End Sub

    Private Sub ComprarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprarToolStripMenuItem.Click
        ' The shell opens the address in the default browser.
        Process.Start("http://www.evrira.example/compraen.html")
    End Sub

End Class
