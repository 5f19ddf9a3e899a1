<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbDraw = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbSettings = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbD1 = New System.Windows.Forms.TextBox()
        Me.tbD2 = New System.Windows.Forms.TextBox()
        Me.tbH = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDraw, Me.tsbSave, Me.tsbPrint, Me.tsbSettings, Me.tsbHelp, Me.tsbExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(584, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbDraw
        '
        Me.tsbDraw.Image = Global.Cones.My.Resources.Resources.iDraw
        Me.tsbDraw.Name = "tsbDraw"
        Me.tsbDraw.Text = "Построить"
        '
        'tsbSave
        '
        Me.tsbSave.Image = Global.Cones.My.Resources.Resources.iSave
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Text = "Сохранить"
        '
        'tsbPrint
        '
        Me.tsbPrint.Image = Global.Cones.My.Resources.Resources.iPrint
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Text = "Печать"
        '
        'tsbSettings
        '
        Me.tsbSettings.Image = Global.Cones.My.Resources.Resources.iSettings
        Me.tsbSettings.Name = "tsbSettings"
        Me.tsbSettings.Text = "Настройки"
        '
        'tsbHelp
        '
        Me.tsbHelp.Image = Global.Cones.My.Resources.Resources.iHelp
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Text = "Справка"
        '
        'tsbExit
        '
        Me.tsbExit.Image = Global.Cones.My.Resources.Resources.iExit
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Text = "Выход"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "D, мм"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "d, мм"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "H, мм"
        '
        'tbD1
        '
        Me.tbD1.Location = New System.Drawing.Point(60, 40)
        Me.tbD1.Name = "tbD1"
        Me.tbD1.Size = New System.Drawing.Size(60, 20)
        Me.tbD1.TabIndex = 1
        Me.tbD1.Text = "60"
        '
        'tbD2
        '
        Me.tbD2.Location = New System.Drawing.Point(60, 70)
        Me.tbD2.Name = "tbD2"
        Me.tbD2.Size = New System.Drawing.Size(60, 20)
        Me.tbD2.TabIndex = 2
        Me.tbD2.Text = "30"
        '
        'tbH
        '
        Me.tbH.Location = New System.Drawing.Point(60, 100)
        Me.tbH.Name = "tbH"
        Me.tbH.Size = New System.Drawing.Size(60, 20)
        Me.tbH.TabIndex = 3
        Me.tbH.Text = "40"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox1.Location = New System.Drawing.Point(140, 35)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(432, 515)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "png"
        Me.SaveFileDialog1.Filter = "Рисунок PNG|*.png"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 562)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbH)
        Me.Controls.Add(Me.tbD2)
        Me.Controls.Add(Me.tbD1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Form1"
        Me.Text = "Cones — выкройки конусов"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbDraw As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbD1 As System.Windows.Forms.TextBox
    Friend WithEvents tbD2 As System.Windows.Forms.TextBox
    Friend WithEvents tbH As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
