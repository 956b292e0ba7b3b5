' Deletes a phone entry matched by its number alone, so the user attached to the phone is not
' sent.
Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class DeletePhoneNumber
    Implements IDelete(Of Model.Phone)
    Public Function Delete(phone As Model.Phone) As Boolean Implements IDelete(Of Model.Phone).Delete
        Dim result As Boolean = False
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@PlainPhoneNumber", phone.PhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.DeletePhoneNumber
            connection.CommandType = Data.CommandType.StoredProcedure
            ' The value ExecuteNonQuery returns is converted implicitly to Boolean and becomes the
            ' result.
            result = connection.ExecuteNonQuery
        End Using

        Return result
    End Function
End Class
End Namespace
