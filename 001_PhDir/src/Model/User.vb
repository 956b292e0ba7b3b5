' Department, user and phone models are compared by value through IEquatable. A user's equality
' includes its department, and a phone's equality includes its user, so comparisons cascade down
' that chain.
Namespace Model
    Public Class Department
        Implements IEquatable(Of Department)

        Public Property DepartmentId As Integer
        Public Property DepartmentName As String

        Public Function Equals(otherDepartment As Department) As Boolean Implements IEquatable(Of Department).Equals
            ' otherDepartment must not be Nothing, since its members are read directly. And does
            ' not short-circuit, so both comparisons run.
            If  Me.DepartmentId = otherDepartment.DepartmentId And Me.DepartmentName = otherDepartment.DepartmentName Then
                Equals = True
            Else
                Equals = False
            End If
        End Function
    End Class

    Public Class User
        Implements IEquatable(Of User)

        Public Property UserId As Integer
        Public Property UserName As String
        Public Property Department As Department

        Public Function Equals(otherUser As User) As Boolean Implements IEquatable(Of User).Equals
            ' Both users need a Department, because Department.Equals is called on it. For
            ' example, two users with id 5 and the same name but departments 1 and 2 compare
            ' False.
            If Me.UserId = otherUser.UserId And Me.UserName = otherUser.UserName And Me.Department.Equals(otherUser.Department) Then
                Equals = True
            Else
                Equals = False
            End If
        End Function
    End Class

    Public Class Phone
        Implements IEquatable(Of Phone)

        Public Property User As User
        Public Property PhoneNumber As String

        Public Function Equals(otherPhone As Phone) As Boolean Implements IEquatable(Of Phone).Equals
            ' The whole user chain is compared, so two phones with the same number but users in
            ' different departments are unequal.
            If Me.User.Equals(otherPhone.User) And Me.PhoneNumber = otherPhone.PhoneNumber Then
                Equals = True
            Else
                Equals = False
            End If
        End Function
    End Class
End Namespace
