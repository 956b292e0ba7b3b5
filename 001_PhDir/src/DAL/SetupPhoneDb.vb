' Creates the phone database and its tables by running two T-SQL script files, whose paths are
' resolved against the working directory, over a connection opened with the master context.
' StoredProceduresName holds stored procedure names as shared string fields.
Imports System.IO

Namespace DAL
Public Class SetupDb
	Private Const CreatePhoneDbFilePath = ".\TSql\PhoneDb_CreateDbIfNotExist.sql"
	Private Const CreateTableFilePath = ".\TSql\PhoneDb_CreateTables.sql"

#Region "Initialize database"
	''' <summary>
	''' Initialize database
	''' In any case that the Phone database is not exits, this method reads the TSql files 
	''' CreatePhoneDbFilePath and CreateTableFilePath to create database and a number of tables
	''' </summary>
	''' <remarks></remarks>
	Friend Shared Sub InitializeDatabase()
		Debug.Assert(File.Exists(CreatePhoneDbFilePath), "PhoneDb_CreateDbIfNotExist.sql does not exist")
		Debug.Assert(File.Exists(CreateTableFilePath), "PhoneDb_CreateTables.sql does not  exist")

		' Both scripts must exist. If either is missing, setup ends quietly in release builds,
		' where the asserts above do not run.
		If Not File.Exists(CreatePhoneDbFilePath) Or Not File.Exists(CreateTableFilePath) Then
			Exit Sub
		End If

		Dim CreatePhoneDbSql = File.ReadAllText(CreatePhoneDbFilePath)
		Dim CreateTablesSql = File.ReadAllText(CreateTableFilePath)

		' The master context is used because the phone database may not exist yet. The one command
		' object is reused, so each CommandText assignment replaces the previous script.
		Using DbConnection As New DbConnection(DbContext.MasterContext)
			DbConnection.CommandText = CreatePhoneDbSql
			' ExecuteNonQuery catches errors and returns False. That result is ignored here, so
			' the table script still runs after a failed database script.
			DbConnection.ExecuteNonQuery()

			DbConnection.CommandText = CreateTablesSql
			DbConnection.ExecuteNonQuery()
		End Using
	End Sub
#End Region

End Class

Friend Class StoredProceduresName
	Friend Shared DeletePhoneNumber = "DeletePhoneNumber"
	Friend Shared DeleteUser = "DeleteUser"
	Friend Shared GetAllDepartments = "GetAllDepartments"
	Friend Shared GetAllUsers = "GetAllUsers"
	Friend Shared GetDepartmentById = "GetDepartmentById"
	Friend Shared GetEncryptedPhone = "GetEncryptedPhone"
	Friend Shared GetLastInsertId = "GetLastInsertId"
	Friend Shared GetPlainPhone = "GetPlainPhone"
	Friend Shared GetUserByDepartment = "GetUserByDepartment"
	Friend Shared GetUserByName = "GetUserByName"
	Friend Shared InsertDepartment = "InsertByDepartment"
	Friend Shared InsertNewPhone = "InsertNewPhone"
	Friend Shared InsertUser = "InsertUser"
	Friend Shared UpdatePhoneNumber = "UpdatePhoneNumber"
	Friend Shared UpdateUser = "UpdateUser"
End Class
End Namespace
