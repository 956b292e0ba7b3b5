' Looks up a named connection string in the application configuration, printing the error and
' returning Nothing when the lookup fails.
Namespace DAL
Class DbConfig
	Friend Shared Function GetConnectionString(contextName As String) As String
		Dim connString As String = Nothing
		Try
			connString = System.Configuration.ConfigurationManager.ConnectionStrings(contextName).ConnectionString
			Debug.Assert(connString <> Nothing, String.Format("There is no such context named {0}", contextName))
		Catch ex As System.Configuration.ConfigurationErrorsException
			Console.WriteLine(ex.Message)
		Catch ex As Exception
			Console.WriteLine(ex.Message)
		End Try

		Return connString
	End Function
End Class
End Namespace
