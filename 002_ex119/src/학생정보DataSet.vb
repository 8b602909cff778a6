''' <summary>
''' The students of 학생정보.accdb: the table stuinfo, keyed by 학번 so that a refill merges its
''' rows with those already loaded.
''' </summary>
Public Class 학생정보DataSet
    Inherits DataSet

    Public ReadOnly Property stuinfo As DataTable

    Public Sub New()
        stuinfo = Tables.Add("stuinfo")
        For Each column In {"학번", "이름", "주소", "연락처"}
            stuinfo.Columns.Add(column)
        Next
        stuinfo.PrimaryKey = {stuinfo.Columns("학번")}
    End Sub
End Class

Namespace 학생정보DataSetTableAdapters

    ''' <summary>Reads the table stuinfo from the database that the connection string setting names.</summary>
    Public Class stuinfoTableAdapter
        Public Property ClearBeforeFill As Boolean

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim connection As New OleDbConnection()
            connection.ConnectionString = My.Settings.학생정보ConnectionString
            Dim command As New OleDbCommand()
            command.Connection = connection
            command.CommandText = "SELECT 학번, 이름, 주소, 연락처 FROM stuinfo"
            Dim adapter As New OleDbDataAdapter()
            adapter.SelectCommand = command
            If ClearBeforeFill Then dataTable.Clear()
            connection.Open()
            Try
                Return adapter.Fill(dataTable)
            Finally
                connection.Close()
            End Try
        End Function
    End Class
End Namespace
