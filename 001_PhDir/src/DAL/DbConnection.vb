Imports System.Data
Imports System.Data.SqlClient

Namespace DAL
''' <summary>
''' Each instance has one connection and one reused command, so parameters added stay on the command
''' for every later execution.
''' </summary>
Public Class DbConnection
	Implements IDisposable

#Region "Member Variables"
	Friend Const NoChanges As Integer = 0
#End Region

#Region "Constructors"
	Sub New(contextName As String)
		' An unknown context gives a Nothing connection string, which only fails when Open is
		' called inside an Execute method.
		Me.SqlConnection = New SqlConnection(DbConfig.GetConnectionString(contextName))
		Me.SqlCommand = New SqlCommand() With {.Connection = Me.SqlConnection}
	End Sub
#End Region

#Region "Clean up"
	''' <summary>
	''' Dispose the resources
	''' </summary>
	''' <remarks></remarks>
	Public Sub Dispose() Implements IDisposable.Dispose
		If Me.SqlConnection IsNot Nothing Then
			Me.SqlConnection.Dispose()
		End If

		If Me.SqlCommand IsNot Nothing Then
			Me.SqlCommand.Dispose()
		End If

		If Me.SqlDataReader IsNot Nothing Then
			Me.SqlDataReader.Dispose()
		End If
	End Sub
#End Region

#Region "Database properties"
	Private Property SqlConnection As SqlConnection

	Private Property SqlCommand As SqlCommand

	Private Property SqlDataReader As SqlDataReader

	Friend WriteOnly Property CommandText As String
		Set(value As String)
			Me.SqlCommand.CommandText = value
		End Set
	End Property

	Friend WriteOnly Property CommandType As CommandType
		Set(value As CommandType)
			Me.SqlCommand.CommandType = value
		End Set
	End Property
#End Region

	Friend Sub AddParameter(parameterName As String, parameterValue As Object)
		' A parameter whose value is Nothing is not sent; pass DBNull.Value to send SQL NULL.
		Dim sqlParameter = New SqlParameter(parameterName, parameterValue)
		Me.SqlCommand.Parameters.Add(sqlParameter)
	End Sub

#Region "Database functions"
	''' <summary>
	''' Open connection if the state of connection is closed
	''' </summary>
	''' <remarks></remarks>
	Protected Sub OpenConnection()
		' Only a Closed connection is opened, and after a call it stays open until Dispose.
		If Me.SqlConnection.State = ConnectionState.Closed Then
			Me.SqlConnection.Open()
		End If
	End Sub

	''' <summary>
	''' Close connection if the state of connection is opened
	''' </summary>
	''' <remarks></remarks>
	Protected Sub CloseConnection()
		If Me.SqlConnection.State = ConnectionState.Open Then
			Me.SqlConnection.Close()
		End If
	End Sub

	''' <summary>
	''' Execute a no query. This is to run query such as insert, update or delete
	''' </summary>
	''' <returns>
	''' True: if there is any change to any rows in database
	''' False: if there is no change to any row in database
	''' </returns>
	''' <remarks></remarks>
	Friend Function ExecuteNonQuery() As Boolean
		Try
			OpenConnection()
			Dim count = Me.SqlCommand.ExecuteNonQuery()
			' Statements that report no row count, such as DDL or SET NOCOUNT ON, return -1 and so
			' give False.
			If count > NoChanges Then
				Return True
			Else
				Return False
			End If
		Catch ex As System.Data.SqlClient.SqlException
			' In release builds Debug.Fail does nothing, so False means either no rows changed or
			' the call failed.
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return False
		Catch ex As System.InvalidOperationException
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return False
		Catch ex As Exception
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return False
		End Try
	End Function

	''' <summary>
	''' Execute a reader
	''' </summary>
	''' <returns>
	''' SqlDataReader object if execute success
	''' Nothing if execute fails
	''' </returns>
	''' <remarks></remarks>
	Friend Function ExecuteReader() As SqlDataReader
		Try
			OpenConnection()
			' The caller must dispose the reader; while it is open, other commands on this
			' connection fail unless multiple active result sets are enabled.
			Return Me.SqlCommand.ExecuteReader
		Catch ex As System.Data.SqlClient.SqlException
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		Catch ex As System.InvalidOperationException
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		Catch ex As Exception
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Execute a scalar command, returns the first column of first property of query result 
	''' For instance, use this function to get the inserted Id of a row after inserting a new row
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Friend Function ExecuteScalar() As Object
		Try
			OpenConnection()
			' Nothing comes back for an empty result or an error, while a null first column gives
			' DBNull.Value.
			Return Me.SqlCommand.ExecuteScalar()
		Catch ex As System.Data.SqlClient.SqlException
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		Catch ex As System.InvalidOperationException
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		Catch ex As Exception
			Debug.Fail(ex.Message)
			Console.WriteLine(ex.Message)
			Return Nothing
		End Try
	End Function
#End Region
End Class
End Namespace
