''' <summary>
''' On load, fills the dataset's stuinfo table from the database through its table adapter.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StuinfoTableAdapter.Fill(Me.학생정보DataSet.stuinfo)
    End Sub
End Class
