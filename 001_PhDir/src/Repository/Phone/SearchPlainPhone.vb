Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class SearchPlainPhone
    Implements ISearch(Of Model.Phone, String)

    ''' <summary>
    ''' This follows the same flow as SearchEncryptedPhone but calls GetPlainPhone instead, so the
    ''' two classes can be swapped behind ISearch.
    ''' </summary>
    Public Function Search(plainPhoneNumber As String) As System.Collections.Generic.List(Of Model.Phone) Implements ISearch(Of Model.Phone, String).Search
        Dim dataReader As SqlDataReader = Nothing
        Dim reader As New DataReader.PhoneReader
        Dim phones As New Generic.List(Of Model.Phone)

        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            ' The parameter name differs from the encrypted search's @PlainPhoneNumber, and it
            ' must match the name that GetPlainPhone declares.
            connection.AddParameter("@PhoneNumber", plainPhoneNumber)
            connection.CommandText = DAL.StoredProceduresName.GetPlainPhone
            connection.CommandType = Data.CommandType.StoredProcedure

            dataReader = connection.ExecuteReader
            ' Empty list, never Nothing, on no match; rows are copied before disposal.
            While dataReader.Read
                ' PhoneReader builds a new Phone from the current row, so each list entry stays
                ' usable after the reader and connection are gone.
                Dim newPhone As Model.Phone = reader.Read(dataReader)
                phones.Add(newPhone)
            End While

        End Using

        Return phones
    End Function
End Class
End Namespace
