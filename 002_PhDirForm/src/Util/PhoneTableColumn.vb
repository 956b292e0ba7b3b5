' Identifies the five phone table columns, valued zero to four in order.
Namespace Util
    Public Enum PhoneTableColumn
        UserId
        UserName
        DepartmentId
        Department
        PhoneNumber
    End Enum
End Namespace
