' Finds the phone entries for one department name. It runs the GetUserByDepartment procedure and
' maps each returned row through a PhoneReader into a phone with its user and department filled
' in.
Imports System.Data.SqlClient
Namespace Repository.Phone
Public Class SearchPhoneByDepartment
    Implements ISearch(Of Model.Phone, String)
    Public Function Search(departmentName As String) As System.Collections.Generic.List(Of Model.Phone) Implements ISearch(Of Model.Phone, String).Search
        Dim dataReader As SqlDataReader = Nothing
        ' One PhoneReader serves every row, and it keeps no state from one row to the next.
        Dim reader As New DataReader.PhoneReader
        Dim phones As New Generic.List(Of Model.Phone)

        Using connection As New DAL.DbConnection(DAL.DbContext.PhoneContext)
            connection.AddParameter("@Department", departmentName)
            connection.CommandText = DAL.StoredProceduresName.GetUserByDepartment
            connection.CommandType = Data.CommandType.StoredProcedure

            dataReader = connection.ExecuteReader
            While dataReader.Read
                Dim newPhone As Model.Phone = reader.Read(dataReader)
                phones.Add(newPhone)
            End While

        End Using

        ' If no rows match, the result is an empty list.
        Return phones
    End Function
End Class
End Namespace
