' Configuration connection-string names that DbConnection uses to pick a database.
Namespace DAL
Public Class DbContext
	Public Shared MasterContext = "MasterContext"
	Public Shared PhoneContext = "PhoneContext"
End Class
End Namespace
