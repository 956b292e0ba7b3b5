' Maps one result row to a user and nests a department read from that same row. The row must
' therefore carry the DepartmentId, Department, UserId and Name columns.
Namespace Repository.DataReader
Public Class UserReader
    Implements IDataReader(Of Model.User)
    Private Property DepartmentReader As New DepartmentReader

    Friend Sub New()
    End Sub

    Public Function Read(sqlDataReader As SqlClient.SqlDataReader) As Model.User Implements IDataReader(Of Model.User).Read
        Dim userDepartment As Model.Department = Me.DepartmentReader.Read(sqlDataReader)

        Dim newUser As New Model.User
        newUser.Department = userDepartment
        newUser.UserId = sqlDataReader("UserId")
        newUser.UserName = sqlDataReader("Name")

        Return newUser
    End Function
End Class
End Namespace
