' Front for department queries. It holds one selector and one searcher, both created with the
' repository, and passes each call on to them unchanged.
Namespace Repository
Public Class DepartmentRepository
    Private Property SearchDepartmentById As ISearch(Of Model.Department, String) = New Department.SearchDepartmentById
    Private Property SelectAllDepartments As ISelectAll(Of Model.Department) = New Department.SelectAllDepartments

    ''' <summary>
    ''' Friend, so only code in the same assembly can create one.
    ''' </summary>
    Friend Sub New()
    End Sub

    Public Function SelectAll() As System.Collections.Generic.List(Of Model.Department)
        Return Me.SelectAllDepartments.SelectAll
    End Function

    Public Function SearchById(departmentId As String) As System.Collections.Generic.List(Of Model.Department)
        Return Me.SearchDepartmentById.Search(departmentId)
    End Function
End Class
End Namespace
