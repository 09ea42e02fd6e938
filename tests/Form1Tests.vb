''' <summary>
''' Drives Form1's default instance, the form that My.Application starts, through its buttons and
''' fields. Each test gets a fresh instance.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This reads the My.Forms default instance, which is created on first access. Dispose clears
    ''' it, so the next test gets a new one.
    ''' </summary>
    Private ReadOnly f As Form1 = WindowsApplication1.My.MyProject.Forms.Form1

    Public Sub New()
        ' Showing the form and pumping messages creates its handles and runs Load before any test
        ' reads the defaults.
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms property to Nothing disposes that default instance. Form2 is cleared
        ' as well because Job9 opens it.
        WindowsApplication1.My.MyProject.Forms.Form2 = Nothing
        WindowsApplication1.My.MyProject.Forms.Form1 = Nothing
    End Sub

    Private Function Pixel(ByVal x As Integer, ByVal y As Integer) As Integer
        ' The cast assumes the PictureBox holds a Bitmap. ToArgb turns the colour into an Integer
        ' that can be compared with Rgb.
        Return DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    Private Shared Function Rgb(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Integer
        ' The colour is fully opaque, so it matches a drawn pixel only if that pixel has alpha
        ' 255.
        Return Color.FromArgb(red, green, blue).ToArgb()
    End Function

    ''' <summary>
    ''' A 1 x 1 image at a = 2.5, b = 8 (c = 20) with 10 loops and threshold -1: x runs 0, 0, 2.5,
    ''' 2.5 and repeats, so each mode's count is known.
    ''' </summary>
    Private Sub SetKnownPixel()
        f.TextBox2.Text = "1"
        f.TextBox3.Text = "1"
        ' The scale is 1 here, so one pixel step equals one unit. That is why the edges 1.5 and 7
        ' are one step short of the summary's a and b.
        f.TextBox6.Text = "1"
        ' CStr uses the current culture, so the decimal separator is one the form's parsing
        ' accepts.
        f.TextBox11.Text = CStr(1.5)
        f.TextBox12.Text = "7"
        f.TextBox5.Text = "10"
        f.TextBox1.Text = "-1"
        f.TextBox7.Text = "180"
    End Sub

    ''' <summary>
    ''' This writes the same layout as Form2: 256 entries of three Int16 values, 1536 bytes. Using
    ''' closes the file before the form opens it.
    ''' </summary>
    Private Shared Sub WriteColormap(ByVal number As Integer, ByVal entry As Func(Of Integer, Color))
        Dim pfad As String = "C:\data\color" & number & ".dat"
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pfad))
        Using writer As New IO.BinaryWriter(New IO.FileStream(pfad, IO.FileMode.Create))
            For k = 0 To 255
                writer.Write(CShort(entry(k).R))
                writer.Write(CShort(entry(k).G))
                writer.Write(CShort(entry(k).B))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The protected OnMouse methods of Control are called through reflection. They raise
    ''' PictureBox1's mouse events with client coordinates, so the form's drag handlers run without
    ''' real input.
    ''' </summary>
    Private Sub Mouse(ByVal handler As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.PictureBox1, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub Job1_StartOpensForm1WithItsDefaultsAndTheBuiltInPalette()
        Dim app = WindowsApplication1.My.MyProject.Application
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim basis = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        ' This runs the same startup hook My.Application uses, then checks that it chose the
        ' default instance as MainForm.
        basis.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Assert.Same(f, basis.GetProperty("MainForm", flags).GetValue(app))

        Assert.Equal("Hopalong-Fractal", f.Text)
        ' Comparing through CDbl keeps the check independent of the culture's decimal separator.
        Assert.Equal(0.008, CDbl(f.TextBox6.Text))
        Assert.Equal({"800", "400", "200", "8", "-8", "0", "12", "2000", "1", "3", "2"},
                     {f.TextBox2.Text, f.TextBox3.Text, f.TextBox5.Text, f.TextBox8.Text, f.TextBox11.Text,
                      f.TextBox12.Text, f.TextBox1.Text, f.TextBox7.Text, f.TextBox9.Text, f.TextBox10.Text, f.TextBox17.Text})
        SetKnownPixel()
        ' With gain 0 the pixel depends only on the palette, as PaletteFolding shows, so this
        ' checks the built-in colours.
        f.TextBox8.Text = "0"
        f.Button1.PerformClick()
        Assert.Equal(Rgb(0, 22, 89), Pixel(1, 1))
    End Sub

    <Fact>
    Public Sub Job2_StartDrawsTheWholeImageAndWritesItsMarginsAndSize()
        f.TextBox2.Text = "20"
        f.TextBox3.Text = "10"
        f.Button1.PerformClick()
        For x = 1 To 20
            For y = 1 To 10
                Assert.Equal(255, DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(x, y).A)
            Next
        Next
        ' Drawing covers columns 1 to 20. Column 21 stays transparent, so the bitmap is wider than
        ' the drawn area.
        Assert.Equal(0, DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(21, 5).A)
        Assert.Equal(f.ProgressBar1.Maximum, f.ProgressBar1.Value)
        ' The right edge is -8 + 20 * 0.008 = -7.84 and the lower edge is 0 + 10 * 0.008 = 0.08.
        ' TextBox13 and TextBox14 hold the spans 20 and 10 times 0.008.
        Assert.Equal(-7.84, CDbl(f.TextBox15.Text), 9)
        Assert.Equal(0.08, CDbl(f.TextBox16.Text), 9)
        Assert.Equal(0.16, CDbl(f.TextBox13.Text), 9)
        Assert.Equal(0.08, CDbl(f.TextBox14.Text), 9)
    End Sub

    <Fact>
    Public Sub Job3_EachModeButtonLightsOnlyItsIndicatorAndResetsTheGain()
        Dim buttons = {f.Button2, f.Button3, f.Button4, f.Button15, f.Button17, f.Button19, f.Button20}
        Dim lamps = {f.Label5, f.Label6, f.Label7, f.Label11, f.Label20, f.Label21, f.Label33}
        For m = 0 To 6
            ' The gain is set to 3 before each click so the reset can be seen. The first six
            ' buttons reset it to 8 and Button20 resets it to 1500.
            f.TextBox8.Text = "3"
            buttons(m).PerformClick()
            For k = 0 To 6
                Assert.Equal(If(k = m, Color.GreenYellow, Color.ForestGreen), lamps(k).BackColor)
            Next
            Assert.Equal(If(m = 6, "1500", "8"), f.TextBox8.Text)
        Next
        Assert.Equal(Color.YellowGreen, f.Label9.BackColor)
    End Sub

    <Fact>
    Public Sub ModeRules_EachModeCountsTheKnownOrbitItsOwnWay()
        ' The red ramp makes the red channel equal to the value for values up to 255. Button8
        ' loads colormap 1.
        WriteColormap(1, Function(k) Color.FromArgb(k, 0, 0))
        f.Button8.PerformClick()
        SetKnownPixel()
        Dim buttons = {f.Button2, f.Button3, f.Button4, f.Button15, f.Button17, f.Button19}
        ' Gain 20 times: largest x 2.5; yy > x 6 times; |x| > -1 at step 1; 3 rises; x > -1 10 times.
        ' Mode 5: 180 times the fraction 0.5.
        Dim expected = {50, 120, 20, 60, 200, 90}
        For m = 0 To 5
            buttons(m).PerformClick()
            ' The gain is set after the mode click because that click resets it.
            f.TextBox8.Text = "20"
            f.Button1.PerformClick()
            Assert.Equal(Rgb(expected(m), 0, 0), Pixel(1, 1))
        Next
    End Sub

    <Fact>
    Public Sub Mode6_MixesTheValueIntoRedGreenBlueAndCapsIt()
        SetKnownPixel()
        ' Button20 sets the gain to 1500, so the gain must be overwritten afterwards.
        f.Button1.PerformClick()
        f.Button20.PerformClick()
        ' 400 * 2.5 = 1000: low byte 232, high byte 3.
        f.TextBox8.Text = "400"
        f.Button1.PerformClick()
        Assert.Equal(Rgb(232, 9, 46), Pixel(1, 1))
        ' 100000 is capped at 65000: low byte 232, high byte 253 times 3 caps green at 255.
        f.TextBox8.Text = "40000"
        f.Button1.PerformClick()
        ' Blue is 46 in both runs. Only green reaches the cap.
        Assert.Equal(Rgb(232, 255, 46), Pixel(1, 1))
    End Sub

    <Fact>
    Public Sub PaletteFolding_IsTheSameForTheWholeImageAndLineByLine()
        WriteColormap(1, Function(k) Color.FromArgb(k, 0, 0))
        f.Button8.PerformClick()
        SetKnownPixel()
        f.TextBox8.Text = "0"
        For pass = 1 To 2
            For Each wert In {100, 300, 600}
                f.TextBox4.Text = CStr(wert)
                f.Button1.PerformClick()
                ' Values below 255 pick their entry directly. For example, 300 folds to 45 and 600
                ' folds to 88.
                Assert.Equal(Rgb(If(wert < 255, wert, If(wert < 512, wert - 255, wert - 512)), 0, 0), Pixel(1, 1))
            Next
            ' Button18 switches to line-by-line drawing, so the second pass checks the same
            ' folding on the other drawing path.
            f.Button18.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub Job4_LineByLinePaintsEachPixelAsItIsComputed()
        f.TextBox2.Text = "20"
        f.TextBox3.Text = "10"
        f.Button1.PerformClick()
        f.Button18.PerformClick()
        Assert.Equal(Color.YellowGreen, f.Label9.BackColor)
        f.TextBox8.Text = "0"
        f.TextBox4.Text = "100"
        f.Button1.PerformClick()
        For x = 1 To 20
            For y = 1 To 10
                ' With gain 0 and value 100 every pixel takes the built-in palette's entry 100,
                ' the same colour Job7 expects.
                Assert.Equal(Rgb(230, 2, 70), Pixel(x, y))
            Next
        Next
        f.Button18.PerformClick()
        Assert.Equal(Color.DarkGreen, f.Label9.BackColor)
    End Sub

    <Fact>
    Public Sub Job5_StopEndsTheRunAndTheNextStartRunsInFull()
        f.TextBox2.Text = "20"
        f.TextBox3.Text = "10"
        ' BeginInvoke queues the Stop click instead of running it at once. The test relies on the
        ' run handling queued messages while Start's click is still drawing.
        f.BeginInvoke(New MethodInvoker(AddressOf f.Button16.PerformClick))
        f.Button1.PerformClick()
        Assert.Equal(0, f.ProgressBar1.Value)
        f.Button1.PerformClick()
        Assert.Equal(f.ProgressBar1.Maximum, f.ProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub Job6_DragPicksTheCornerAndTheNextStartDrawsThatPartAtHalfResolution()
        f.TextBox2.Text = "20"
        f.TextBox3.Text = "10"
        f.TextBox5.Text = "20"
        f.Button1.PerformClick()
        ' The old pixels are copied before the next start redraws the image.
        Dim vorher = DirectCast(f.PictureBox1.Image, Bitmap).Clone(New Rectangle(0, 0, 21, 11), Imaging.PixelFormat.Format32bppArgb)
        Mouse("OnMouseDown", 6, 2)
        Mouse("OnMouseMove", 10, 4)
        Mouse("OnMouseUp", 10, 4)
        ' The corner comes from the release point (10, 4): -8 + 10 * 0.008 = -7.92 and 4 * 0.008 =
        ' 0.032.
        Assert.Equal(-7.92, CDbl(f.TextBox11.Text), 9)
        Assert.Equal(0.032, CDbl(f.TextBox12.Text), 9)
        f.Button1.PerformClick()
        Assert.Equal(0.004, CDbl(f.TextBox6.Text), 9)
        ' New column 2k and row 2j lie where old column 10 + k and row 4 + j lay.
        For k = 1 To 5
            For j = 1 To 3
                ' At scale 0.004, column 2k lies at -7.92 + 0.008k, which is -8 + (10 + k) *
                ' 0.008, the old column 10 + k.
                Assert.Equal(vorher.GetPixel(10 + k, 4 + j).ToArgb(), Pixel(2 * k, 2 * j))
            Next
        Next
    End Sub

    <Fact>
    Public Sub Job7_DefaultColorsBringsBackTheBuiltInPalette()
        WriteColormap(2, Function(k) Color.FromArgb(k, k, k))
        ' The grey ramp is loaded first, so Default Colors has a non-default palette to replace.
        f.Button9.PerformClick()
        f.Button5.PerformClick()
        ' Label24 is the built-in palette's lamp. Label26 belongs to colormap 2.
        Assert.Equal(Color.YellowGreen, f.Label24.BackColor)
        Assert.Equal(Color.DarkGreen, f.Label26.BackColor)
        SetKnownPixel()
        f.TextBox8.Text = "0"
        f.TextBox4.Text = "100"
        f.Button1.PerformClick()
        Assert.Equal(Rgb(230, 2, 70), Pixel(1, 1))
    End Sub

    <Fact>
    Public Sub Job8_LoadColormapReadsItsFileIntoThePalette()
        ' Buttons load colormaps 1 to 8 in order, with Button6 loading number 8. lamps(0) is the
        ' built-in palette's lamp, so lamps(n) is lit for colormap n.
        Dim buttons = {f.Button8, f.Button9, f.Button10, f.Button11, f.Button12, f.Button13, f.Button14, f.Button6}
        Dim lamps = {f.Label24, f.Label25, f.Label26, f.Label27, f.Label28, f.Label29, f.Label30, f.Label31, f.Label32}
        SetKnownPixel()
        f.TextBox8.Text = "0"
        f.TextBox4.Text = "100"
        For n = 1 To 8
            Dim grün = n * 10
            WriteColormap(n, Function(k) Color.FromArgb(k, grün, 255 - k))
            buttons(n - 1).PerformClick()
            For k = 0 To 8
                Assert.Equal(If(k = n, Color.YellowGreen, Color.DarkGreen), lamps(k).BackColor)
            Next
            f.Button1.PerformClick()
            ' Entry 100 of this map is (100, grün, 255 - 100).
            Assert.Equal(Rgb(100, grün, 155), Pixel(1, 1))
        Next

        ' An empty file, as lade leaves for a missing one, is reported in a message box and left closed.
        Using New IO.FileStream("C:\data\color3.dat", IO.FileMode.Create)
        End Using
        Dim meldungen = 0
        ' The timer ticks on the UI thread while the message box runs its modal loop. It closes
        ' the first open form other than f and counts it. Exit For stops the enumeration before
        ' OpenForms changes.
        Dim uhr As New Timer With {.Interval = 100}
        AddHandler uhr.Tick, Sub()
                                 For Each fenster As Form In Application.OpenForms
                                     If fenster IsNot f Then meldungen += 1 : fenster.Close() : Exit For
                                 Next
                             End Sub
        uhr.Start()
        f.Button10.PerformClick()
        uhr.Stop()
        Assert.Equal(1, meldungen)
        ' Opening with FileShare.None throws an IOException if the form still holds the file open.
        Using New IO.FileStream("C:\data\color3.dat", IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
        End Using
    End Sub

    <Fact>
    Public Sub Job9_CreateColorsSavesAColormapThatLoadColormapUses()
        ' Button7 hides Form1 and shows Form2's default instance.
        f.Button7.PerformClick()
        Dim f2 = WindowsApplication1.My.MyProject.Forms.Form2
        Assert.False(f.Visible)
        Assert.True(f2.Visible)
        f2.TextBox1.Text = "10"
        f2.TextBox2.Text = "20"
        f2.TextBox3.Text = "30"
        f2.TextBox4.Text = "250"
        f2.TextBox5.Text = "240"
        f2.TextBox6.Text = "230"
        f2.TextBox7.Text = "5"
        f2.Button1.PerformClick()
        ' 256 entries times three Int16 values gives 1536 bytes.
        Assert.Equal(1536, IO.File.ReadAllBytes("C:\data\color5.dat").Length)
        f2.Close()
        Assert.True(f.Visible)

        ' Button12 loads colormap 5, the file just written.
        f.Button12.PerformClick()
        SetKnownPixel()
        f.TextBox8.Text = "0"
        ' Entries 0, 128 and 255: the first colour, the middle of the run and the last colour.
        For Each pair In {New Integer() {0, Rgb(10, 20, 30)}, New Integer() {383, Rgb(130, 130, 130)}, New Integer() {510, Rgb(250, 240, 230)}}
            f.TextBox4.Text = CStr(pair(0))
            f.Button1.PerformClick()
            Assert.Equal(pair(1), Pixel(1, 1))
        Next
    End Sub
End Class
