Namespace Repository
'Business logic for performing inserting, updating and deleting a user
Public Class UserRepository

    'IInsert will ensure InsertUser has the implementation of Insert function
    Private Property InsertUser As IInsert(Of Model.Phone)

    'IUpdate will ensure UpdateUser has the implementation of Update function
    Private Property UpdateUser As IUpdate(Of Model.User)

    'IDelete will ensure DeleteUser has the implementation of Delete function
    Private Property DeleteUser As IDelete(Of Model.User)

    ''' <summary>
    ''' Wires the concrete User operations; the public methods below only forward to them, so their
    ''' results are whatever these return.
    ''' </summary>
    Friend Sub New()
        Me.InsertUser = New Repository.User.InsertUser
        Me.UpdateUser = New Repository.User.UpdateUser
        Me.DeleteUser = New Repository.User.DeleteUser
    End Sub

    ''' <summary>
    ''' Takes a Phone, not a User: the new user travels in phone.User, so a user is inserted
    ''' together with a number.
    ''' </summary>
    Public Function Insert(phone As Model.Phone) As Boolean
        Return Me.InsertUser.Insert(phone)
    End Function

    Public Function Update(oldUser As Model.User, newUser As Model.User) As Boolean
        Return Me.UpdateUser.Update(oldUser, newUser)
    End Function

    Public Function Delete(user As Model.User) As Boolean
        Return Me.DeleteUser.Delete(user)
    End Function

End Class
End Namespace
