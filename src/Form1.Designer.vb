<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        ' One box per number, seven to a row, its text the number.
        Dim boxes() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, _
            CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16, _
            CheckBox17, CheckBox18, CheckBox19, CheckBox20, CheckBox21, CheckBox22, CheckBox23, CheckBox24, _
            CheckBox25, CheckBox26, CheckBox27, CheckBox28, CheckBox29, CheckBox30, CheckBox31, CheckBox32, _
            CheckBox33, CheckBox34, CheckBox35, CheckBox36, CheckBox37, CheckBox38, CheckBox39, CheckBox40, _
            CheckBox41, CheckBox42, CheckBox43, CheckBox44, CheckBox45, CheckBox46, CheckBox47, CheckBox48, _
            CheckBox49}
        For i As Integer = 0 To 48
            boxes(i).Name = "CheckBox" & (i + 1)
            boxes(i).Text = CStr(i + 1)
            boxes(i).Location = New Point(12 + (i Mod 7) * 48, 12 + (i \ 7) * 26)
            boxes(i).Size = New Size(46, 22)
            Me.Controls.Add(boxes(i))
        Next
        Me.RadioButton1.Location = New Point(360, 12)
        Me.RadioButton1.Size = New Size(110, 22)
        Me.RadioButton1.Text = "6 от 49"
        Me.RadioButton2.Location = New Point(360, 38)
        Me.RadioButton2.Size = New Size(110, 22)
        Me.RadioButton2.Text = "6 от 42"
        Me.RadioButton3.Location = New Point(360, 64)
        Me.RadioButton3.Size = New Size(110, 22)
        Me.RadioButton3.Text = "5 от 35"
        Me.Button1.Location = New Point(360, 100)
        Me.Button1.Size = New Size(110, 28)
        Me.Button1.Text = "Тегли"
        Me.Button2.Location = New Point(360, 136)
        Me.Button2.Size = New Size(110, 28)
        Me.Button2.Text = "Изчисти"
        Me.lblGenNumber.Font = New Font(Me.Font.FontFamily, 14, FontStyle.Bold)
        Me.lblGenNumber.Location = New Point(12, 200)
        Me.lblGenNumber.Size = New Size(458, 28)
        Me.lblCombinations.Location = New Point(12, 234)
        Me.lblCombinations.Size = New Size(220, 20)
        Me.lblCombinations.Text = "Брой улучени : 0"
        Me.lblTry.Location = New Point(250, 234)
        Me.lblTry.Size = New Size(220, 20)
        Me.lblTry.Text = "Опити : 0"
        Me.ToolStripStatusLabel1.Text = "Печалби :"
        Me.ToolStripStatusLabel2.Text = "3 улучени :"
        Me.ToolStripStatusLabel3.Text = "0"
        Me.ToolStripStatusLabel4.Text = "4 улучени :"
        Me.ToolStripStatusLabel5.Text = "0"
        Me.ToolStripStatusLabel6.Text = "5 улучени :"
        Me.ToolStripStatusLabel7.Text = "0"
        Me.ToolStripStatusLabel8.Text = "6 улучени :"
        Me.ToolStripStatusLabel9.Text = "0"
        Me.StatusStrip1.Font = Me.Font
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, _
            Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, _
            Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9})
        Me.ClientSize = New Size(484, 290)
        Me.Controls.AddRange(New Control() {Me.RadioButton1, Me.RadioButton2, Me.RadioButton3, Me.Button1, Me.Button2, _
            Me.lblGenNumber, Me.lblCombinations, Me.lblTry, Me.StatusStrip1})
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Text = "ТОТО"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents CheckBox1 As New CheckBox
    Friend WithEvents CheckBox2 As New CheckBox
    Friend WithEvents CheckBox3 As New CheckBox
    Friend WithEvents CheckBox4 As New CheckBox
    Friend WithEvents CheckBox5 As New CheckBox
    Friend WithEvents CheckBox6 As New CheckBox
    Friend WithEvents CheckBox7 As New CheckBox
    Friend WithEvents CheckBox8 As New CheckBox
    Friend WithEvents CheckBox9 As New CheckBox
    Friend WithEvents CheckBox10 As New CheckBox
    Friend WithEvents CheckBox11 As New CheckBox
    Friend WithEvents CheckBox12 As New CheckBox
    Friend WithEvents CheckBox13 As New CheckBox
    Friend WithEvents CheckBox14 As New CheckBox
    Friend WithEvents CheckBox15 As New CheckBox
    Friend WithEvents CheckBox16 As New CheckBox
    Friend WithEvents CheckBox17 As New CheckBox
    Friend WithEvents CheckBox18 As New CheckBox
    Friend WithEvents CheckBox19 As New CheckBox
    Friend WithEvents CheckBox20 As New CheckBox
    Friend WithEvents CheckBox21 As New CheckBox
    Friend WithEvents CheckBox22 As New CheckBox
    Friend WithEvents CheckBox23 As New CheckBox
    Friend WithEvents CheckBox24 As New CheckBox
    Friend WithEvents CheckBox25 As New CheckBox
    Friend WithEvents CheckBox26 As New CheckBox
    Friend WithEvents CheckBox27 As New CheckBox
    Friend WithEvents CheckBox28 As New CheckBox
    Friend WithEvents CheckBox29 As New CheckBox
    Friend WithEvents CheckBox30 As New CheckBox
    Friend WithEvents CheckBox31 As New CheckBox
    Friend WithEvents CheckBox32 As New CheckBox
    Friend WithEvents CheckBox33 As New CheckBox
    Friend WithEvents CheckBox34 As New CheckBox
    Friend WithEvents CheckBox35 As New CheckBox
    Friend WithEvents CheckBox36 As New CheckBox
    Friend WithEvents CheckBox37 As New CheckBox
    Friend WithEvents CheckBox38 As New CheckBox
    Friend WithEvents CheckBox39 As New CheckBox
    Friend WithEvents CheckBox40 As New CheckBox
    Friend WithEvents CheckBox41 As New CheckBox
    Friend WithEvents CheckBox42 As New CheckBox
    Friend WithEvents CheckBox43 As New CheckBox
    Friend WithEvents CheckBox44 As New CheckBox
    Friend WithEvents CheckBox45 As New CheckBox
    Friend WithEvents CheckBox46 As New CheckBox
    Friend WithEvents CheckBox47 As New CheckBox
    Friend WithEvents CheckBox48 As New CheckBox
    Friend WithEvents CheckBox49 As New CheckBox
    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents RadioButton3 As New RadioButton
    Friend WithEvents Button1 As New Button
    Friend WithEvents Button2 As New Button
    Friend WithEvents lblGenNumber As New Label
    Friend WithEvents lblCombinations As New Label
    Friend WithEvents lblTry As New Label
    Friend WithEvents StatusStrip1 As New StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As New ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As New ToolStripStatusLabel
End Class
