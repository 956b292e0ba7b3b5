' Builds a department from the current row of an open SQL reader, taking its id from the
' DepartmentId column and its name from the Department column.
Namespace Repository.DataReader
Public Class DepartmentReader
    Implements IDataReader(Of Model.Department)
    Public Function Read(sqlDataReader As SqlClient.SqlDataReader) As Model.Department Implements IDataReader(Of Model.Department).Read
        Dim newDepartment As New Model.Department
        newDepartment.DepartmentId = sqlDataReader("DepartmentId")
        newDepartment.DepartmentName = sqlDataReader("Department")
        Return newDepartment
    End Function
End Class
End Namespace
