Imports NUnit.Framework

Namespace UnitTesting.Repository
''' <summary>
''' Each test builds its own repository and model objects, so no state is shared through the
''' fixture. Only the Order attributes tie any tests together.
''' </summary>
<TestFixture()>
Public Class TestUserRepository
#Region "Insert User"
    <Test()>
    Public Sub InsertDummyUserWithEmptyPhoneShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        ' Only the name is set and DepartmentId stays 0; the success test below shows the name
        ' alone is enough.
        Dim department As New Model.Department With {
            .DepartmentName = "Earth"
        }
        ' The three insert tests use the same user and department and differ only in PhoneNumber.
        ' So each outcome depends on the number alone.
        Dim user As New Model.User With {
            .UserName = "Doraemon",
            .Department = department
        }
        Dim phone As New Model.Phone With {
            .User = user,
            .PhoneNumber = ""
        }

        actual = userRepo.Insert(phone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    <Test()>
    Public Sub InsertDummyUserWithFakePhoneShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        Dim department As New Model.Department With {
            .DepartmentName = "Earth"
        }
        Dim user As New Model.User With {
            .UserName = "Doraemon",
            .Department = department
        }
        Dim phone As New Model.Phone With {
            .User = user,
            .PhoneNumber = "111"
        }

        ' "111" is non-empty yet must be rejected, while "03 8999 9298" must pass. Insert
        ' therefore checks the number's content, not just its presence.
        actual = userRepo.Insert(phone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    <Test()>
    Public Sub InsertDummyUserShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        Dim department As New Model.Department With {
            .DepartmentName = "Earth"
        }
        Dim user As New Model.User With {
            .UserName = "Doraemon",
            .Department = department
        }
        Dim phone As New Model.Phone With {
            .User = user,
            .PhoneNumber = "03 8999 9298"
        }

        actual = userRepo.Insert(phone)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#Region "Update User"
    <Test()>
    Public Sub UpdateNonExistingUserShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        ' UserId 0 is the id this test treats as matching no stored user.
        Dim user As New Model.User With {
            .UserId = 0,
            .UserName = "Nobita"
        }

        actual = userRepo.Update(user, user)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    ''' <summary>
    ''' NUnit runs tests with an Order attribute first, in ascending order. This update of user 16
    ''' therefore runs before the delete marked Order(2), which removes that user.
    ''' </summary>
    <Order(1)>
    <Test()>
    Public Sub UpdateExistingUserShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        ' User 16 must already exist when the suite starts. After a passing run the delete test
        ' has removed it, so it must be restored before running again or this test fails.
        Dim user As New Model.User With {
            .UserId = 16,
            .UserName = "Nobita"
        }

        ' True is expected with identical old and new values, so the result reflects a matched
        ' row, not a changed field.
        actual = userRepo.Update(user, user)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#Region "Delete User"
    <Test()>
    Public Sub DeleteNonExistingUserShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        ' Only UserId is set. The test therefore expects Delete to pick the row by id alone, with
        ' a name left empty.
        Dim dummyUser As New Model.User With {
            .UserId = 0
        }

        actual = userRepo.Delete(dummyUser)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    <Order(2)>
    <Test()>
    Public Sub DeleteExistingUserShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim userRepo As New PhDir.Repository.UserRepository
        ' This is the same id the Order(1) update test uses, which is why this test must run after
        ' it.
        Dim dummyUser As New Model.User With {
            .UserId = 16
        }

        actual = userRepo.Delete(dummyUser)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
End Class
End Namespace
