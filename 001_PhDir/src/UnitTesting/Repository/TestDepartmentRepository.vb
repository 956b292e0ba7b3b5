' Reads departments from the live database through SelectAllDepartments and SearchDepartmentById,
' so each expectation depends on the seeded department rows. The lookup for department 1 is
' checked both in the full list and through the id search, and both checks rely on List.Contains
' matching a freshly built Department against the loaded rows.
Imports NUnit.Framework

Namespace UnitTesting.Repository
<TestFixture()>
Public Class TestDepartmentRepository
#Region "Department"
    <Test()>
    Public Sub IsTotalSelectAllDepartments4()
        Dim total As Integer

        ' Test select all by total departments
        Dim selectAllDepts As New PhDir.Repository.Department.SelectAllDepartments
        Dim listDepartments As List(Of Model.Department) = selectAllDepts.SelectAll
        total = listDepartments.Count
        ' The test passes only when exactly five department rows exist.
        Dim expectedTotal As Integer = 5
        Assert.AreEqual(expectedTotal, total)

    End Sub

    <Test()>
    Public Sub IsSelectAllDepartmentsContainsAirDepartment()
        ' Test select all by searching a department id
        Dim selectAllDepts As New PhDir.Repository.Department.SelectAllDepartments
        Dim listDepartments As List(Of Model.Department) = selectAllDepts.SelectAll
        Dim actual As Boolean
        Dim expectedDept As Model.Department = New Model.Department With {
            .DepartmentId = 1,
            .DepartmentName = "Air"
        }
        ' List.Contains compares with Equals, so this passes only if Model.Department treats an
        ' object with the same id and name as equal to the one read from the database.
        actual = listDepartments.Contains(expectedDept)
        Assert.True(actual)
    End Sub

    <Test()>
    Public Sub SearchAirDepartment()
        Dim expectedDept As Model.Department = New Model.Department With {
            .DepartmentId = 1,
            .DepartmentName = "Air"
        }

        ' The id is passed as text, the criteria type this search takes.
        Dim id As String = "1"
        Dim selectDepartmentById As New PhDir.Repository.Department.SearchDepartmentById
        Dim listDepartments As List(Of Model.Department) = selectDepartmentById.Search(id)
        Dim actual As Boolean = listDepartments.Contains(expectedDept)

        Assert.True(actual)
    End Sub

#End Region
End Class
End Namespace
