' Renames a user. oldUser supplies the UserId that selects the row, and newUser supplies only the
' new name, so its id and department are ignored.
Imports System.Data.SqlClient

Namespace Repository.User
Public Class UpdateUser
    Implements IUpdate(Of Model.User)

    Public Function Update(oldUser As Model.User, newUser As Model.User) As Boolean Implements IUpdate(Of Model.User).Update
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@UserId", oldUser.UserId)
            connection.AddParameter("@Name", newUser.UserName)
            connection.CommandText = DAL.StoredProceduresName.UpdateUser
            connection.CommandType = Data.CommandType.StoredProcedure
            ' The result is the value ExecuteNonQuery returns, converted to Boolean.
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
