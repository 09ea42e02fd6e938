''' <summary>
''' Renders an image of a two-dimensional iterated map: each pixel's column and row set the map's
''' parameters a and b, the point is iterated from (0,0) a fixed number of times, and a statistic of
''' that orbit chosen by graphmode becomes a colour index stored in farbwerte. rechne does the work
''' and reads every setting from the text boxes at the start of each run, so text box edits take
''' effect only on the next Button1 click. Colours come from farbarray, which fuelle_farbarray fills
''' in code or lade reads from a binary file. They reach the screen either pixel by pixel through
''' zeichne or in one pass through auslese, as darstellung selects. A drag on the picture marks a
''' half-size rectangle whose corner becomes the new offset, and the next run halves zoom to show
''' it. All state lives in form fields shared by these handlers, including the loop counters zeile
''' and spalte that zeichne reads.
''' </summary>
Public Class Form1
    Dim bb As New Bitmap(SystemInformation.VirtualScreen.Width, SystemInformation.VirtualScreen.Height)
    Dim g As Graphics = Graphics.FromImage(bb)
    Dim num As Double
    Dim a As Double, b As Double, c As Double = 20
    Dim x As Double, y As Double, i As Double, n As Double
    Dim m As Double, yy As Double
    Dim xx As Decimal
    Dim teilfaktor As Integer
    Dim counter As Integer
    Dim trigger As Double
    Dim farbe As Integer
    Dim colormode As Integer
    Dim mode As Byte
    Dim array1(10000000) As Int16
    Dim array2(10000000) As Int16
    Dim array3(10000000) As Int16
    ''' <summary>
    ''' Colour index for each pixel, indexed (row, column) from 1; it keeps the last run's result so
    ''' auslese can repaint it through another palette. Its bounds mean höhe may be at most 1000 and
    ''' breite at most 1300.
    ''' </summary>
    Dim farbwerte(1000, 1300) As Int32
    ''' <summary>
    ''' The palette: red, green and blue in columns 1 to 3. Rows run to 256 because zeichne and
    ''' auslese read entry farbwert - 255 for farbwert up to 511.
    ''' </summary>
    Dim farbarray(256, 3) As Int16
    Dim jumpwert As Integer
    Dim zeile As Double
    Dim spalte As Double
    Dim zoom As Double
    Dim breite As Integer
    Dim höhe As Integer
    Dim innenschleife As Integer
    Dim rot As Integer
    Dim grün As Integer
    Dim blau As Integer
    ''' <summary>
    ''' Selects the orbit statistic rechne computes, 0 to 6; it is set only by the seven mode
    ''' buttons.
    ''' </summary>
    Dim graphmode As Byte
    Dim schwelle As Integer
    Dim farbfaktor As Double
    Dim threshold2 As Integer
    Dim xoffset As Double
    ''' <summary>
    ''' 1 while the mouse button is held on the picture, so MouseMove draws the outline only during
    ''' a drag.
    ''' </summary>
    Dim press As Integer
    Dim m_X1 As Integer
    Dim m_Y1 As Integer
    Dim links As Integer
    Dim oben As Integer
    Dim xneu As Double
    Dim yneu As Double
    Dim yoffset As Double
    Dim palette As Integer
    Dim pfad As String
    Dim startx As Double, starty As Double, endx As Double, endy As Double
    Dim u As Double
    Dim v As Double
    Dim farbwert As Int16
    Dim flag As Integer
    Dim modus As Integer
    Dim merkeoffsetx As Double
    Dim merkeoffsety As Double
    Dim mausunten As Integer
    ''' <summary>
    ''' Set to 1 by Button16 and back to 0 by Button1; rechne tests it once per column.
    ''' </summary>
    Dim ende As Integer
    ''' <summary>
    ''' Persistent copy of the image. The 1-based loop counters are used directly as pixel
    ''' coordinates, so breite must stay below 1210 and höhe below 960.
    ''' </summary>
    Dim bmp As New Bitmap(1210, 960)
    Dim zoomzähl As Integer
    ''' <summary>
    ''' -1 builds the image in auslese after the run; +1 draws each pixel as it is computed.
    ''' Button18 flips the sign and Button20 forces +1.
    ''' </summary>
    Dim darstellung As Integer = -1
    ''' <summary>
    ''' Set by MouseUp; the next rechne halves zoom once and clears it.
    ''' </summary>
    Dim zoomflag As Integer

    ''' <summary>
    ''' Walks the image column by column and row by row. Each pixel takes its map parameters from
    ''' its position, iterates the map from (0,0) and reduces the orbit to one number, trigger,
    ''' whose meaning depends on graphmode. trigger is then turned into a palette index or, in mode
    ''' 6, directly into a colour.
    ''' </summary>
    Private Sub rechne()
        zoomzähl = 0
        farbe = 0
        counter = 0
        u = 0
        v = 0
        a = 0
        b = 0

        ' CInt and CDbl throw on text that isn't a number, so every box must hold a valid value
        ' before a run.
        schwelle = CInt(TextBox1.Text)
        zoom = CDbl(TextBox6.Text)
        breite = CInt(TextBox2.Text)
        color_offset = CInt(TextBox4.Text)
        modulo_gain = TextBox7.Text
        höhe = CInt(TextBox3.Text)
        ' A finished drag leaves zoomflag set. Halving zoom makes the same pixel count span half
        ' the range, so the half-size rectangle drawn during the drag fills the new image. Writing
        ' the value back makes later runs continue from the halved zoom.
        If zoomflag = 1 Then
            zoom = zoom / 2
            zoomflag = 0
            TextBox6.Text = CStr(zoom)
        End If
        innenschleife = CInt(TextBox5.Text)
        farbfaktor = CDbl(TextBox8.Text)
        xoffset = CDbl(TextBox11.Text)
        yoffset = CDbl(TextBox12.Text)
        mixred = CInt(TextBox9.Text)
        mixgreen = CInt(TextBox10.Text)
        mixblue = CInt(TextBox17.Text)
        ProgressBar1.Value = 0

        For spalte = 1 To breite
            ' Lets clicks be handled during the long loop. This is how Button16 can set ende,
            ' which is tested here once per column, so the current column always finishes first.
            Application.DoEvents()
            If ende = 1 Then
                Exit For
            End If
            ' u grows by zoom each column, so column k uses k*zoom + xoffset. With the defaults
            ' (zoom 0,008, xoffset -8), column 1 gives -7.992 and column 800 gives -1.6.
            u = u + zoom
            ' With modus 0 the column position sets a and c keeps its start value of 20; with
            ' modus 1 the column position replaces c instead.
            If modus = 0 Then a = u + xoffset
            If modus = 1 Then c = u + xoffset
            For zeile = 1 To höhe

                ' v restarts at 0 for every column, so row k gives b = k*zoom + yoffset; with the
                ' defaults, row 400 gives 3.2.
                v = v + zoom
                b = v + yoffset
                ' Every pixel starts its orbit at (0,0) with a fresh statistic.
                trigger = 0
                xx = 0.0
                yy = 0.0
                x = 0
                y = 0
                flag = 0
                For i = 1 To innenschleife
                    ' The new point goes into xx and yy, both computed from the old x and y,
                    ' before either is overwritten at the end of the pass; updating x first would
                    ' feed the new x into yy. The statistics below therefore still see the old x.
                    xx = y - Math.Sign(x) * Math.Sqrt(Math.Abs(b * x - c))
                    yy = a - x
                    ' Modes 0, 5 and 6 record the largest positive x reached; trigger stays 0 if x
                    ' never goes above 0.
                    If graphmode = 0 Or graphmode = 5 Or graphmode = 6 Then
                        If x > trigger Then trigger = Math.Abs(x)
                    End If
                    If graphmode = 1 Then
                        ' Mode 1 counts iterations in which a - x exceeds x, that is, a > 2x.
                        If yy > x Then trigger = trigger + 1
                    End If
                    If graphmode = 2 Then
                        ' Mode 2 records the pass at whose start |x| first exceeds schwelle and
                        ' stops the orbit there; trigger stays 0 if that never happens. Example:
                        ' with schwelle 12 and |x| first above 12 at pass 37, trigger is 37.
                        If flag = 0 Then
                            If Math.Abs(x) > schwelle Then
                                trigger = i
                                flag = 1
                                Exit For
                            End If

                        End If

                    End If
                    If graphmode = 3 Then
                        ' Mode 3 counts iterations in which x is above the running count itself,
                        ' so the bar rises as the count grows.
                        If x > trigger Then trigger = trigger + 1

                    End If
                    If graphmode = 4 Then
                        ' Mode 4 counts iterations in which x is above schwelle.
                        If x > schwelle Then trigger = trigger + 1
                    End If


                    x = Convert.ToDouble(xx)
                    y = yy
                Next

                If graphmode = 0 Then
                    ' Modes 0 to 4 share one linear scaling, and assigning to the Int16 farbwert
                    ' rounds. Example: trigger 30.4, farbfaktor 8 and color_offset 0 give 243.2,
                    ' stored as 243.
                    farbwert = trigger * farbfaktor + color_offset

                End If
                If graphmode = 1 Then
                    farbwert = trigger * farbfaktor + color_offset
                End If
                If graphmode = 2 Then
                    farbwert = trigger * farbfaktor + color_offset
                End If
                If graphmode = 3 Then
                    farbwert = trigger * farbfaktor + color_offset
                End If
                If graphmode = 4 Then
                    farbwert = trigger * farbfaktor + color_offset
                End If
                If graphmode = 5 Then
                    ' Mode 5 keeps only the fractional part of trigger, scaled by modulo_gain:
                    ' trigger 3.25 with 2000 gives 0.25 * 2000 = 500.
                    farbwert = modulo_gain * (trigger - Int(trigger))
                End If
                If graphmode = 6 Then
                    ' Mode 6 bypasses the palette. puffer splits into a high byte that drives
                    ' green and a low byte that drives red and, inverted, blue; each is scaled by
                    ' its mix factor and capped at 255. Example: farbfaktor 1500 and trigger 10
                    ' give 15000, so green is 58 * 3 = 174, red is 152 and blue is (255 - 152) * 2
                    ' = 206.
                    puffer = farbfaktor * trigger
                    If puffer > 65000 Then puffer = 65000
                    grün = Int(puffer / 256) * mixgreen
                    If grün > 255 Then grün = 255
                    rot = (puffer - 256 * Int(puffer / 256)) * mixred
                    If rot > 255 Then rot = 255
                    blau = (255 - (puffer - 256 * Int(puffer / 256))) * mixblue
                    If blau > 255 Then blau = 255
                    If blau < 0 Then blau = 0

                    If darstellung = 1 Then
                        ' Drawn onto the control at once and also into bmp, so the pixel survives
                        ' when the control repaints from its Image.
                        Using pinsel As New SolidBrush(Color.FromArgb(rot, grün, blau)), grafik As Graphics = PictureBox1.CreateGraphics
                            grafik.FillRectangle(pinsel, New Rectangle(CInt(spalte), CInt(zeile), 1, 1))
                        End Using
                        bmp.SetPixel(CInt(spalte), CInt(zeile), Color.FromArgb(255, rot, grün, blau))
                    End If

                End If


                farbwerte(zeile, spalte) = farbwert
                ' Mode 6 has already drawn its pixel above, so only the palette modes go through
                ' zeichne.
                If darstellung = 1 And graphmode < 6 Then
                    zeichne()
                End If
            Next zeile
            b = 0
            ' Resetting v makes the next column start again at the first row; u is not reset, so a
            ' keeps advancing across columns.
            v = 0
            ' Each column adds Maximum/breite so the bar reaches its Maximum of 12000 after the last
            ' column. Math.Min stops rounding from overshooting. Example: breite 700 adds 17 per
            ' column and ends at 11900.
            ProgressBar1.Value = Math.Min(ProgressBar1.Maximum, ProgressBar1.Value + CInt(ProgressBar1.Maximum / breite))
        Next spalte

        ' Shows the covered span and the far edges; with the defaults the height is 3.2, the width
        ' 6.4 and the bottom edge 3.2.
        TextBox14.Text = CStr(höhe * zoom)
        TextBox13.Text = CStr(breite * zoom)
        TextBox16.Text = CStr(yoffset + höhe * zoom)
        TextBox15.Text = CStr(xoffset + breite * zoom)
        ' In the deferred display the whole image is built from farbwerte in one pass after all
        ' columns are done.
        If darstellung = -1 Then auslese()



    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears a stop request left by an earlier Button16 click; otherwise the run would exit
        ' before its first column.
        ende = 0
        rechne()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the settings with defaults and builds the built-in palette. pfad is set here, but
        ' no file is read until a palette button is clicked.
        TextBox1.Text = 12
        TextBox2.Text = 800
        TextBox3.Text = 400
        TextBox4.Text = 0
        TextBox6.Text = CStr(0.008)
        TextBox7.Text = 2000
        TextBox5.Text = 200
        TextBox8.Text = 8
        TextBox11.Text = -8
        TextBox12.Text = 0
        pfad = "C:\data\color1.dat"
        TextBox9.Text = 1
        TextBox10.Text = 3
        TextBox17.Text = 2
        fuelle_farbarray()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each mode button sets graphmode, lights its own label, dims the other six and resets
        ' farbfaktor to the scale that mode expects.
        graphmode = 0
        Label5.BackColor = Color.GreenYellow
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        graphmode = 1
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.GreenYellow
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        graphmode = 2
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.GreenYellow
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        graphmode = 3
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.GreenYellow
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        graphmode = 4
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.GreenYellow
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        graphmode = 5
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.GreenYellow
        Label33.BackColor = Color.ForestGreen
        TextBox8.Text = 8
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Mode 6 needs a large farbfaktor because its colour comes from splitting farbfaktor *
        ' trigger into two bytes. It switches to immediate display because its colours reach the
        ' screen and bmp only inside rechne.
        graphmode = 6
        Label5.BackColor = Color.ForestGreen
        Label6.BackColor = Color.ForestGreen
        Label7.BackColor = Color.ForestGreen
        Label11.BackColor = Color.ForestGreen
        Label20.BackColor = Color.ForestGreen
        Label21.BackColor = Color.ForestGreen
        Label33.BackColor = Color.GreenYellow
        TextBox8.Text = 1500
        darstellung = +1
        Label9.BackColor = Color.YellowGreen
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Hides this form and shows the default instance of Form2; the fields keep their values
        ' while this form is hidden.
        Me.Visible = False
        Form2.Visible = True
    End Sub
    ''' <summary>
    ''' Clears all 256 entries first, then reads 256 entries of three Int16 values, in the order
    ''' red, green, blue. BinaryReader reads them little-endian, so the file must hold at least 1536
    ''' bytes; a file that can't be opened or is shorter is reported in a message box.
    ''' </summary>
    Private Sub lade()
        ' Clearing first means a short file leaves the unread entries black rather than keeping
        ' the previous palette's colours.
        n = 0
        Do
            farbarray(n, 1) = 0
            farbarray(n, 2) = 0
            farbarray(n, 3) = 0
            n = n + 1
        Loop Until n > 255

        Dim filestream As IO.FileStream = Nothing
        Dim binreader As IO.BinaryReader
        Dim x As Integer, y As Integer
        Try
            'Open the binary color file
            filestream = New IO.FileStream(pfad, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)  'Object of filestream (in order to open the file)
            binreader = New IO.BinaryReader(filestream) 'Object of binary  reader

            For x = 0 To 255
                For y = 1 To 3
                    farbarray(x, y) = binreader.ReadInt16
                Next
            Next
        Catch ex As IO.IOException
            MsgBox(pfad & ": " & ex.Message)
        Finally
            ' Runs whether or not the read finished, so the file is released either way.
            If filestream IsNot Nothing Then filestream.Close()
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Returns to the built-in palette. Like the file buttons, this only changes farbarray, so
        ' the picture takes the new colours on the next run.
        fuelle_farbarray()
        alldark()
        Label24.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Each palette button points pfad at its own file, reloads farbarray and marks its label;
        ' alldark dims all nine labels first, so only the chosen one stays lit.
        pfad = "C:\data\color1.dat"
        lade()
        alldark()
        Label25.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        pfad = "C:\data\color2.dat"
        lade()
        alldark()
        Label26.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        pfad = "C:\data\color3.dat"
        lade()
        alldark()
        Label27.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        pfad = "C:\data\color4.dat"
        lade()
        alldark()
        Label28.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        pfad = "C:\data\color5.dat"
        lade()
        alldark()
        Label29.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        pfad = "C:\data\color6.dat"
        lade()
        alldark()
        Label30.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        pfad = "C:\data\color7.dat"
        lade()
        alldark()
        Label31.BackColor = Color.YellowGreen
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        pfad = "C:\data\color8.dat"
        lade()
        alldark()
        Label32.BackColor = Color.YellowGreen
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pfad = "C:\data\color8.dat"
        lade()
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Starts a drag. The outline is half the image size because the next run halves zoom, so
        ' the outlined region is what the new image will show. Setting Image makes the control
        ' repaint, which wipes lines drawn through CreateGraphics, so Timer1 draws the outline
        ' again on its next tick.
        press = 1
        links = e.X
        oben = e.Y
        PictureBox1.Image = bmp
        Timer1.Enabled = True
        PictureBox1.CreateGraphics.DrawRectangle(New Pen(Color.White), links, oben, breite \ 2, höhe \ 2)
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Acts only while the button is held: the outline follows the cursor, with the same
        ' repaint-then-timer redraw as MouseDown.
        If press = 1 Then
            links = e.X
            oben = e.Y
            Timer1.Enabled = True
            PictureBox1.Image = bmp
            PictureBox1.CreateGraphics.DrawRectangle(New Pen(Color.White), links, oben, breite \ 2, höhe \ 2)
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Ends the drag; disabling Timer1 cancels any pending redraw of the outline.
        press = 0

        Timer1.Enabled = False
        zoomflag = 1

        ' These are the same mappings rechne uses (column k gives a = k*zoom + xoffset), so the
        ' clicked pixel becomes the new corner. Example: links = 200, zoom 0,008, xoffset -8 gives
        ' -6.4.
        xneu = links * zoom + xoffset
        yneu = oben * zoom + yoffset
        TextBox11.Text = CStr(xneu)
        TextBox12.Text = CStr(yneu)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Draws the outline once after the repaint, then switches itself off, so it fires again
        ' only when a mouse event re-enables it.
        PictureBox1.CreateGraphics.DrawRectangle(New Pen(Color.White), links, oben, breite \ 2, höhe \ 2)
        Timer1.Enabled = False
    End Sub
    Private Sub paste()

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The request is seen only between columns. rechne still fills the result boxes and, in
        ' deferred display, runs auslese on the part already computed.
        ende = 1
    End Sub
    ''' <summary>
    ''' Reads farbwerte at the current loop position of rechne, so it is only meaningful while that
    ''' loop runs. Values fold into the 256-entry palette. Example: 300 uses entry 45 and 600 uses
    ''' entry 88.
    ''' </summary>
    Private Sub zeichne()

        ' zeile and spalte are the form fields advanced by rechne's loops; that is how this method
        ' knows the current pixel.
        farbwert = farbwerte(zeile, spalte)

        If farbwert < 255 Then
            rot = farbarray(farbwert, 1)
            grün = farbarray(farbwert, 2)
            blau = farbarray(farbwert, 3)
        End If
        If farbwert > 255 And farbwert < 512 Then
            rot = farbarray(farbwert - 255, 1)
            grün = farbarray(farbwert - 255, 2)
            blau = farbarray(farbwert - 255, 3)
        End If
        If farbwert > 512 And farbwert < 767 Then
            rot = farbarray(farbwert - 512, 1)
            grün = farbarray(farbwert - 512, 2)
            blau = farbarray(farbwert - 512, 3)
        End If
        ' Drawn straight onto the control for immediate feedback. This drawing is lost on the next
        ' repaint, which is why the pixel also goes into bmp.
        Using pinsel As New SolidBrush(Color.FromArgb(rot, grün, blau)), grafik As Graphics = PictureBox1.CreateGraphics
            grafik.FillRectangle(pinsel, New Rectangle(CInt(spalte), CInt(zeile), 1, 1))
        End Using
        If graphmode < 6 Then bmp.SetPixel(CInt(spalte), CInt(zeile), Color.FromArgb(255, rot, grün, blau))
    End Sub
    ''' <summary>
    ''' Repaints every pixel from farbwerte through the current palette, so loading a new palette
    ''' and calling this recolours without recalculating.
    ''' </summary>
    Private Sub auslese()
        Application.DoEvents()
        ' Blanks the control surface, then fills bmp pixel by pixel before it is shown again.
        PictureBox1.CreateGraphics.Clear(Color.Black)
        PictureBox1.Image = bmp
        For zeile = 1 To höhe
            For spalte = 1 To breite
                farbwert = farbwerte(zeile, spalte)

                ' Uses the same three-band folding as zeichne.
                If farbwert < 255 Then
                    rot = farbarray(farbwert, 1)
                    grün = farbarray(farbwert, 2)
                    blau = farbarray(farbwert, 3)
                End If
                If farbwert > 255 And farbwert < 512 Then
                    rot = farbarray(farbwert - 255, 1)
                    grün = farbarray(farbwert - 255, 2)
                    blau = farbarray(farbwert - 255, 3)
                End If
                If farbwert > 512 And farbwert < 767 Then
                    rot = farbarray(farbwert - 512, 1)
                    grün = farbarray(farbwert - 512, 2)
                    blau = farbarray(farbwert - 512, 3)
                End If
                bmp.SetPixel(CInt(spalte), CInt(zeile), Color.FromArgb(255, rot, grün, blau))
            Next spalte
        Next zeile
        PictureBox1.Image = bmp
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Toggles between deferred display (-1, Label9 dark) and immediate display (+1, Label9
        ' lit) for the next run.
        darstellung = -darstellung
        If darstellung = -1 Then Label9.BackColor = Color.DarkGreen
        If darstellung = 1 Then Label9.BackColor = Color.YellowGreen

    End Sub

    Private Sub auslagern()

    End Sub
    Dim color_offset As Integer
    ''' <summary>
    ''' Holds TextBox7's text as rechne reads it; the multiplication in mode 5 converts it at run
    ''' time.
    ''' </summary>
    Dim modulo_gain As Object = 2000
    ''' <summary>
    ''' Declared as Integer, so farbfaktor * trigger is rounded to a whole number before it is split
    ''' into bytes.
    ''' </summary>
    Dim puffer As Integer
    ''' <summary>
    ''' Mix factors for mode 6. These starting values equal the Load defaults of TextBox9, TextBox10
    ''' and TextBox17, which rechne reads over them.
    ''' </summary>
    Dim mixred As Integer = 1
    Dim mixgreen As Integer = 3
    Dim mixblue As Integer = 2

    ''' <summary>
    ''' Builds the built-in palette in 32 bands of eight identical entries covering entries 0 to
    ''' 255; entry 256 is not written here.
    ''' </summary>
    Sub fuelle_farbarray()
        n = 0
        Do
            farbarray(n, 1) = 0
            farbarray(n, 2) = 22
            farbarray(n, 3) = 89
            n = n + 1
        Loop Until n > 7


        n = 8
        Do
            farbarray(n, 1) = 0
            farbarray(n, 2) = 33
            farbarray(n, 3) = 132
            n = n + 1
        Loop Until n > 15

        n = 16
        Do
            farbarray(n, 1) = 0
            farbarray(n, 2) = 39
            farbarray(n, 3) = 157
            n = n + 1
        Loop Until n > 23

        n = 24
        Do
            farbarray(n, 1) = 67
            farbarray(n, 2) = 2
            farbarray(n, 3) = 155
            n = n + 1
        Loop Until n > 31

        n = 32
        Do
            farbarray(n, 1) = 94
            farbarray(n, 2) = 2
            farbarray(n, 3) = 155
            n = n + 1
        Loop Until n > 39

        n = 40
        Do
            farbarray(n, 1) = 143
            farbarray(n, 2) = 0
            farbarray(n, 3) = 164
            n = n + 1
        Loop Until n > 47

        n = 48
        Do
            farbarray(n, 1) = 164
            farbarray(n, 2) = 0
            farbarray(n, 3) = 139
            n = n + 1
        Loop Until n > 55

        n = 56
        Do
            farbarray(n, 1) = 155
            farbarray(n, 2) = 2
            farbarray(n, 3) = 98
            n = n + 1
        Loop Until n > 63

        n = 64
        Do
            farbarray(n, 1) = 155
            farbarray(n, 2) = 2
            farbarray(n, 3) = 45
            n = n + 1
        Loop Until n > 71

        n = 72
        Do
            farbarray(n, 1) = 168
            farbarray(n, 2) = 2
            farbarray(n, 3) = 52
            n = n + 1
        Loop Until n > 79

        n = 80
        Do
            farbarray(n, 1) = 189
            farbarray(n, 2) = 2
            farbarray(n, 3) = 58
            n = n + 1
        Loop Until n > 87

        n = 88
        Do
            farbarray(n, 1) = 215
            farbarray(n, 2) = 2
            farbarray(n, 3) = 66
            n = n + 1
        Loop Until n > 95

        n = 96
        Do
            farbarray(n, 1) = 230
            farbarray(n, 2) = 2
            farbarray(n, 3) = 70
            n = n + 1
        Loop Until n > 103

        n = 104
        Do
            farbarray(n, 1) = 252
            farbarray(n, 2) = 1
            farbarray(n, 3) = 27
            n = n + 1
        Loop Until n > 111

        n = 112
        Do
            farbarray(n, 1) = 252
            farbarray(n, 2) = 57
            farbarray(n, 3) = 1
            n = n + 1
        Loop Until n > 119

        n = 120
        Do
            farbarray(n, 1) = 249
            farbarray(n, 2) = 27
            farbarray(n, 3) = 2
            n = n + 1
        Loop Until n > 127

        n = 128
        Do
            farbarray(n, 1) = 248
            farbarray(n, 2) = 65
            farbarray(n, 3) = 3
            n = n + 1
        Loop Until n > 135

        n = 136
        Do
            farbarray(n, 1) = 252
            farbarray(n, 2) = 101
            farbarray(n, 3) = 1
            n = n + 1
        Loop Until n > 143

        n = 144
        Do
            farbarray(n, 1) = 252
            farbarray(n, 2) = 146
            farbarray(n, 3) = 1
            n = n + 1
        Loop Until n > 151
        'Gelb
        n = 152
        Do
            farbarray(n, 1) = 253
            farbarray(n, 2) = 177
            farbarray(n, 3) = 0
            n = n + 1
        Loop Until n > 159

        n = 160
        Do
            farbarray(n, 1) = 255
            farbarray(n, 2) = 194
            farbarray(n, 3) = 53
            n = n + 1
        Loop Until n > 167

        n = 168
        Do
            farbarray(n, 1) = 254
            farbarray(n, 2) = 220
            farbarray(n, 3) = 27
            n = n + 1
        Loop Until n > 175

        n = 176
        Do
            farbarray(n, 1) = 253
            farbarray(n, 2) = 248
            farbarray(n, 3) = 53
            n = n + 1
        Loop Until n > 183

        n = 184
        Do
            farbarray(n, 1) = 254
            farbarray(n, 2) = 248
            farbarray(n, 3) = 14
            n = n + 1
        Loop Until n > 191

        n = 192
        Do
            farbarray(n, 1) = 253
            farbarray(n, 2) = 249
            farbarray(n, 3) = 77
            n = n + 1
        Loop Until n > 199

        n = 200
        Do
            farbarray(n, 1) = 254
            farbarray(n, 2) = 251
            farbarray(n, 3) = 118
            n = n + 1
        Loop Until n > 207

        n = 208
        Do
            farbarray(n, 1) = 254
            farbarray(n, 2) = 252
            farbarray(n, 3) = 146
            n = n + 1
        Loop Until n > 215

        n = 216
        Do
            farbarray(n, 1) = 254
            farbarray(n, 2) = 252
            farbarray(n, 3) = 179
            n = n + 1
        Loop Until n > 223

        n = 224
        Do
            farbarray(n, 1) = 255
            farbarray(n, 2) = 252
            farbarray(n, 3) = 180
            n = n + 1
        Loop Until n > 231

        n = 232
        Do
            farbarray(n, 1) = 255
            farbarray(n, 2) = 255
            farbarray(n, 3) = 200
            n = n + 1
        Loop Until n > 239

        n = 240
        Do
            farbarray(n, 1) = 255
            farbarray(n, 2) = 255
            farbarray(n, 3) = 230
            n = n + 1
        Loop Until n > 247

        n = 248
        Do
            farbarray(n, 1) = 255
            farbarray(n, 2) = 255
            farbarray(n, 3) = 255
            n = n + 1
        Loop Until n > 255

    End Sub

    ''' <summary>
    ''' Dims the nine palette labels, Label24 to Label32; callers light one label afterwards.
    ''' </summary>
    Private Sub alldark()
        Label24.BackColor = Color.DarkGreen
        Label25.BackColor = Color.DarkGreen
        Label26.BackColor = Color.DarkGreen
        Label27.BackColor = Color.DarkGreen
        Label28.BackColor = Color.DarkGreen
        Label29.BackColor = Color.DarkGreen
        Label30.BackColor = Color.DarkGreen
        Label31.BackColor = Color.DarkGreen
        Label32.BackColor = Color.DarkGreen
    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub
End Class
