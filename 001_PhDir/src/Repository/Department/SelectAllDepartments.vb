' Loads every department with the GetAllDepartments command, turns each row into a department and
' collects them in the order the rows are read.
Imports System.Data.SqlClient

Namespace Repository.Department
Public Class SelectAllDepartments
    Implements ISelectAll(Of Model.Department)
    ''' <summary>
    ''' Overridable, so a subclass can change how the full list is produced while
    ''' DepartmentRepository still calls it through ISelectAll.
    ''' </summary>
    Public Overridable Function SelectAll() As System.Collections.Generic.List(Of Model.Department) Implements ISelectAll(Of Model.Department).SelectAll
        Dim dataReader As SqlDataReader = Nothing
        Dim departments As New System.Collections.Generic.List(Of Model.Department)
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.CommandText = DAL.StoredProceduresName.GetAllDepartments
            dataReader = connection.ExecuteReader
            While dataReader.Read
                Dim newDepartment As New Model.Department
                newDepartment.DepartmentId = CInt(dataReader("DepartmentId"))
                newDepartment.DepartmentName = dataReader("Name")
                departments.Add(newDepartment)
            End While

        End Using

        ' An empty result gives an empty list.
        Return departments
    End Function
End Class
End Namespace
