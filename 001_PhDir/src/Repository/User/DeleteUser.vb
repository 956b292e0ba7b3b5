' Deletes a user by UserId through the DeleteUser procedure. No other field of the user object is
' sent, and the value ExecuteNonQuery returns is converted to Boolean and returned.
Imports System.Data.SqlClient

Namespace Repository.User
Public Class DeleteUser
    Implements IDelete(Of Model.User)

    Public Function Delete(user As Model.User) As Boolean Implements IDelete(Of Model.User).Delete
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@UserId", user.UserId)
            connection.CommandText = DAL.StoredProceduresName.DeleteUser
            connection.CommandType = Data.CommandType.StoredProcedure
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
