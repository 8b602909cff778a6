''' <summary>
''' The editor's jobs, each through its menu item on Form1 with its dialog answered. 001 and 004
''' share this file: their Form1 offer the same jobs under the same names.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds this class anew for each test, so every test gets a fresh form, and Dispose
    ''' releases it afterwards.
    ''' </summary>
    Private ReadOnly form As New WindowsApplication1.Form1()
    ''' <summary>
    ''' GetTempFileName creates an empty file, so each test has a real path that the dialogs can
    ''' point at; Dispose deletes it.
    ''' </summary>
    Private ReadOnly file As String = IO.Path.GetTempFileName()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub OpenPutsTheFilesWholeTextInTheBox()
        ' The two lines are joined by CRLF, so the comparison checks that the line break reaches
        ' the box unchanged.
        IO.File.WriteAllText(file, "첫째 줄" & vbCrLf & "둘째 줄")
        form.OpenFileDialog1.FileName = file
        ' PerformClick returns only after the modal dialog closes, because the dialog's message
        ' loop runs the timer's ticks; the Using then stops the timer.
        Using AnswerDialogs(True)
            form.열기ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("첫째 줄" & vbCrLf & "둘째 줄", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub CancelledOpenKeepsTheBoxText()
        IO.File.WriteAllText(file, "파일")
        form.TextBox1.Text = "상자"
        form.OpenFileDialog1.FileName = file
        ' Cancelling the open dialog must leave the box's text untouched.
        Using AnswerDialogs(False)
            form.열기ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("상자", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SaveReplacesALongerFilesText()
        ' The file starts out longer than the new text, so any leftover old text would make the
        ' comparison fail.
        IO.File.WriteAllText(file, "더 길었던 예전 내용")
        form.TextBox1.Text = "새 내용"
        form.SaveFileDialog1.FileName = file
        Using AnswerDialogs(True)
            form.저장ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("새 내용", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub FontSetsTheBoxFontAndKeepsItsColour()
        ' OK returns the dialog's preset font, so the box should end up at size 20.
        form.FontDialog1.Font = New Font(FontFamily.GenericSerif, 20)
        form.TextBox1.ForeColor = Color.Blue
        Using AnswerDialogs(True)
            form.글꼴ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(20, form.TextBox1.Font.Size)
        ' Choosing a font must not reset the colour that was set just before.
        Assert.Equal(Color.Blue, form.TextBox1.ForeColor)
    End Sub

    <Fact>
    Public Sub ColourSetsTheBoxForeColor()
        form.ColorDialog1.Color = Color.Red
        Using AnswerDialogs(True)
            form.색상ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Red, form.TextBox1.ForeColor)
    End Sub

    <Fact>
    Public Sub PrintDrawsTheBoxTextInItsColourOnOnePage()
        form.TextBox1.Text = "인쇄할 글"
        form.TextBox1.ForeColor = Color.Red
        ' PreviewPrintController renders the pages to images instead of a printer, so the output
        ' can be inspected.
        Dim preview As New Printing.PreviewPrintController()
        form.PrintDocument1.PrintController = preview
        Using AnswerDialogs(True)
            form.인쇄ToolStripMenuItem.PerformClick()
        End Using
        Dim pages = preview.GetPreviewPageInfo()
        Assert.Single(pages)
        Dim page = CType(pages(0).Image, Bitmap)
        Dim margins = form.PrintDocument1.DefaultPageSettings.Margins
        ' Scans a 200 by 40 pixel band from the top-left margin for reddish pixels. For example,
        ' (255, 0, 0) passes, and black (0, 0, 0) fails on R.
        Dim red = From x In Enumerable.Range(margins.Left, 200), y In Enumerable.Range(margins.Top, 40)
                  Let p = page.GetPixel(x, y) Where p.R > 128 AndAlso p.G < 100 AndAlso p.B < 100
        Assert.NotEmpty(red)
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        ' No dialog is answered here, so Exit has to close and dispose the form without asking
        ' anything.
        form.끝내기ToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
