' Pins DbConfig.GetConnectionString to the configured entries: an unknown name must yield Nothing,
' and the master and PhoneDb entries must equal exact strings for the local server with integrated
' security.
Imports NUnit.Framework

Namespace UnitTesting.DAL
<TestFixture()>
Public Class TestDbConfig
#Region "Unit Testing"
    <Test()>
    Public Sub GetTakoyakiContextConnectionStringShouldReturnNothing()
        ' No entry with this name is expected, so the lookup must return Nothing rather than throw
        ' or return an empty string.
        Dim actual As String = PhDir.DAL.DbConfig.GetConnectionString("TakoyakiContext")
        Assert.IsNull(actual)
    End Sub

    <Test()>
    Public Sub GetMasterContextConnectionStringShouldNOTBeNothing()
        Dim actual As String = PhDir.DAL.DbConfig.GetConnectionString("MasterContext")
        Assert.IsNotNull(actual)
    End Sub

    <Test()>
    Public Sub IsMasterContextConnectionStringCorrect()
        Dim actual As String = PhDir.DAL.DbConfig.GetConnectionString("MasterContext")
        ' Compared as exact text, so reordering keys or changing case in the configured value
        ' fails this test even if it reaches the same server.
        Dim expected As String = "Data Source=localhost;Initial Catalog=master;Integrated Security=true"

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub IsPhoneContextConnectionStringCorrect()
        Dim actual As String = PhDir.DAL.DbConfig.GetConnectionString("PhoneContext")
        Dim expected As String = "Data Source=localhost;Initial Catalog=PhoneDb;Integrated Security=true"

        Assert.AreEqual(expected, actual)
    End Sub
#End Region
End Class
End Namespace
