' Creates a user together with a first phone number in a single InsertUser procedure call. The
' name, the department name and the number are all taken from one phone object.
Imports System.Data.SqlClient

Namespace Repository.User
Public Class InsertUser
    Implements IInsert(Of Model.Phone)


    Public Function Insert(phone As Model.Phone) As Boolean Implements IInsert(Of Model.Phone).Insert
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            ' phone.User and its Department must both be set, or this throws. The department is
            ' identified by name, not by id.
            connection.AddParameter("@Name", phone.User.UserName)
            connection.AddParameter("@Department", phone.User.Department.DepartmentName)
            connection.AddParameter("@PlainPhoneNumber", phone.PhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.InsertUser
            connection.CommandType = Data.CommandType.StoredProcedure
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
