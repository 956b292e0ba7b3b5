' Replaces one phone number with another. Only the PhoneNumber of each argument is sent: the old
' number selects the row and the new one supplies its value.
Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class UpdatePhoneNumber
    Implements IUpdate(Of Model.Phone)
    Public Function Update(oldPhone As Model.Phone, newPhone As Model.Phone) As Boolean Implements IUpdate(Of Model.Phone).Update
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@OldPhoneNumber", oldPhone.PhoneNumber)
            connection.AddParameter("@NewPhoneNumber", newPhone.PhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.UpdatePhoneNumber
            connection.CommandType = Data.CommandType.StoredProcedure
            ' The Boolean result is an implicit conversion of what ExecuteNonQuery returns.
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
