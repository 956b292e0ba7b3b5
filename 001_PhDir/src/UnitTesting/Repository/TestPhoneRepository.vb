' Exercises the phone search, insert, update and delete classes against a live database whose
' seeded rows fix the expected counts and names. Tests ordered 1 to 4 form one sequence: count the
' phones, add 03 9123 1234 for user 1, change it to 04 9123 1234, then delete it, leaving the
' table as it began. NUnit runs tests that carry Order before those without, so the unordered
' failure cases run after that sequence.
Imports NUnit.Framework

Namespace UnitTesting.Repository
<TestFixture()>
Public Class TestPhoneRepository
#Region "Unit Testing"
#Region "Select Phones"
    ''' <summary>
    ''' Runs first so the total of 26 is read before the insert in step 2 adds a row; between steps
    ''' 2 and 4 the count would be 27.
    ''' </summary>
    <Order(1)>
    <Test()>
    Public Sub TotalSelectAllPhonesEqualTo26()
        Dim expected As Integer
        Dim actual As Integer

        Dim selectAllPhones As New PhDir.Repository.PhoneRepository
        Dim listPhone As List(Of Model.Phone) = selectAllPhones.SelectAll
        actual = listPhone.Count
        expected = 26

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub GetPlainPhoneShouldFail()
        Dim expected As Integer
        Dim actual As Integer

        Dim phoneSearch As New PhDir.Repository.Phone.SearchPlainPhone
        ' This fragment occurs inside the seeded number used below, so expecting zero matches
        ' means the plain search must not match on part of a number.
        Dim phoneNumber As String = "111"

        Dim listPhone As List(Of Model.Phone) = phoneSearch.Search(phoneNumber)
        actual = listPhone.Count
        expected = 0

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub GetPlainPhoneShouldSuccess()
        Dim expected As Integer
        Dim actual As Integer

        Dim phoneSearch As New PhDir.Repository.Phone.SearchPlainPhone
        ' Given with its spaces, and exactly one seeded row is expected to hold this number.
        Dim phoneNumber As String = "03 9111 1111"

        Dim listPhone As List(Of Model.Phone) = phoneSearch.Search(phoneNumber)
        actual = listPhone.Count
        expected = 1

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub GetEncryptedPhoneShouldFail()
        Dim expected As Integer
        Dim actual As Integer

        ' Same inputs and expectations as the plain search tests, so both search paths must agree
        ' on these results.
        Dim phoneSearch As New PhDir.Repository.Phone.SearchEncryptedPhone
        Dim phoneNumber As String = "111"

        Dim listPhone As List(Of Model.Phone) = phoneSearch.Search(phoneNumber)
        actual = listPhone.Count
        expected = 0

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub GetEncryptedPhoneShouldSuccess()
        Dim expected As Integer
        Dim actual As Integer

        Dim phoneSearch As New PhDir.Repository.Phone.SearchEncryptedPhone
        Dim phoneNumber As String = "03 9111 1111"

        Dim listPhone As List(Of Model.Phone) = phoneSearch.Search(phoneNumber)
        actual = listPhone.Count
        expected = 1

        Assert.AreEqual(expected, actual)
    End Sub

    <Test()>
    Public Sub SearchZukoNameShouldSuccess()
        Dim expected As Boolean
        Dim actual As Boolean

        Dim phoneRep As New PhDir.Repository.PhoneRepository
        ' Only part of the name, so the search must match substrings for Zuko to appear.
        Dim name As String = "uk"

        ' the var phone is actually phone model
        Dim listPhone As List(Of Model.Phone) = phoneRep.SearchByName(name)
        Dim searchUserName As String = "Zuko"

        ' The Select passes each phone through unchanged, so the result is whether any returned
        ' phone belongs to Zuko; a phone without a User would throw here.
        actual = listPhone.Where(Function(phone) phone.User.UserName = searchUserName).Select(Function(phone) phone).Any
        expected = True
        Assert.IsTrue(actual)
    End Sub

    <Test()>
    Public Sub SearchEarthDepartmentShouldSuccess()
        Dim expected As Boolean
        Dim actual As Boolean

        Dim phoneRep As New PhDir.Repository.PhoneRepository
        ' Lower-case "ea" appears in "Earth" only if letter case is ignored, so the department
        ' search must match part of the name case-insensitively.
        Dim department As String = "ea"


        Dim listPhone As List(Of Model.Phone) = phoneRep.SearchByDepartment(department)
        Dim searchDeptName As String = "Earth"
        ' Each returned phone needs both User and Department set, or this lambda throws.
        actual = listPhone.Where(Function(phone) phone.User.Department.DepartmentName = searchDeptName).Select(Function(phone) phone).Any
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#Region "Insert Phone"
    <Test()>
    Public Sub InsertDummyPhoneWithFakePhoneNumberShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        ' Uses InsertNewPhone directly rather than going through PhoneRepository.
        Dim phoneRepo As New PhDir.Repository.Phone.InsertNewPhone

        ' User 1 is the same id the success test inserts for, so the expected failure here points
        ' at the number "111".
        Dim dummyUser As New Model.User With {
            .UserId = 1
        }
        Dim dummyPhone As New Model.Phone With {
            .User = dummyUser,
            .PhoneNumber = "111"
        }

        actual = phoneRepo.Insert(dummyPhone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    <Test()>
    Public Sub InsertDummyPhoneWithNonExistingUserShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.InsertNewPhone

        ' Id 0 is assumed to have no user row, and the number is well formed, so the insert must
        ' fail on the user reference.
        Dim dummyUser As New Model.User With {
            .UserId = 0
        }
        Dim dummyPhone As New Model.Phone With {
            .User = dummyUser,
            .PhoneNumber = "03 8123 1234"
        }

        actual = phoneRepo.Insert(dummyPhone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    ''' <summary>
    ''' Step 2 adds the row that steps 3 and 4 later change and remove.
    ''' </summary>
    <Order(2)>
    <Test()>
    Public Sub InsertDummyPhoneShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.InsertNewPhone

        Dim dummyUser As New Model.User With {
            .UserId = 1
        }
        Dim dummyPhone As New Model.Phone With {
            .User = dummyUser,
            .PhoneNumber = "03 9123 1234"
        }

        actual = phoneRepo.Insert(dummyPhone)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#Region "Update Phone"
    <Test()>
    Public Sub UpdateDummyPhoneWithFakePhoneNumberShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.UpdatePhoneNumber

        ' By the time this unordered test runs, step 4 has already deleted this number, so it
        ' exercises an update that would fail on either count.
        Dim dummyExistingPhone As New Model.Phone With {
            .PhoneNumber = "03 9123 1234"
        }

        Dim dummyNewPhone As New Model.Phone With {
            .PhoneNumber = "111"
        }

        actual = phoneRepo.Update(dummyExistingPhone, dummyNewPhone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    <Test()>
    Public Sub UpdateNonExistingPhoneNumberShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.UpdatePhoneNumber

        ' A number assumed absent from the seed data, so no row matches the old value.
        Dim dummyExistingPhone As New Model.Phone With {
            .PhoneNumber = "07 9123 1234"
        }

        Dim dummyNewPhone As New Model.Phone With {
            .PhoneNumber = "04 9123 1234"
        }

        actual = phoneRepo.Update(dummyExistingPhone, dummyNewPhone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    ''' <summary>
    ''' Needs the row added in step 2; run on its own, it would find no 03 9123 1234 and return
    ''' False.
    ''' </summary>
    <Order(3)>
    <Test()>
    Public Sub UpdateDummyPhoneShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.UpdatePhoneNumber

        Dim dummyExistingPhone As New Model.Phone With {
            .PhoneNumber = "03 9123 1234"
        }

        Dim dummyNewPhone As New Model.Phone With {
            .PhoneNumber = "04 9123 1234"
        }

        actual = phoneRepo.Update(dummyExistingPhone, dummyNewPhone)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#Region "Delete Phone"
    <Test()>
    Public Sub DeleteNonExistingPhoneNumberShouldFail()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.DeletePhoneNumber

        ' Assumed absent from the seed data, so nothing is deleted and False is expected.
        Dim dummyPhone As New Model.Phone With {
            .PhoneNumber = "07 9123 1234"
        }

        actual = phoneRepo.Delete(dummyPhone)
        expected = False

        Assert.IsFalse(actual)
    End Sub

    ''' <summary>
    ''' Removes the number renamed in step 3, bringing the phone count back to 26 for the next run.
    ''' </summary>
    <Order(4)>
    <Test()>
    Public Sub DeleteDummyPhoneNumberShouldSuccess()
        Dim actual As Boolean
        Dim expected As Boolean

        Dim phoneRepo As New PhDir.Repository.Phone.DeletePhoneNumber

        Dim dummyPhone As New Model.Phone With {
            .PhoneNumber = "04 9123 1234"
        }

        actual = phoneRepo.Delete(dummyPhone)
        expected = True

        Assert.IsTrue(actual)
    End Sub
#End Region
#End Region
End Class
End Namespace
