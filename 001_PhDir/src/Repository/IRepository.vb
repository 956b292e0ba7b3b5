' Small single-operation contracts (select all, search, insert, update, delete) that repository
' classes implement one at a time; search takes a separate criteria type E, and each write
' operation reports success as a Boolean.
Namespace Repository
Public Interface ISelectAll(Of T As Class)
    Function SelectAll() As List(Of T)
End Interface

Public Interface ISearch(Of T As Class, E As Class)
    Function Search(item As E) As List(Of T)
End Interface

Public Interface IInsert(Of T As Class)
    Function Insert(item As T) As Boolean
End Interface

Public Interface IUpdate(Of T As Class)
    ''' <summary>
    ''' Takes the stored item and its replacement, so an implementation can find the existing row by
    ''' the old values.
    ''' </summary>
    Function Update(oldItem As T, newItem As T) As Boolean
End Interface

Public Interface IDelete(Of T As Class)
    Function Delete(item As T) As Boolean
End Interface
End Namespace
