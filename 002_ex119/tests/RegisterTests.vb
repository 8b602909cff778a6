''' <summary>
''' The register's jobs through Form1, on a copy of the shipped database that holds two students.
''' </summary>
Public Class RegisterTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder, so it works on its own copy of the database.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private form As ex11_9.Form1

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ' The shipped file is copied, so the tests never change it.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "학생정보.accdb"), IO.Path.Combine(folder, "학생정보.accdb"))
        ' With DataDirectory set, a |DataDirectory| in the connection string resolves to this
        ' copy; this must happen before the form loads.
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        ' The two known students go in before the form exists, so the form's load already shows
        ' them.
        Query("INSERT INTO stuinfo VALUES ('1001', '김민수', '서울', '010-1000'), ('1002', '이지은', '부산', '010-2000')")
        ' The form is created only now, because its load reads the table that was just filled.
        form = New ex11_9.Form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>Runs the SQL on the test's database and gives each row's columns joined by "|".</summary>
    Private Function Query(ByVal sql As String) As List(Of String)
        Dim rows As New List(Of String)
        ' Opened straight through SQLite rather than through the form, so the assertions see what
        ' was actually written to the file.
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(folder, "학생정보.accdb"))
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection), reader = command.ExecuteReader()
                While reader.Read()
                    ' For example, the row 1001, 김민수, 서울, 010-1000 becomes "1001|김민수|서울|010-1000",
                    ' the same shape that Shown gives.
                    rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i))))
                End While
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' Fills TextBox1 to TextBox4 in the table's column order.
    ''' </summary>
    Private Sub Type(ByVal 학번 As String, ByVal 이름 As String, ByVal 주소 As String, ByVal 연락처 As String)
        form.TextBox1.Text = 학번
        form.TextBox2.Text = 이름
        form.TextBox3.Text = 주소
        form.TextBox4.Text = 연락처
    End Sub

    Private Function Shown() As String
        Return String.Join("|", form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text)
    End Function

    <Fact>
    Public Sub LoadShowsTheFirstStudent()
        Assert.Equal("1001|김민수|서울|010-1000", Shown())
        ' A count of 2 confirms that both inserted rows were loaded, and Shown confirms that
        ' position 0 is displayed.
        Assert.Equal(2, form.StuinfoBindingSource.Count)
    End Sub

    <Fact>
    Public Sub AddInsertsTheBoxesAndMovesToTheNewLastRow()
        Type("1003", "박서준", "대구", "010-3000")
        form.Button2.PerformClick()
        Assert.Equal({"1003|박서준|대구|010-3000"}, Query("SELECT * FROM stuinfo WHERE 학번 = '1003'"))
        Assert.Equal(3, form.StuinfoBindingSource.Count)
        ' Position 2 is the zero-based index of the third row, the new last one.
        Assert.Equal(2, form.StuinfoBindingSource.Position)
        Assert.Equal("1003|박서준|대구|010-3000", Shown())
    End Sub

    <Fact>
    Public Sub ChangeUpdatesTheStudentOfBoxOneAndKeepsThePosition()
        ' The test moves to the second student first, so it can check that Change keeps the
        ' position rather than resetting it.
        form.StuinfoBindingSource.Position = 1
        Type("1002", "이지은", "인천", "010-2222")
        form.Button3.PerformClick()
        Assert.Equal({"1001|김민수|서울|010-1000", "1002|이지은|인천|010-2222"}, Query("SELECT * FROM stuinfo ORDER BY 학번"))
        Assert.Equal(1, form.StuinfoBindingSource.Position)
        Assert.Equal("1002|이지은|인천|010-2222", Shown())
    End Sub

    <Fact>
    Public Sub ChangeOfAStudentNumberThatIsNotThereChangesNothing()
        ' 9999 matches no row, so the update should change nothing and add nothing.
        Type("9999", "없음", "없음", "없음")
        form.Button3.PerformClick()
        Assert.Equal({"1001|김민수|서울|010-1000", "1002|이지은|부산|010-2000"}, Query("SELECT * FROM stuinfo ORDER BY 학번"))
        Assert.Equal(2, form.StuinfoBindingSource.Count)
    End Sub

    <Fact>
    Public Sub AddOfAStudentNumberThatIsThereShowsTheErrorAndTheButtonsGoOnWorking()
        ' Button2 runs while the boxes still hold 1001, so it tries to add a student who already
        ' exists. The error dialog is answered with OK, and Button3 must still work afterwards.
        Using AnswerDialogs(True)
            form.Button2.PerformClick()
            Type("1002", "이지은", "인천", "010-2222")
            form.Button3.PerformClick()
        End Using
        Assert.Equal({"1001|김민수|서울|010-1000", "1002|이지은|인천|010-2222"}, Query("SELECT * FROM stuinfo ORDER BY 학번"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheStudentOfBoxOne()
        ' After load, box one holds 1001, so that student is deleted and the remaining one is
        ' shown.
        form.Button4.PerformClick()
        Assert.Equal({"1002|이지은|부산|010-2000"}, Query("SELECT * FROM stuinfo"))
        Assert.Equal("1002|이지은|부산|010-2000", Shown())
    End Sub

    <Fact>
    Public Sub ViewAllListsEveryStudent()
        form.Button1.PerformClick()
        ' Button1 leaves Form2 open, so the form is found among the open forms; Single fails if
        ' there is none or more than one.
        Dim grid = Application.OpenForms.OfType(Of ex11_9.Form2)().Single().DataGridView1
        Dim listed = grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value)))
        Assert.Equal({"1001|김민수|서울|010-1000", "1002|이지은|부산|010-2000"}, listed)
        ' Form2 is not released by this class's Dispose, so it is disposed here.
        grid.FindForm().Dispose()
    End Sub
End Class
