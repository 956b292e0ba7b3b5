Imports System.Data.SqlClient

Namespace Repository.Phone
Public Class SelectAllPhones
    Implements ISelectAll(Of Model.Phone)

    ''' <summary>
    ''' Overridable for subclasses. Every row must hold the user, department and Phone columns that
    ''' PhoneReader reads.
    ''' </summary>
    Public Overridable Function SelectAll() As System.Collections.Generic.List(Of Model.Phone) Implements ISelectAll(Of Model.Phone).SelectAll
        Dim dataReader As SqlDataReader = Nothing
        Dim reader As New DataReader.PhoneReader
        Dim phones As New Generic.List(Of Model.Phone)

        ' Disposal at End Using ends access to dataReader, so the whole result set is copied into
        ' phones first.
        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            ' GetAllUsers takes no parameters, so each row it returns becomes one Phone.
            connection.CommandText = DAL.StoredProceduresName.GetAllUsers
            dataReader = connection.ExecuteReader
            ' Rows are added in the order the procedure returns them, and an empty result set
            ' gives an empty list.
            While dataReader.Read
                Dim newPhone As Model.Phone = reader.Read(dataReader)
                phones.Add(newPhone)
            End While

        End Using

        Return phones
    End Function
End Class
End Namespace
