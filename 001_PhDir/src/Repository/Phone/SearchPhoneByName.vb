' Finds phone entries by user name through the GetUserByName procedure. Each entry is built from
' its row with PhoneReader, so its user and department are filled in as well.
Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class SearchPhoneByName
    Implements ISearch(Of Model.Phone, String)

    Public Function Search(name As String) As System.Collections.Generic.List(Of Model.Phone) Implements ISearch(Of Model.Phone, String).Search
        Dim dataReader As SqlDataReader = Nothing
        Dim reader As New DataReader.PhoneReader
        Dim phones As New Generic.List(Of Model.Phone)

        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            ' The name is passed exactly as given, so any matching rule lives in the procedure.
            connection.AddParameter("@Name", name)
            connection.CommandText = DAL.StoredProceduresName.GetUserByName
            connection.CommandType = Data.CommandType.StoredProcedure

            dataReader = connection.ExecuteReader
            While dataReader.Read
                Dim newPhone As Model.Phone = reader.Read(dataReader)
                phones.Add(newPhone)
            End While

        End Using

        ' If nothing matches, the result is an empty list.
        Return phones
    End Function
End Class
End Namespace
