Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class SearchEncryptedPhone
    Implements ISearch(Of Model.Phone, String)

    Public Function Search(plainPhoneNumber As String) As System.Collections.Generic.List(Of Model.Phone) Implements ISearch(Of Model.Phone, String).Search
        Dim dataReader As SqlDataReader = Nothing
        Dim reader As New DataReader.PhoneReader
        Dim phones As New Generic.List(Of Model.Phone)


        ' The Using block disposes the connection at End Using, so every row has to be read into
        ' phones inside it.
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@PlainPhoneNumber", plainPhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.GetEncryptedPhone
            connection.CommandType = Data.CommandType.StoredProcedure

            dataReader = connection.ExecuteReader
            ' Each row needs the user, department and Phone columns for PhoneReader.
            While dataReader.Read
                Dim newPhone As Model.Phone = reader.Read(dataReader)
                phones.Add(newPhone)
            End While

        End Using

        ' If nothing matches, the loop never runs and an empty list is returned, never Nothing.
        Return phones
    End Function
End Class
End Namespace
