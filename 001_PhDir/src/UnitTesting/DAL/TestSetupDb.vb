' Runs SQL against a live server to confirm that SetupDb.InitializeDatabase creates the PhoneDb
' database from nothing and leaves a Users table in it. Both tests call it, so it is expected to
' work whether or not the database already exists.
Imports NUnit.Framework

Namespace UnitTesting.DAL
<TestFixture()>
Public Class TestSetupDb
#Region "Constants"
    ''' <summary>
    ''' The guard lets the drop run on a clean server without raising an error when PhoneDb is
    ''' already absent.
    ''' </summary>
    Private Const DropPhoneDb As String = "IF DB_ID('PhoneDb') IS NOT NULL DROP DATABASE PhoneDb;"
    Private Const CheckPhoneDb As String = "SELECT DB_ID('PhoneDb');"
    ''' <summary>
    ''' OBJECT_ID resolves the name in the connection's current database, which is why the table
    ''' test connects through PhoneContext.
    ''' </summary>
    Private Const CheckUsersTable As String = "SELECT OBJECT_ID('Users');"
#End Region
#Region "Unit Testing"
    <Test()>
    Public Sub TestCreatePhoneDbAfterDroppingPhoneDb()
        Dim result As Object = Nothing

        ' Connects through master because SQL Server will not drop a database that the connection
        ' itself is using.
        Using connection As New PhDir.DAL.DbConnection(PhDir.DAL.DbContext.MasterContext)
            connection.CommandText = DropPhoneDb
            connection.ExecuteNonQuery()

            PhDir.DAL.SetupDb.InitializeDatabase()

            connection.CommandText = CheckPhoneDb
            result = connection.ExecuteScalar()
        End Using
        Assert.NotNull(result)
        ' A missing database gives DBNull, not Nothing.
        Assert.IsNotInstanceOf(Of DBNull)(result)
    End Sub

    <Test()>
    Public Sub TestIfUsersTableExists()
        Dim result As Object = Nothing

        Using connection As New PhDir.DAL.DbConnection(PhDir.DAL.DbContext.PhoneContext)
            PhDir.DAL.SetupDb.InitializeDatabase()

            connection.CommandText = CheckUsersTable
            result = connection.ExecuteScalar()
        End Using

        Assert.NotNull(result)
        ' A missing table gives DBNull, not Nothing.
        Assert.IsNotInstanceOf(Of DBNull)(result)
    End Sub
#End Region
End Class
End Namespace
