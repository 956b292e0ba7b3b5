''' <summary>
''' Keeps one lazily created Tester instance that stores a username and password only after Login
''' matches the fixed tester account, so HasLogin reports True from then on for the rest of the run.
''' </summary>
Public Class Tester

    Const TesterUserName As String = "tester"
    Const TesterPassword As String = "testing"

    Private Shared testerInstance

    Private Sub New()
    End Sub

    Private Property Username As String
    Private Property Password As String

    Friend Shared ReadOnly Property HasLogin As Boolean
        Get
            If Instance.Username Is Nothing Or Instance.Password Is Nothing Then
                Return False
            End If

            Return True
        End Get
    End Property

    Private Shared ReadOnly Property Instance() As Tester
        Get
            ' Created on first access from either HasLogin or Login.
            If testerInstance Is Nothing Then
                testerInstance = New Tester
            End If
            Return testerInstance
        End Get
    End Property

    Friend Shared Function Login(username As String, password As String)
        ' A failed attempt stores nothing, so an earlier successful login stays recorded.
        If username = TesterUserName And password = TesterPassword Then
            Instance.Username = username
            Instance.Password = password
            Return True
        End If
        Return False
    End Function

End Class
