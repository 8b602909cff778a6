''' <summary>
''' A small text editor in one form: menu handlers open a file into TextBox1, save it back, restyle
''' it or print it. TextBox1 is the shared state, since its Text, Font and ForeColor are what the
''' save, font, colour and print handlers read and write. Printing takes two steps: 인쇄 shows
''' PrintDialog1 and then calls PrintDocument1.Print, which raises PrintPage, where the text is
''' drawn in the box's current font and colour. Each dialog handler acts only on OK, so cancelling
''' leaves the box and files untouched.
''' </summary>
Public Class Form1

    Private Sub 저장ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 저장ToolStripMenuItem.Click
        Dim result As DialogResult = SaveFileDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            Dim filename As String = SaveFileDialog1.FileName
            ' False means overwrite, not append, so an existing file is replaced wholly by the box
            ' contents.
            My.Computer.FileSystem.WriteAllText(filename, TextBox1.Text, False)
        End If
    End Sub

    Private Sub 열기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 열기ToolStripMenuItem.Click
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            Dim filename As String = OpenFileDialog1.FileName
            ' The whole file is read at once and replaces the box text; nothing is merged.
            Dim txt As String = My.Computer.FileSystem.ReadAllText(filename)
            TextBox1.Text = txt
        End If
    End Sub

    Private Sub 글꼴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 글꼴ToolStripMenuItem.Click
        ' The dialog shows no colour choice, so it keeps the box's colour, such as one set through 색상.
        FontDialog1.Color = TextBox1.ForeColor
        Dim result As DialogResult = FontDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            TextBox1.Font = FontDialog1.Font
            TextBox1.ForeColor = FontDialog1.Color
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 색상ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 색상ToolStripMenuItem.Click
        Dim result As DialogResult = ColorDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            TextBox1.ForeColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub 인쇄ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 인쇄ToolStripMenuItem.Click
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            ' Print raises PrintPage, where the drawing happens.
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Using disposes the brush once the page is drawn.
        Using brush As New SolidBrush(TextBox1.ForeColor)
            ' DrawString wraps the text within MarginBounds, the page area inside its margins.
            e.Graphics.DrawString(TextBox1.Text, TextBox1.Font, brush, e.MarginBounds)
        End Using
    End Sub

    Private Sub 끝내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 끝내기ToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
