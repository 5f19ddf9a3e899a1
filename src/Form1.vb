Public Class Form1

    ' The window's position; Dialog1 opens at an offset from it.
    Public formX, formY As Integer
    ' Sheet margins, gaps between copies of the pattern, offsets of the bases from the lateral surface, mm.
    Public marge As Single = 5, sp1 As Single = 3, sp2 As Single = 3

    ' A4 sheet, mm.
    Const sheetW As Single = 210, sheetH As Single = 297

    ' One copy, with the apex of the development at the origin and its axis pointing down: rOut, rIn are
    ' the radii of the arcs, angle the sector's angle in degrees, yd the centre of the smaller base on the
    ' axis; copyTop, copyW, copyH its bounds. nx, ny: how many copies fit across and down the sheet.
    Friend bigD, smallD, rOut, rIn, angle, yd, copyTop, copyW, copyH As Single
    Friend nx, ny As Integer

    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        formX = Me.Left
        formY = Me.Top
    End Sub

    ' The number in tb (an empty field stands for num), checked against cond, written in v.
    ' A rejected number gets a message and the focus goes back to the field; the result is then negative.
    Public Function Value(ByVal tb As TextBox, ByVal cond As String, ByVal num As Double) As Double
        Dim v As Double = num
        Dim s As String = tb.Text.Trim().Replace(",", ".")
        If (s = "" OrElse Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v)) _
            AndAlso CBool(New DataTable().Compute(cond.Replace("v", Str(v)), "")) Then Return v
        MsgBox("Нужно число v, для которого " & cond, MsgBoxStyle.Exclamation, "Cones")
        tb.Focus()
        Return -1
    End Function

    ' Reads D, d and H, develops the lateral surface and counts the copies that fit on the sheet.
    ' False, after a message, when a field is rejected or not even one copy fits.
    Friend Function Arrange() As Boolean
        bigD = Value(tbD1, "v > 0", 0)
        If bigD < 0 Then Return False
        smallD = Value(tbD2, "v >= 0 And v <" & Str(bigD), 0)
        If smallD < 0 Then Return False
        Dim h As Double = Value(tbH, "v > 0", 0)
        If h < 0 Then Return False
        rOut = Math.Sqrt(h ^ 2 + ((bigD - smallD) / 2) ^ 2) * bigD / (bigD - smallD)
        rIn = rOut * smallD / bigD
        angle = 180 * bigD / rOut
        ' The larger base goes below the outer arc, the smaller inside the inner arc, or where it does not fit there, below the larger.
        yd = rIn - sp2 - smallD / 2
        If smallD = 0 Then
            yd = 0
        ElseIf yd < 0 Then
            yd = rOut + 2 * sp2 + bigD + smallD / 2
        End If
        Dim c As Double = Math.Cos(angle / 360 * Math.PI)
        copyTop = Math.Min(Math.Min(rIn * c, rOut * c), yd - smallD / 2)
        copyH = Math.Max(rOut + sp2 + bigD, yd + smallD / 2) - copyTop
        copyW = 2 * rOut * If(angle > 180, 1, Math.Sin(angle / 360 * Math.PI))
        nx = Int((sheetW - 2 * marge + sp1) / (copyW + sp1))
        ny = Int((sheetH - 2 * marge + sp1) / (copyH + sp1))
        If nx > 0 AndAlso ny > 0 Then Return True
        MsgBox("Выкройка не помещается на листе A4 с заданными полями.", MsgBoxStyle.Exclamation, "Cones")
        Return False
    End Function

    ' Draws the sheet in millimetres: the copies, each the lateral surface and its bases.
    Friend Sub DrawSheet(ByVal g As Graphics)
        Dim a0 As Single = 90 - angle / 2
        Using p As New Pen(Color.Black, 0.3!)
            For i As Integer = 0 To nx - 1
                For j As Integer = 0 To ny - 1
                    Dim state = g.Save()
                    g.TranslateTransform(marge + i * (copyW + sp1) + copyW / 2, marge + j * (copyH + sp1) - copyTop)
                    g.DrawArc(p, -rOut, -rOut, 2 * rOut, 2 * rOut, a0, angle)
                    If rIn > 0 Then g.DrawArc(p, -rIn, -rIn, 2 * rIn, 2 * rIn, a0, angle)
                    For Each a As Double In {a0, a0 + angle}
                        Dim u As New PointF(Math.Cos(a / 180 * Math.PI), Math.Sin(a / 180 * Math.PI))
                        g.DrawLine(p, rIn * u.X, rIn * u.Y, rOut * u.X, rOut * u.Y)
                    Next
                    g.DrawEllipse(p, -bigD / 2, rOut + sp2, bigD, bigD)
                    If smallD > 0 Then g.DrawEllipse(p, -smallD / 2, yd - smallD / 2, smallD, smallD)
                    g.Restore(state)
                Next
            Next
        End Using
    End Sub

    ' The whole sheet as a picture of dpi dots an inch.
    Friend Function Sheet(ByVal dpi As Single) As Bitmap
        Dim bmp As New Bitmap(CInt(sheetW / 25.4 * dpi), CInt(sheetH / 25.4 * dpi))
        bmp.SetResolution(dpi, dpi)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            g.PageUnit = GraphicsUnit.Millimeter
            DrawSheet(g)
        End Using
        Return bmp
    End Function

    ' Shows the sheet made from the fields; a rejected field or a pattern that does not fit leaves it empty.
    Public Sub Draw()
        PictureBox1.Image = Nothing
        If Arrange() Then PictureBox1.Image = Sheet(100)
    End Sub

    Private Sub tsbDraw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDraw.Click
        Draw()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        If Not Arrange() OrElse SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Sheet(300).Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Png)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If Arrange() AndAlso PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        DrawSheet(e.Graphics)
    End Sub

    Private Sub tsbSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSettings.Click
        Dialog1.ShowDialog(Me)
    End Sub

    Private Sub tsbHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbHelp.Click
        MsgBox("Cones чертит выкройку конуса или усечённого конуса: боковую поверхность и два основания, " &
               "и размещает на листе A4 столько экземпляров, сколько помещается." & vbCrLf & vbCrLf &
               "D - диаметр большего основания, d - диаметр меньшего (0 или пусто - полный конус), H - высота, всё в мм." & vbCrLf &
               "Настройки: поля листа, промежутки между экземплярами и отступы оснований от боковой поверхности." & vbCrLf & vbCrLf &
               "Построить показывает лист, Сохранить записывает его в PNG, Печать печатает в натуральную величину.",
               MsgBoxStyle.Information, "Справка")
    End Sub

    Private Sub tsbExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

End Class
