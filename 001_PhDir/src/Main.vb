' Keeps one lazily created Main that holds the three repositories. Building it runs database
' setup, so the first read of Instance triggers InitializeDatabase.
Imports PhDir.Repository

Public Class Main
    ''' <summary>
    ''' Field initializers run before the constructor body, so the repositories already exist when
    ''' SetupPhoneDb runs.
    ''' </summary>
    Public ReadOnly DepartmentRepository As New DepartmentRepository
    Public ReadOnly PhoneRepository As New PhoneRepository
    Public ReadOnly UserRepository As New UserRepository

	Private Sub New()
		SetupPhoneDb()
    End Sub

#Region "Singleton Class"
	Private Shared mainInstance As Main

    Public Shared ReadOnly Property Instance As Main
        Get
            If mainInstance Is Nothing Then
                mainInstance = New Main()
            End If
            Return mainInstance
        End Get
    End Property
#End Region

#Region "Setup Database"
	Private Sub SetupPhoneDb()
		DAL.SetupDb.InitializeDatabase()
	End Sub
#End Region

End Class
