<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.파일ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.열기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.저장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.인쇄ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.끝내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.서식ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.글꼴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.색상ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.파일ToolStripMenuItem, Me.서식ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(284, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '파일ToolStripMenuItem
        '
        Me.파일ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.열기ToolStripMenuItem, Me.저장ToolStripMenuItem, Me.인쇄ToolStripMenuItem, Me.ToolStripMenuItem1, Me.끝내기ToolStripMenuItem})
        Me.파일ToolStripMenuItem.Name = "파일ToolStripMenuItem"
        Me.파일ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.파일ToolStripMenuItem.Text = "파일"
        '
        '열기ToolStripMenuItem
        '
        Me.열기ToolStripMenuItem.Name = "열기ToolStripMenuItem"
        Me.열기ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.열기ToolStripMenuItem.Text = "열기"
        '
        '저장ToolStripMenuItem
        '
        Me.저장ToolStripMenuItem.Name = "저장ToolStripMenuItem"
        Me.저장ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.저장ToolStripMenuItem.Text = "저장"
        '
        '인쇄ToolStripMenuItem
        '
        Me.인쇄ToolStripMenuItem.Name = "인쇄ToolStripMenuItem"
        Me.인쇄ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.인쇄ToolStripMenuItem.Text = "인쇄"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(107, 6)
        '
        '끝내기ToolStripMenuItem
        '
        Me.끝내기ToolStripMenuItem.Name = "끝내기ToolStripMenuItem"
        Me.끝내기ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.끝내기ToolStripMenuItem.Text = "끝내기"
        '
        '서식ToolStripMenuItem
        '
        Me.서식ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.글꼴ToolStripMenuItem, Me.색상ToolStripMenuItem})
        Me.서식ToolStripMenuItem.Name = "서식ToolStripMenuItem"
        Me.서식ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.서식ToolStripMenuItem.Text = "서식"
        '
        '글꼴ToolStripMenuItem
        '
        Me.글꼴ToolStripMenuItem.Name = "글꼴ToolStripMenuItem"
        Me.글꼴ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.글꼴ToolStripMenuItem.Text = "글꼴"
        '
        '색상ToolStripMenuItem
        '
        Me.색상ToolStripMenuItem.Name = "색상ToolStripMenuItem"
        Me.색상ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.색상ToolStripMenuItem.Text = "색상"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "텍스트파일(*.txt)|*.txt|All Files(*.*)|*.*"
        Me.SaveFileDialog1.InitialDirectory = "C:\"
        Me.SaveFileDialog1.Title = "저장"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 27)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(284, 100)
        Me.TextBox1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 142)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 파일ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 열기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 저장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 인쇄ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 끝내기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 서식ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 글꼴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 색상ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
