Imports System.Globalization

''' <summary>
''' Settings, length and radius measurement, modes and the zoom frame, worked on the control as the
''' example holds it.
''' </summary>
Public Class MessungTests

    ''' <summary>
    ''' Columns in the copied text are separated by tabs.
    ''' </summary>
    Private Const Tab As String = vbTab

    ' Sets the scale so that one overlay pixel is mmProPixel millimetres.
    Private Shared Sub Massstab(ByVal b As Bediener, ByVal mmProPixel As Double)
        ' Maßstab is the millimetres across the overlay's full width, so width × mm per pixel
        ' gives the scale; an 800 px overlay at 0.25 mm per pixel gives 200.
        b.Lumix.Maßstab = b.Teil("Meßfeld").Width * mmProPixel
    End Sub

    Private Shared Function Werte() As Double()
        ' Parses in the current culture, the one the labels use too; a header row on the clipboard
        ' would make Double.Parse throw, so this is called only after a result has been copied.
        Return Array.ConvertAll(Clipboard.GetText().Split(CChar(Tab)), Function(w) Double.Parse(w, CultureInfo.CurrentCulture))
    End Function

    <Fact>
    Public Sub SettingsKeepWhatTheHostSets()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        b.Lumix.Maßstab = 200
                        b.Lumix.Zoom = 2.5
                        b.Lumix.Modell = "DMC-G81"
                        b.Lumix.Zielbild = "/tmp/bild.jpg"
                        b.Lumix.INI = "/tmp/lumix.ini"
                        Assert.Equal(200, b.Lumix.Maßstab, 9)
                        ' mmPerPixel is shared on the class and derived as Maßstab divided by the
                        ' overlay width; it is compared to 12 decimals.
                        Assert.Equal(200 / b.Teil("Meßfeld").Width, LUMIXControl.mmPerPixel, 12)
                        Assert.Equal(2.5, b.Lumix.Zoom)
                        ' The three strings come back unchanged.
                        Assert.Equal({"DMC-G81", "/tmp/bild.jpg", "/tmp/lumix.ini"}, {b.Lumix.Modell, b.Lumix.Zielbild, b.Lumix.INI})
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub LengthLinesShowTheirLengthsRatioAndAnglesAndAreCopied()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        ' A middle click on the picture opens the overlay in length mode and
                        ' copies the five column headers.
                        b.Klick("PictureBox1", MouseButtons.Middle, 300, 300)
                        Assert.True(b.Teil("Meßfeld").Visible)
                        Assert.Equal("Länge messen", b.Text("Messtitel"))
                        Assert.Equal("Links [mm]" & Tab & "Rechts [mm]" & Tab & "L/R" & Tab & "Winkel [°]" & Tab & "'180 - Winkel [°]'", Clipboard.GetText())
                        Massstab(b, 0.25)
                        ' A left drag draws the left line. From (100,100) to (400,500) is 300 by
                        ' 400 px = 500 px; × 0.25 = 125 mm.
                        b.Ziehen(MouseButtons.Left, 100, 100, 400, 500)
                        ' "##0.##" drops trailing zeros, so the label shows "125 mm".
                        Assert.Equal(Format(125, "##0.## mm"), b.Text("AnzeigeL"))
                        ' With only one line drawn, only the left length is copied.
                        Assert.Equal({125.0}, Werte())
                        ' A right drag draws the right line, 200 by 100 px.
                        b.Ziehen(MouseButtons.Right, 500, 100, 700, 200)
                        ' 500 px by 0.25, 223.6 px by 0.25; slopes 4/3 and 1/2.
                        Dim rechts As Double = Math.Sqrt(200 ^ 2 + 100 ^ 2) * 0.25
                        ' The angle between slopes m1 = 4/3 and m2 = 1/2 comes from tan θ = (m2 −
                        ' m1)/(1 + m1·m2) = (−5/6)/(5/3) = −0.5. Atan gives −26.57°, and
                        ' multiplying by −180/π turns it into 26.57°.
                        Dim winkel As Double = Math.Atan((0.5 - 4 / 3) / (1 + 2 / 3)) * -180 / Math.PI
                        Assert.Equal(Format(rechts, "###0.## mm"), b.Text("AnzeigeR"))
                        ' 125 / 55.90 ≈ 2.24, shown after the "R/G = " prefix.
                        Assert.Equal(Format(125 / rechts, "R/G = #0.##"), b.Text("AnzeigeQ"))
                        Assert.Equal(Format(winkel, "##0.## °"), b.Text("AnzeigeWa"))
                        Assert.Equal(Format(180 - winkel, "##0.## °"), b.Text("AnzeigeWb"))
                        Dim kopiert As Double() = Werte()
                        Assert.Equal(5, kopiert.Length)
                        For i As Integer = 0 To 4
                            ' Five columns in header order: left, right, ratio, angle, 180 −
                            ' angle. Matching to 9 decimals means the clipboard holds the values
                            ' unrounded, unlike the labels.
                            Assert.Equal({125, rechts, 125 / rechts, winkel, 180 - winkel}(i), kopiert(i), 9)
                        Next
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub AVerticalLineGetsItsAngleAndLengthsUnder1mmShowInMicrometres()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        b.Klick("PictureBox1", MouseButtons.Middle, 300, 300)
                        ' At 0.001 mm per pixel the 500 px line is 0.5 mm. That is under 1 mm, so
                        ' it shows as 500 µm with no decimals.
                        Massstab(b, 0.001)
                        b.Ziehen(MouseButtons.Left, 100, 100, 400, 500)
                        ' A vertical right line from (500,100) to (500,300) is 200 px, or 0.2 mm;
                        ' it has no finite slope, yet still gets an angle.
                        b.Ziehen(MouseButtons.Right, 500, 100, 500, 300)
                        Assert.Equal(Format(500, "##0 µm"), b.Text("AnzeigeL"))
                        Assert.Equal(Format(200, "##0 µm"), b.Text("AnzeigeR"))
                        ' Slope 4/3 against a vertical line: atan(3/4) = 36.87°.
                        Assert.Equal(Format(180 - 36.8698976458, "##0.## °"), b.Text("AnzeigeWa"))
                        ' Here Wa holds 180 − 36.87° and Wb holds 36.87°.
                        Assert.Equal(Format(36.8698976458, "##0.## °"), b.Text("AnzeigeWb"))
                    End Using
                End Sub)
    End Sub

    ''' <summary>
    ''' Left-clicks the overlay at each (x, y) pair; expects an even number of values.
    ''' </summary>
    Private Shared Sub Punkte(ByVal b As Bediener, ByVal ParamArray xy As Integer())
        For i As Integer = 0 To xy.Length - 1 Step 2
            b.Klick("Meßfeld", MouseButtons.Left, xy(i), xy(i + 1))
        Next
    End Sub

    <Fact>
    Public Sub ThreeClicksGiveTheCircumcircleDrawnShownAndCopied()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        Massstab(b, 0.25)
                        ' The radius checkbox switches to radius mode and copies the two radius
                        ' headers.
                        b.Klick("chkRadius")
                        Assert.Equal("Radius messen", b.Text("Messtitel"))
                        Assert.Equal("Radius [mm]" & Tab & "Durchmesser [mm]", Clipboard.GetText())
                        ' On the circle of radius 50 px around (300, 300).
                        Punkte(b, 330, 340, 260, 330)
                        ' Two points are not enough, so nothing is shown yet.
                        Assert.Equal("", b.Text("AnzeigeL"))
                        ' The third point (340,270) lies 40 and −30 px from the centre, so 50 px
                        ' away; × 0.25 gives a radius of 12.5 mm and a diameter of 25 mm.
                        Punkte(b, 340, 270)
                        Assert.Equal("r = " & Format(12.5, "##0.## mm"), b.Text("AnzeigeL"))
                        Assert.Equal("Ø = " & Format(25, "##0.## mm"), b.Text("AnzeigeR"))
                        Assert.Equal({12.5, 25.0}, Werte())
                        ' Refresh forces the paint that draws the circle into the overlay's Image,
                        ' which the test then reads pixel by pixel.
                        b.Teil("Meßfeld").Refresh()
                        Dim overlay As Bitmap = CType(CType(b.Teil("Meßfeld"), PictureBox).Image, Bitmap)
                        ' (350,300) and (300,250) lie on the circle, to the right of and above the
                        ' centre.
                        Assert.Equal(Color.Red.ToArgb(), overlay.GetPixel(350, 300).ToArgb())
                        Assert.Equal(Color.Red.ToArgb(), overlay.GetPixel(300, 250).ToArgb())
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub HorizontalSideCollinearPointsAndTheFourthClick()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        Massstab(b, 0.25)
                        b.Klick("chkRadius")
                        ' Collinear: nothing is shown or copied.
                        Punkte(b, 100, 100, 200, 200, 300, 300)
                        Assert.Equal("", b.Text("AnzeigeL"))
                        ' The clipboard still holds only the headers.
                        Assert.Equal("Radius [mm]" & Tab & "Durchmesser [mm]", Clipboard.GetText())
                        ' The fourth click starts anew; the first side is horizontal, the centre
                        ' (130, 140) lies 50 px from each point.
                        Punkte(b, 100, 100, 160, 100, 100, 180)
                        ' 50 px × 0.25 = 12.5 mm.
                        Assert.Equal("r = " & Format(12.5, "##0.## mm"), b.Text("AnzeigeL"))
                        b.Teil("Meßfeld").Refresh()
                        Dim overlay As Bitmap = CType(CType(b.Teil("Meßfeld"), PictureBox).Image, Bitmap)
                        ' (180,140) lies 50 px to the right of the centre.
                        Assert.Equal(Color.Red.ToArgb(), overlay.GetPixel(180, 140).ToArgb())
                        ' With micrometres under 1 mm.
                        Massstab(b, 0.001)
                        Punkte(b, 330, 340, 260, 330, 340, 270)
                        ' 50 px × 0.001 = 0.05 mm, under 1 mm, so it shows as 50 µm; the diameter
                        ' shows as 100 µm.
                        Assert.Equal("r = " & Format(50, "##0 µm"), b.Text("AnzeigeL"))
                        Assert.Equal("Ø = " & Format(100, "##0 µm"), b.Text("AnzeigeR"))
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub ModesExcludeEachOtherAndTheClicksSwitchThem()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        ' chkStrecke first, then chkRadius: checking one unchecks the other, and
                        ' chkStrecke swaps its image when it is unchecked.
                        b.Klick("chkStrecke")
                        Dim bild As Image = CType(b.Teil("chkStrecke"), CheckBox).Image
                        b.Klick("chkRadius")
                        Assert.Equal({True, False}, {b.An("chkRadius"), b.An("chkStrecke")})
                        ' NotSame compares by reference, so a different Image instance passes.
                        Assert.NotSame(bild, CType(b.Teil("chkStrecke"), CheckBox).Image)
                        ' Each click on the title switches between the two modes, and the title
                        ' text follows the mode.
                        b.Klick("Messtitel")
                        Assert.Equal({False, True, True}, {b.An("chkRadius"), b.An("chkStrecke"), b.Teil("Meßfeld").Visible})
                        Assert.Equal("Länge messen", b.Text("Messtitel"))
                        b.Klick("Messtitel")
                        Assert.Equal("Radius messen", b.Text("Messtitel"))
                        ' A middle click on the overlay closes it and clears both modes.
                        b.Klick("Meßfeld", MouseButtons.Middle, 50, 50)
                        Assert.Equal({False, False, False}, {b.An("chkRadius"), b.An("chkStrecke"), b.Teil("Meßfeld").Visible})

                        b.Klick("chkLupe")
                        Assert.True(b.An("chkLupe"))
                        ' A right click on the picture turns chkLupe off.
                        b.Klick("PictureBox1", MouseButtons.Right, 50, 50)
                        Assert.False(b.An("chkLupe"))
                        bild = CType(b.Teil("Drehung"), CheckBox).Image
                        ' Drehung also swaps its image when clicked.
                        b.Klick("Drehung")
                        Assert.NotSame(bild, CType(b.Teil("Drehung"), CheckBox).Image)
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub TheZoomFrameIsDrawnScaledMirroredAndDashed()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        Dim picture As PictureBox = CType(b.Teil("PictureBox1"), PictureBox)
                        ' A 1600×1200 image sets f, the scale from image pixels to the picture
                        ' box's width.
                        picture.Image = New Bitmap(1600, 1200)
                        ' ZoomFenster is given in image pixels and drawn at f times those.
                        b.Lumix.ZoomFenster = New Rectangle(200, 100, 400, 300)
                        Dim f As Double = picture.Width / 1600
                        Dim violett As Integer = Color.Violet.ToArgb()
                        Dim bild As Bitmap = b.Bild()
                        ' Points on the left and right edges at half the frame's height: y = 100 +
                        ' 150 = 250.
                        Assert.Equal(violett, bild.GetPixel(CInt(200 * f), CInt(250 * f)).ToArgb())
                        Assert.Equal(violett, bild.GetPixel(CInt(600 * f), CInt(250 * f)).ToArgb())

                        ' With Drehung on, the frame is mirrored in both axes: its left edge moves
                        ' to width − (200 + 400)·f and its top to height − (100 + 300)·f.
                        b.Klick("Drehung")
                        bild = b.Bild()
                        Dim links As Integer = CInt(picture.Width - 200 * f - 400 * f)
                        Dim oben As Integer = CInt(picture.Height - 100 * f - 300 * f)
                        Assert.Equal(violett, bild.GetPixel(links, oben + CInt(150 * f)).ToArgb())
                        ' The frame's old left edge is no longer drawn.
                        Assert.NotEqual(violett, bild.GetPixel(CInt(200 * f), CInt(250 * f)).ToArgb())

                        ' With chkLupe on, the frame is dashed. Along the left edge, 5 px in from
                        ' each corner, between 1 and (height − 20) pixels are violet, never the
                        ' whole run.
                        b.Klick("chkLupe")
                        bild = b.Bild()
                        Dim gezeichnet As Integer = 0
                        For y As Integer = oben + 5 To oben + CInt(300 * f) - 5
                            If bild.GetPixel(links, y).ToArgb() = violett Then gezeichnet += 1
                        Next
                        Assert.InRange(gezeichnet, 1, CInt(300 * f) - 20)
                    End Using
                End Sub)
    End Sub

End Class
