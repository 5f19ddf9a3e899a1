''' <summary>
''' Dialog that loads three values from Form1 into text boxes on open, checks each on OK, and writes
''' them back to Form1 and redraws only when all three are accepted.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Placed at a fixed offset from the position stored in Form1.
        Me.Left = 140 + Form1.formX
        Me.Top = 130 + Form1.formY
        ' Fields start from Form1's current values, so OK without edits stores them unchanged.
        tbMarge.Text = Form1.marge
        tbSp1.Text = Form1.sp1
        tbSp2.Text = Form1.sp2
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The three fields are stored only once all three pass.
        Dim marge = Form1.Value(tbMarge, "v >= 0", 0)
        ' A negative result counts as rejection, since the condition passed admits only zero or
        ' more.
        If marge < 0 Then Exit Sub
        Dim sp1 = Form1.Value(tbSp1, "v >= 0", 0)
        If sp1 < 0 Then Exit Sub
        Dim sp2 = Form1.Value(tbSp2, "v >= 0", 0)
        If sp2 < 0 Then Exit Sub
        Form1.marge = marge : Form1.sp1 = sp1 : Form1.sp2 = sp2
        ' Runs after the store so the redraw uses the new values.
        Form1.Draw()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
