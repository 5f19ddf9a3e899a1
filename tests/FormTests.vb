Imports Cones.My

' Each test starts with new default instances of the program's forms, as the program has at its start.
Public Class FormTests

    ''' <summary>
    ''' xUnit builds a new FormTests for each test, so this runs before every test; clearing the
    ''' default instances makes the next access to Form1 or Dialog1 create a fresh form, with marge,
    ''' sp1 and sp2 back at 5, 3 and 3.
    ''' </summary>
    Public Sub New()
        MyProject.Forms.Form1 = Nothing
        MyProject.Forms.Dialog1 = Nothing
    End Sub

    ' Runs action and closes each message box it opens; returns how many it opened.
    Private Shared Function Messages(ByVal action As Action) As Integer
        Dim count As Integer = 0
        ' MsgBox blocks in its own message loop, so this timer's ticks still fire while action
        ' waits; each tick closes every message box then open and counts it.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied first because closing one changes the
                               ' collection.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then count += 1 : f.Close()
                               Next
                           End Sub
        t.Start()
        action()
        ' Disposed once action returns, so no tick counts a box opened later.
        t.Dispose()
        Return count
    End Function

    Private Shared Function Cone(ByVal bigD As String, ByVal smallD As String, ByVal h As String) As Cones.Form1
        Dim f = MyProject.Forms.Form1
        ' The fields get the text a user would type, on the default instance; calling this again
        ' in the same test refills that same form.
        f.tbD1.Text = bigD : f.tbD2.Text = smallD : f.tbH.Text = h
        Return f
    End Function

    <Fact>
    Public Sub SettingsOkStoresValuesAndRedraws()
        Dim d = MyProject.Forms.Dialog1
        d.Show()
        Assert.Equal("5", d.tbMarge.Text)
        d.tbMarge.Text = "12" : d.tbSp1.Text = "4" : d.tbSp2.Text = "3"
        d.OK_Button.PerformClick()
        Dim f = MyProject.Forms.Form1
        Assert.Equal({12.0!, 4.0!, 3.0!}, {f.marge, f.sp1, f.sp2})
        Assert.NotNull(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub SettingsRejectedFieldChangesNothing()
        Dim d = MyProject.Forms.Dialog1
        d.Show()
        d.tbMarge.Text = "12" : d.tbSp1.Text = "-3"
        ' The single message comes from the -3, and even the accepted 12 does not reach Form1.
        Assert.Equal(1, Messages(AddressOf d.OK_Button.PerformClick))
        Dim f = MyProject.Forms.Form1
        Assert.Equal({5.0!, 3.0!, 3.0!}, {f.marge, f.sp1, f.sp2})
        d.Close()
    End Sub

    <Fact>
    Public Sub HelpShowsItsText()
        Assert.Equal(1, Messages(AddressOf MyProject.Forms.Form1.tsbHelp.PerformClick))
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim f = MyProject.Forms.Form1
        f.Show()
        f.tsbExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ValueReadsCommaEmptyAndRejects()
        Dim f = MyProject.Forms.Form1
        Dim tb As New TextBox With {.Text = " 2,5 "}
        ' The spaces are trimmed and the comma becomes a point, giving 2.5.
        Assert.Equal(2.5, f.Value(tb, "v >= 0", 0))
        tb.Text = ""
        ' An empty field is not parsed, so the default 7 is tested against the condition and
        ' returned.
        Assert.Equal(7.0, f.Value(tb, "v >= 0", 7))
        For Each entry In {"abc", "-3"}
            tb.Text = entry
            Dim result As Double
            Assert.Equal(1, Messages(Sub() result = f.Value(tb, "v >= 0", 0)))
            Assert.True(result < 0)
        Next
    End Sub

    <Fact>
    Public Sub DrawShowsTruncatedConeCopies()
        ' Slant sqrt(40^2 + 15^2) = 42.72, so rOut = 42.72 * 60 / 30 = 85.44, rIn = 42.72 and
        ' angle = 180 * 60 / 85.44 = 126.4; copyW 152.5 gives nx = Int(203 / 155.5) = 1 and copyH
        ' 138.72 gives ny = Int(290 / 141.72) = 2.
        Dim f = Cone("60", "30", "40")
        f.Draw()
        Assert.NotNull(f.PictureBox1.Image)
        Assert.Equal(85.4, f.rOut, 1)
        Assert.Equal(42.7, f.rIn, 1)
        Assert.Equal(126.4, f.angle, 1)
        Assert.Equal(2, f.nx * f.ny)
    End Sub

    <Fact>
    Public Sub FullConeHasOneBaseAndMoreCopies()
        ' With d empty: rOut = sqrt(900 + 400) = 36.06, angle 199.7 > 180 so copyW = 72.1 and nx =
        ' Int(203 / 75.1) = 2; copyTop = 36.06 * cos(99.85°) = -6.17, copyH = 85.23, ny = Int(290
        ' / 88.23) = 3.
        Dim f = Cone("40", "", "30")
        Assert.True(f.Arrange())
        Assert.Equal(36.1, f.rOut, 1)
        Assert.Equal(0.0!, f.rIn)
        Assert.Equal(199.7, f.angle, 1)
        Assert.Equal(6, f.nx * f.ny)
    End Sub

    <Fact>
    Public Sub SmallBaseGoesInsideInnerArcOrBelowLargeBase()
        Dim f = Cone("60", "30", "40")
        f.Arrange()
        Assert.Equal(f.rIn - f.sp2 - 15, f.yd, 3)
        ' Here rIn = 1.06, so yd = 1.06 - 3 - 1 is negative and the small base moves below the
        ' larger one.
        f = Cone("60", "2", "10")
        f.Arrange()
        Assert.Equal(f.rOut + 2 * f.sp2 + 60 + 1, f.yd, 3)
    End Sub

    <Fact>
    Public Sub RejectedOrTooLargeDrawsNothing()
        ' d = 70 is not below D, so Value gives the message.
        Dim f = Cone("60", "70", "40")
        Assert.Equal(1, Messages(AddressOf f.Draw))
        Assert.Null(f.PictureBox1.Image)
        ' rOut = 50.99 * 100 / 20 = 254.95 makes copyW about 295 mm, wider than the sheet, so nx =
        ' 0 and Arrange gives the message.
        Cone("100", "80", "50")
        Assert.Equal(1, Messages(AddressOf f.Draw))
        Assert.Null(f.PictureBox1.Image)
        Cone("60", "30", "40")
        ' A 150 mm margin leaves negative room, so nx is not positive.
        f.marge = 150
        Assert.Equal(1, Messages(AddressOf f.Draw))
    End Sub

    ' The copies of D 60, d 30, H 40 with the starting settings, at true size: the outer arc of the
    ' first copy ends 80.7 mm from the top edge and the second's 137 mm below it; the larger base is
    ' a circle of 60 mm.
    Private Shared Sub AssertSheet(ByVal page As Bitmap)
        Dim perMm As Double = page.HorizontalResolution / 25.4
        ' Five pixels around each point are tested, so a 0.3 mm line still counts after rounding.
        Dim dark = Function(x As Double, y As Double) Enumerable.Range(-2, 5).Any(
            Function(k) page.GetPixel(x * perMm, y * perMm + k).GetBrightness() < 0.5)
        Assert.Equal(210.0, page.Width / perMm, 0)
        Assert.Equal(297.0, page.Height / perMm, 0)
        ' x 81.26 is the first copy's axis, 5 + 152.52 / 2; the points are its outer arc at 80.72,
        ' the bottom of its larger base at 143.72 and the second copy's outer arc at 222.44.
        Assert.True(dark(81.26, 80.72) AndAlso dark(81.26, 143.72) AndAlso dark(81.26, 222.44))
        ' The larger base's centre lies inside the circle, so it stays white.
        Assert.False(dark(81.26, 113.72))
    End Sub

    <Fact>
    Public Sub SaveWritesTheSheetAsPng()
        Dim f = Cone("60", "30", "40")
        Dim file = IO.Path.GetTempFileName()
        Assert.True(f.Arrange())
        f.Sheet(300).Save(file, Imaging.ImageFormat.Png)
        Using page As New Bitmap(file)
            page.SetResolution(300, 300) ' saved at 300 dpi; Mono writes no resolution into a PNG
            AssertSheet(page)
        End Using
        IO.File.Delete(file)
    End Sub

    ' Hands the document a 100 dpi picture of an A4 page in place of the printer's page.
    Private Class PageController
        Inherits Printing.PrintController
        ''' <summary>
        ''' 827 × 1169 pixels is 8.27 × 11.69 inches at 100 dpi.
        ''' </summary>
        Public Page As New Bitmap(827, 1169)
        Public Overrides Function OnStartPage(ByVal document As Printing.PrintDocument, ByVal e As Printing.PrintPageEventArgs) As Graphics
            ' The resolution sets how many pixels the millimetre page unit in PrintPage covers.
            Page.SetResolution(100, 100)
            Dim g = Graphics.FromImage(Page)
            g.Clear(Color.White)
            Return g
        End Function
    End Class

    <Fact>
    Public Sub PrintDrawsTheSheetAtTrueSize()
        Dim f = Cone("60", "30", "40")
        Dim printer As New PageController
        Assert.True(f.Arrange())
        ' Print then raises PrintPage with this bitmap's graphics, so no printer is needed.
        f.PrintDocument1.PrintController = printer
        f.PrintDocument1.Print()
        AssertSheet(printer.Page)
    End Sub

End Class
