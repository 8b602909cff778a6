' Shows the stuinfo table through a bound DataSet and inserts, updates or deletes the row keyed by
' TextBox1. Each button opens the connection, runs one parameterized command built from the four
' text boxes, then refreshes the DataSet so the bound controls show the result. Errors appear in a
' message box, and the connection is always closed afterwards.
Imports System.Data.OleDb
Public Class Form1
    ''' <summary>
    ''' These objects are fields reused on every click, so each handler resets its command's text
    ''' and parameters before running it.
    ''' </summary>
    Dim dbConn As New OleDbConnection()
    Dim selectCom As New OleDbCommand()
    Dim insertCom As New OleDbCommand()
    Dim updateCom As New OleDbCommand()
    Dim deleteCom As New OleDbCommand()
    Dim dbDA As New OleDbDataAdapter()

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StuinfoTableAdapter.Fill(Me.학생정보DataSet.stuinfo)

    End Sub

    ''' <summary>
    ''' Leaves the connection open; each caller closes it after its command and refresh, also when
    ''' they fail.
    ''' </summary>
    Private Sub db_connection()
        dbConn.ConnectionString = My.Settings.학생정보ConnectionString
        dbConn.Open()
        selectCom.Connection = dbConn
        selectCom.CommandText = "SELECT * FROM stuinfo"
    End Sub

    ''' <summary>
    ''' dbDA.SelectCommand is only configured in db_connection, so this must run after it. The final
    ''' TableAdapter refill updates the bound controls.
    ''' </summary>
    Private Sub db_update() 'DataSet 최신화
        dbDA.SelectCommand = selectCom
        dbDA.Fill(학생정보DataSet, "stuinfo")
        dbDA.Update(학생정보DataSet, "stuinfo")
        Me.StuinfoTableAdapter.Fill(Me.학생정보DataSet.stuinfo)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            db_connection()
            insertCom.Connection = dbConn
            ' OleDb binds ? placeholders by position, not by the parameter names, so the
            ' AddWithValue calls must follow this column order.
            insertCom.CommandText = "INSERT INTO stuinfo(학번,이름,주소,연락처)" +
                " VALUES(?,?,?,?)"
            ' Without clearing, a second click would append four more parameters to the reused
            ' command.
            insertCom.Parameters.Clear()
            insertCom.Parameters.AddWithValue("@학번", TextBox1.Text)
            insertCom.Parameters.AddWithValue("@이름", TextBox2.Text)
            insertCom.Parameters.AddWithValue("@주소", TextBox3.Text)
            insertCom.Parameters.AddWithValue("@연락처", TextBox4.Text)
            insertCom.ExecuteNonQuery()
            db_update()
            StuinfoBindingSource.Position = Me.BindingContext(StuinfoBindingSource).Count
        Catch ex As Exception
            MsgBox(ex.Message, , "에러")
        Finally
            dbConn.Close()
        End Try

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            db_connection()
            updateCom.Connection = dbConn
            ' 학번 is the WHERE key and comes last in the SQL, so its parameter is added last.
            updateCom.CommandText = "UPDATE stuinfo SET 이름=?,주소=?," +
                "연락처=? WHERE 학번=?"
            updateCom.Parameters.Clear()
            updateCom.Parameters.AddWithValue("@이름", TextBox2.Text)
            updateCom.Parameters.AddWithValue("@주소", TextBox3.Text)
            updateCom.Parameters.AddWithValue("@연락처", TextBox4.Text)
            updateCom.Parameters.AddWithValue("@학번", TextBox1.Text)
            updateCom.ExecuteNonQuery()
            ' The position is saved before the refill and restored after it, so the same row index
            ' stays selected.
            Dim i = StuinfoBindingSource.Position
            db_update()
            StuinfoBindingSource.Position = i
        Catch ex As Exception
            MsgBox(ex.Message, , "에러")
        Finally
            dbConn.Close()
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            db_connection()
            deleteCom.Connection = dbConn
            deleteCom.CommandText = "DELETE FROM stuinfo WHERE 학번=?"
            deleteCom.Parameters.Clear()
            deleteCom.Parameters.AddWithValue("@학번", TextBox1.Text)
            deleteCom.ExecuteNonQuery()
            Dim i = StuinfoBindingSource.Position
            db_update()
            StuinfoBindingSource.Position = i
        Catch ex As Exception
            MsgBox(ex.Message, , "에러")
        Finally
            dbConn.Close()
        End Try
    End Sub
End Class
