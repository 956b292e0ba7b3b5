' Adds a phone number to an existing user by sending the user's id and the number to the
' InsertNewPhone procedure.
Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class InsertNewPhone
    Implements IInsert(Of Model.Phone)

    Public Function Insert(phone As Model.Phone) As Boolean Implements IInsert(Of Model.Phone).Insert
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            ' phone.User must be set, or reading UserId throws before any command runs.
            connection.AddParameter("@UserId", phone.User.UserId)
            connection.AddParameter("@Phone", phone.PhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.InsertNewPhone
            connection.CommandType = Data.CommandType.StoredProcedure
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
