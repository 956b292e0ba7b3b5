' Lists the search modes, numbered zero for All through four for EncryptedPhone.
Namespace Util
    Public Enum SearchBy
        All
        Name
        Department
        PhoneNumber
        EncryptedPhone
    End Enum
End Namespace
