' Maps one result row to a phone entry. It first builds the user from the same row, and through
' the user the department, then adds the number from the Phone column.
Namespace Repository.DataReader
Public Class PhoneReader
    Implements IDataReader(Of Model.Phone)
    Private Property UserReader As New UserReader

    Friend Sub New()
    End Sub

    Public Function Read(sqlDataReader As SqlClient.SqlDataReader) As Model.Phone Implements IDataReader(Of Model.Phone).Read
        Dim phoneUser As Model.User = Me.UserReader.Read(sqlDataReader)

        Dim newPhone As New Model.Phone
        newPhone.User = phoneUser
        newPhone.PhoneNumber = sqlDataReader("Phone")

        Return newPhone
    End Function
End Class
End Namespace
