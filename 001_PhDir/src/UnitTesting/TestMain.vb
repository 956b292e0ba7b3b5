Imports NUnit.Framework

Namespace UnitTesting
''' <summary>
''' Integration tests that exercise the repositories behind the shared Main.Instance against a real
''' PhoneDb and its seeded rows; the tests change that data and nothing restores it between them.
''' </summary>
<TestFixture()>
Public Class TestMain
    ''' <summary>
    ''' Builds a Phone whose User and Department are given only by name, with no ids set, so it can
    ''' serve both for inserts and for value comparisons.
    ''' </summary>
    Private Shared Function Entry(name As String, department As String, number As String) As Model.Phone
        Dim user As New Model.User With {.UserName = name, .Department = New Model.Department With {.DepartmentName = department}}
        Return New Model.Phone With {.User = user, .PhoneNumber = number}
    End Function

    ''' <summary>
    ''' Order(1) makes this test run before the unordered ones, so it sees the seeded data before
    ''' any other test changes it.
    ''' </summary>
    <Test(), Order(1)>
    Public Sub FirstInstanceCreatesMissingPhoneDbBehindItsRepositories()
        ' Connects through the master context rather than PhoneDb, because a database cannot be
        ' dropped from a session that is using it.
        Using connection As New PhDir.DAL.DbConnection(PhDir.DAL.DbContext.MasterContext)
            connection.CommandText = "DROP DATABASE IF EXISTS PhoneDb"
            connection.ExecuteNonQuery()
        End Using

        Dim air As New Model.Department With {.DepartmentId = 1, .DepartmentName = "Air"}
        ' Passes only if Department compares by value, since air is a new object and not one read
        ' from the repository.
        Assert.IsTrue(Main.Instance.DepartmentRepository.SearchById("1").Contains(air))
        Assert.AreEqual(5, Main.Instance.DepartmentRepository.SelectAll.Count)
        Assert.AreEqual(26, Main.Instance.PhoneRepository.SelectAll.Count)
    End Sub

    <Test()>
    Public Sub TimingSearchReturnsTheRowsAndTheTimeTaken()
        Dim time As TimeSpan
        Dim repository = Main.Instance.PhoneRepository
        ' time is not set here; the test relies on TimingSearch writing the elapsed time back
        ' through that argument.
        Dim phones = repository.TimingSearch("03 9111 1111", AddressOf repository.SearchEncrypted, time)

        Assert.AreEqual("03 9111 1111", phones.Single.PhoneNumber)
        Assert.Greater(time, TimeSpan.Zero)
    End Sub

    <Test()>
    Public Sub DeletingAUserTakesAllItsNumbers()
        Dim repository = Main.Instance.PhoneRepository
        Assert.IsTrue(Main.Instance.UserRepository.Insert(Entry("Appa", "Air", "04 9333 0001")))
        ' The user is read back so that the next insert carries the id the database gave it.
        Dim user = repository.SearchPlain("04 9333 0001").Single.User
        Assert.IsTrue(repository.Insert(New Model.Phone With {.User = user, .PhoneNumber = "04 9333 0002"}))

        Assert.IsTrue(Main.Instance.UserRepository.Delete(user))
        Assert.IsEmpty(repository.SearchPlain("04 9333 0001"))
        Assert.IsEmpty(repository.SearchPlain("04 9333 0002"))
        Assert.IsEmpty(repository.SearchByName("Appa"))
    End Sub

    <Test()>
    Public Sub RenamedUserIsFoundByTheNewName()
        Dim user As New Model.User With {.UserId = 2, .UserName = "Kanna"}
        ' The same object is passed as both arguments; id 2 picks the row and the name is the new
        ' value.
        Assert.IsTrue(Main.Instance.UserRepository.Update(user, user))
        Assert.IsTrue(Main.Instance.PhoneRepository.SearchByName("Kanna").All(Function(phone) phone.User.UserId = 2))
        Assert.AreEqual(2, Main.Instance.PhoneRepository.SearchByName("Kanna").Count)
    End Sub

    <Test()>
    Public Sub ChangedNumberIsFoundEncryptedOnlyByTheNewNumber()
        Dim repository = Main.Instance.PhoneRepository
        ' The old phone carries only its number, which is enough for the repository to find the
        ' row to change.
        Assert.IsTrue(repository.Update(New Model.Phone With {.PhoneNumber = "03 9111 1117"}, New Model.Phone With {.PhoneNumber = "04 9444 0007"}))

        Assert.IsEmpty(repository.SearchEncrypted("03 9111 1117"))
        Assert.AreEqual("Azula", repository.SearchEncrypted("04 9444 0007").Single.User.UserName)
    End Sub

    <Test()>
    Public Sub NumberTakenOrDepartmentUnknownAddsNoUser()
        ' Seeded number 03 9111 1112 is already taken, and the next line uses a department that
        ' does not exist.
        Assert.IsFalse(Main.Instance.UserRepository.Insert(Entry("Momo", "Air", "03 9111 1112")))
        Assert.IsFalse(Main.Instance.UserRepository.Insert(Entry("Momo", "Nowhere", "04 9333 0003")))
        Assert.IsEmpty(Main.Instance.PhoneRepository.SearchByName("Momo"))
    End Sub

    <Test()>
    Public Sub EntriesCompareByValue()
        Dim zuko = Entry("Zuko", "Fire", "03 9111 1115")
        Assert.IsTrue(zuko.Equals(Entry("Zuko", "Fire", "03 9111 1115")))
        ' A different department makes the entries unequal even when the name and number match.
        Assert.IsFalse(zuko.Equals(Entry("Zuko", "Earth", "03 9111 1115")))
        Assert.IsFalse(zuko.Equals(Entry("Zuko", "Fire", "03 9111 1116")))
    End Sub
End Class
End Namespace
