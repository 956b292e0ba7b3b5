' Looks up departments by id through the GetDepartmentById stored procedure and returns every
' matching row as a list. The columns are mapped inline rather than through DepartmentReader.
Imports System.Data.SqlClient

Namespace Repository.Department
Public Class SearchDepartmentById
    Implements ISearch(Of Model.Department, String)
    Public Function Search(departmentId As String) As System.Collections.Generic.List(Of Model.Department) Implements ISearch(Of Model.Department, String).Search
        Dim dataReader As SqlDataReader = Nothing
        Dim departments As New System.Collections.Generic.List(Of Model.Department)

        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@DepartmentId", departmentId)
            connection.CommandText = DAL.StoredProceduresName.GetDepartmentById
            connection.CommandType = Data.CommandType.StoredProcedure
            dataReader = connection.ExecuteReader
            While dataReader.Read
                Dim newDepartment As New Model.Department

                ' The id comes back as an object and CInt converts it. The name is read from the
                ' Name column here, whereas DepartmentReader reads a column called Department.
                newDepartment.DepartmentId = CInt(dataReader("DepartmentId"))
                newDepartment.DepartmentName = dataReader("Name")

                departments.Add(newDepartment)
            End While
        End Using

        ' An id with no match yields an empty list, never Nothing.
        Return departments
    End Function
End Class
End Namespace
