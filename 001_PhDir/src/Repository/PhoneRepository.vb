' Single entry point for phone data. Each query or change is handed to a dedicated command object,
' held in a private property and created along with the repository. The four string searches share
' the SearchMethod signature, so any of them can be passed to TimingSearch, which runs it and
' reports how long it took along with its results.
Namespace Repository
Public Class PhoneRepository
    Private Property SelectAllPhones As ISelectAll(Of Model.Phone) = New Phone.SelectAllPhones

    Private Property SearchPlainPhoneNumber As ISearch(Of Model.Phone, String) = New Phone.SearchPlainPhone
    Private Property SearchEncryptedPhoneNumber As ISearch(Of Model.Phone, String) = New Phone.SearchEncryptedPhone
    Private Property SearchPhoneByName As ISearch(Of Model.Phone, String) = New Phone.SearchPhoneByName
    Private Property SearchPhoneByDepartment As ISearch(Of Model.Phone, String) = New Phone.SearchPhoneByDepartment

    Private Property InsertNewPhoneNumber As IInsert(Of Model.Phone) = New Phone.InsertNewPhone
    Private Property UpdatePhoneNumber As IUpdate(Of Model.Phone) = New Phone.UpdatePhoneNumber
    Private Property DeletePhoneNumber As IDelete(Of Model.Phone) = New Phone.DeletePhoneNumber

    ''' <summary>
    ''' SearchPlain, SearchEncrypted, SearchByName and SearchByDepartment all match this signature,
    ''' so AddressOf any of them can be passed to TimingSearch. The parameter name does not restrict
    ''' which string is passed.
    ''' </summary>
    Public Delegate Function SearchMethod(plainPhoneNumber As String) As Generic.List(Of Model.Phone)

    ''' <summary>
    ''' Friend, so instances are created only within the assembly.
    ''' </summary>
    Friend Sub New()
    End Sub

    Public Function SelectAll() As System.Collections.Generic.List(Of Model.Phone)
        Return Me.SelectAllPhones.SelectAll
    End Function


    Public Function SearchPlain(plainPhoneNumber As String) As System.Collections.Generic.List(Of Model.Phone)
        Return Me.SearchPlainPhoneNumber.Search(plainPhoneNumber)
    End Function

    Public Function SearchEncrypted(plainPhoneNumber As String) As System.Collections.Generic.List(Of Model.Phone)
        Return Me.SearchEncryptedPhoneNumber.Search(plainPhoneNumber)
    End Function

    Public Function SearchByName(name As String) As System.Collections.Generic.List(Of Model.Phone)
        Return Me.SearchPhoneByName.Search(name)
    End Function

    Public Function SearchByDepartment(departmentName As String) As System.Collections.Generic.List(Of Model.Phone)
        Return Me.SearchPhoneByDepartment.Search(departmentName)
    End Function

    ''' <summary>
    ''' executionTime works as an output: it receives the elapsed time of the delegate call alone.
    ''' It is written only after the search returns, so if the search throws, the exception
    ''' propagates and the caller's variable keeps its old value.
    ''' </summary>
    Public Function TimingSearch(phone As String, searchMethod As SearchMethod, ByRef executionTime As TimeSpan) _
                                 As Generic.List(Of Model.Phone)

        Dim watch As New Stopwatch

        watch.Start()
        Dim phones As Generic.List(Of Model.Phone) = searchMethod.Invoke(phone)
        watch.Stop()

        executionTime = watch.Elapsed

        Return phones
    End Function

    Public Function Insert(phone As Model.Phone) As Boolean
        Return Me.InsertNewPhoneNumber.Insert(phone)
    End Function

    Public Function Update(oldPhone As Model.Phone, newPhone As Model.Phone) As Boolean
        Return Me.UpdatePhoneNumber.Update(oldPhone, newPhone)
    End Function

    Public Function Delete(phone As Model.Phone) As Boolean
        Return Me.DeletePhoneNumber.Delete(phone)
    End Function
End Class
End Namespace
