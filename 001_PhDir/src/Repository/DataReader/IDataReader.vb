' Contract for building one object of type T from the current row of an open SqlDataReader.
Imports System.Data.SqlClient

Namespace Repository.DataReader
Public Interface IDataReader(Of T As Class)
    Function Read(sqlDataReader As SqlDataReader) As T
End Interface
End Namespace
